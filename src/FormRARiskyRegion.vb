' Dialog that adds or edits one AML_RiskyRegion row keyed by country ID. The caller picks the mode
' with InitAdd or InitEdit, and m_mode then decides between INSERT and UPDATE at save. Load fills
' the country lookup from the utility service, and the lookup's Up button can create a country and
' reload the list. Save checks the selection, rejects a duplicate ID in add mode, builds the SQL
' with quotes doubled by SqlEscape, runs it and closes with OK. Every handler passes exceptions to
' the "PresentationPolicy" policy and rethrows only when that call returns True.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Public Class FormRARiskyRegion

    ''' <summary>
    ''' Defaults to "Add", so a form shown without either Init call saves by inserting.
    ''' </summary>
    Private m_mode As String = "Add"

    Public Sub InitAdd()
        m_mode = "Add"
        LblTitle.Text = "New Risky Region"
        CmbCountry.Enabled = True
        CmbCountry.EditValue = Nothing
    End Sub

    ''' <summary>
    ''' countryName is not used here; the saved name is read from the lookup row at save time. The
    ''' combo is disabled so the key used in the UPDATE's WHERE clause cannot change.
    ''' </summary>
    Public Sub InitEdit(countryId As String, countryName As String)
        m_mode = "Edit"
        LblTitle.Text = "Edit Risky Region"
        CmbCountry.Enabled = False
        CmbCountry.EditValue = countryId
    End Sub

#Region "Lookup"

    Private Sub LoadCountryLookup()
        Try
            Dim dt As FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
            dt = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData("qCountryID|CountryName", "aaAAACountrySdf",
                                                                          Nothing, Nothing, Nothing, Nothing)
            With CmbCountry.Properties
                .DataSource = dt
                ' Both members are the ID, so the editor shows and returns the ID; the name comes
                ' only from the CountryName column.
                .DisplayMember = "qCountryID"
                .ValueMember = "qCountryID"
                .BestFitMode = BestFitMode.BestFitResizePopup
                .Columns.Clear()
                .Columns.Add(New LookUpColumnInfo("qCountryID", 80, "ID"))
                .Columns.Add(New LookUpColumnInfo("CountryName", 150, "Country"))
                .ImmediatePopup = True
                .ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
                .TextEditStyle = TextEditStyles.HideTextEditor
            End With
        Catch ex As Exception
            ' A False return swallows the exception after handling.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbCountry_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles CmbCountry.ButtonClick
        Try
            ' A Close-kind button only opens the popup, while an Up-kind button runs the
            ' new-record wizard and then reloads, so the new country can be picked.
            If e.Button.Kind = ButtonPredefines.Close Then
                CmbCountry.ShowPopup()
            ElseIf e.Button.Kind = ButtonPredefines.Up Then
                AutoWizard.UserID = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
                AutoWizard.ShowNewRecord("IaaAAACountrySdf")
                LoadCountryLookup()
                CmbCountry.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

    Private Sub FormRARiskyRegion_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            LoadCountryLookup()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            If CmbCountry.EditValue Is Nothing OrElse String.IsNullOrWhiteSpace(CStr(CmbCountry.EditValue)) Then
                XtraMessageBox.Show("Please select a country.", "Required", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                CmbCountry.Focus()
                Exit Sub
            End If

            ' The ID is trimmed and upper-cased, so " my " becomes "MY" for both the duplicate
            ' check and the WHERE clause.
            Dim countryId As String = CStr(CmbCountry.EditValue).Trim().ToUpper()
            Dim countryName As String = CStr(CmbCountry.GetColumnValue("CountryName")).Trim()

            If m_mode = "Add" Then
                ' Check duplicate Country ID in AML_RiskyRegion
                Dim dtCheck As FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable = Nothing
                Try
                    ' The fourth argument is a filter clause that returns the rows already holding
                    ' this ID.
                    dtCheck = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData(
                        "qCountryID", "AML_RiskyRegion", Nothing, " qCountryID='" & SqlEscape(countryId) & "' ", Nothing, Nothing)
                Catch
                    Throw
                End Try

                If dtCheck IsNot Nothing AndAlso dtCheck.Rows.Count > 0 Then
                    XtraMessageBox.Show("Country ID already exists.", "Duplicate", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    CmbCountry.Focus()
                    Exit Sub
                End If

                ' KeyInDate comes from the database server's clock and KeyInBy from the current
                ' user.
                Dim sqlIns As String =
                    "INSERT INTO AML_RiskyRegion (qCountryID, CountryName, KeyInDate, KeyInBy) " &
                    "VALUES ('" & SqlEscape(countryId) & "','" & SqlEscape(countryName) & "',GETDATE(),'" & SqlEscape(FendarenServiceRef.SecurityManager.CurrentUser.U_ID) & "')"
                FendarenServiceRef.FendarenServices.CommonService.RunQuery(sqlIns)
            Else
                ' Edit mode rewrites the name and restamps the date and user.
                Dim sqlUpd As String =
                    "UPDATE AML_RiskyRegion SET CountryName='" & SqlEscape(countryName) &
                    "', KeyInDate=GETDATE(), KeyInBy='" & SqlEscape(FendarenServiceRef.SecurityManager.CurrentUser.U_ID) &
                    "' WHERE qCountryID='" & SqlEscape(countryId) & "'"
                FendarenServiceRef.FendarenServices.CommonService.RunQuery(sqlUpd)
            End If

            ' OK is set only after the query runs, so validation exits and handled errors leave
            ' the dialog open.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Doubles each apostrophe so the value fits inside a quoted SQL literal, for example O'X
    ''' becomes O''X. Nothing becomes an empty string.
    ''' </summary>
    Private Function SqlEscape(value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("'", "''")
    End Function

End Class
