' Dialog that adds a new issuer record or edits an existing one. A caller may pass an issuer code
' through SetIssuerCode before the form loads. If a code was set, the load handler fetches that
' issuer into the shared DT table and fills the editors; otherwise the form starts blank for a new
' entry. The three lookup combos share two DevExpress handlers that fill their drop-down lists on
' demand through LoadCMB, keyed by control name. On OK the form validates and asks for
' confirmation, then either inserts a row after a duplicate check or overwrites row 0 of DT, and
' sends the table to the SDFCP service.
Imports FendarenServiceRef
Imports DevExpress.XtraEditors

Public Class FormIssuerGroupCode

    ''' <summary>
    ''' Issuer code given by the caller. Empty means the form adds a new issuer; any other value
    ''' means it edits that issuer.
    ''' </summary>
    Dim m_strIssuerCode As String = ""
    Dim m_strIssuerGrpCode As String = ""
    Dim m_strRating As String = ""
    Dim m_strRank As String = ""
    ''' <summary>
    ''' Holds the issuer rows between load and save. In edit mode the save path writes into its
    ''' first row, so the table must still hold the row fetched by the load handler.
    ''' </summary>
    Dim DT As New RS_SDFCP.dsSDFCP.aaAAAIssuerSdfDataTable

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
        ' Both handlers serve all three lookup combos and tell them apart by upper-cased control
        ' name, so renaming a combo in the designer changes which lookup it gets.
        AddHandler Me.cmbIssuerGroupCode.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler Me.cmbIssuerGroupCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue

        AddHandler Me.cmbRating.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler Me.cmbRating.ProcessNewValue, AddressOf comboControl_ProcessNewValue

        AddHandler Me.cmbRank.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler Me.cmbRank.ProcessNewValue, AddressOf comboControl_ProcessNewValue

    End Sub

    Private Sub ApplyUIText()

        LblTitle.Text = MainMdl.MYLanguage.Lbl_IssuerSDF
        Label1.Text = MainMdl.MYLanguage.Lbl_IssuerCode
        Label2.Text = MainMdl.MYLanguage.Lbl_IssuerName
        Label3.Text = MainMdl.MYLanguage.Lbl_IssuerGroupCode
        Label4.Text = MainMdl.MYLanguage.Lbl_IssuerRatingAgency
        Label5.Text = MainMdl.MYLanguage.Lbl_RatingRank
        Label6.Text = MainMdl.MYLanguage.Lbl_ShareholderFund

    End Sub
    Private Sub comboControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' The ellipsis button reloads the list with no filter key before opening the popup, so
            ' each click queries the lookup again.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Redo Then
                ' The redo button opens the new-record wizard, but only for the issuer group
                ' combo; for rating and rank it does nothing.
                Select Case UCase(sender.Name)
                    Case "CMBISSUERGROUPCODE"
                        Call AutoWizard.ShowNewRecord("IaaAAAIssuerGrpSdf")
                End Select
            End If

        Catch ex As Exception
            ' The policy's return value decides whether the exception is rethrown to the caller or
            ' absorbed after handling; every method here uses the same pattern.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    Private Sub comboControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)

        Try

            ' This runs when the typed text isn't in the list, and that text becomes the lookup
            ' key, so the popup shows only matching entries. VB compares Nothing as equal to "",
            ' so an empty box skips the reload.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Dim v_cmbProperties As Object
        Dim v_strColumnNameList As String
        Dim v_strColumnCaptList As String
        Dim v_strColumnWidthList As String
        Dim v_strTableLookUp As String
        Dim v_dt As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable

        v_cmbProperties = v_ObjCmb.Properties

        ' This starts as an empty table, and only the rank branch replaces it with a query result.
        v_dt = New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable

        Try
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBISSUERGROUPCODE"
                    ' Group codes and rating agencies use named lookups through QuickCMBLoad, with
                    ' the typed text, if any, passed as the filter key.
                    ModClientUtility.QuickCMBLoad("ISSUERGRPSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBRATING"
                    ModClientUtility.QuickCMBLoad("BNDRATINGAGENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBRANK"
                    ' The pipe-separated lists line up by position: column qRank is captioned
                    ' qRank at width 100, and Rating is captioned Rating at width 250.
                    v_strColumnNameList = "qRank|Rating"
                    v_strColumnCaptList = "qRank|Rating"
                    v_strColumnWidthList = "100|250"
                    v_strTableLookUp = "aaBndRatingPdf"

                    ' Ranks are filtered by the agency currently chosen in cmbRating, so the rank
                    ' list depends on picking the rating first. Single quotes are doubled before
                    ' the agency goes into the filter text, e.g. O'X becomes Agency ='O''X'. An
                    ' empty rating gives Agency =''.
                    v_dt = FendarenServices.UtilityService.GetLookUpData(v_strColumnNameList, v_strTableLookUp, v_sKey, " Agency ='" & Replace(Convert.ToString(cmbRating.EditValue), "'", "''") & "'", Nothing, Nothing)

                    ModClientUtility.SetCMB(v_ObjCmb, v_dt, v_strColumnNameList, v_strColumnCaptList, v_strColumnWidthList, 0, 0)

            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' This must be called before the form is shown, because the load handler reads the code only
    ''' once, during Load.
    ''' </summary>
    Public Sub SetIssuerCode(ByVal v_strIssuerCode As String)

        Try

            m_strIssuerCode = v_strIssuerCode

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    Public Sub SetIssuerGrpCode(ByVal v_strIssuerGrpCode As String)

        Try

            m_strIssuerGrpCode = v_strIssuerGrpCode

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    Public Sub SetRating(ByVal v_strRating As String)

        Try

            m_strRating = v_strRating

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    Public Sub SetRank(ByVal v_strRank As String)

        Try

            m_strRank = v_strRank

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    Private Sub FormIssuerGroupCode_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            ' An empty code skips the fetch and leaves the editors blank for a new issuer.
            If m_strIssuerCode <> "" Then

                DT = FendarenServices.SDFCPService.GetIssuerByIssuerCode(m_strIssuerCode)
                ' If no rows come back, the editors stay blank.
                If DT.Rows.Count > 0 Then

                    txtIssuerCode.EditValue = DT.Item(0).qIssuerCode.ToString
                    txtIssuerName.EditValue = DT.Item(0).IssuerName.ToString
                    Me.cmbIssuerGroupCode.SetMyValue(DT.Item(0).qIssuerGrpCode.ToString)
                    Me.cmbRating.SetMyValue(DT.Item(0).Rating.ToString)
                    Me.cmbRank.SetMyValue(DT.Item(0).qRank.ToString)
                    calShareholdersFund.EditValue = DT.Item(0).ShareholdersFund

                End If

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles BtnOK.Click

        Try
            ' Nothing is saved unless the validation provider accepts the editors and the user
            ' answers Yes.
            If Me.dvpIssuer.Validate Then
                If MessageBox.Show("Confirm Save Issuer?", "Save", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                    ' In add mode the typed code is first looked up through the service. A match
                    ' stops the save with an error, and the form stays open for correction.
                    If m_strIssuerCode = "" Then

                        DT = FendarenServices.SDFCPService.GetIssuerByIssuerCode(txtIssuerCode.EditValue.ToString)
                        If DT.Rows.Count > 0 Then
                            MessageBox.Show("Issuer Already Exist in the System.", "Record Found", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Else
                            Dim NewRow As RS_SDFCP.dsSDFCP.aaAAAIssuerSdfRow
                            ' The new row is created from the table the duplicate check just
                            ' returned, which had no rows, so the update sends this single row.
                            NewRow = DT.NewaaAAAIssuerSdfRow
                            NewRow.qIssuerCode = txtIssuerCode.EditValue.ToString
                            NewRow.IssuerName = txtIssuerName.EditValue.ToString
                            NewRow.qIssuerGrpCode = cmbIssuerGroupCode.EditValue.ToString
                            NewRow.qRank = cmbRank.EditValue.ToString
                            NewRow.Rating = cmbRating.EditValue.ToString
                            NewRow.ShareholdersFund = calShareholdersFund.EditValue
                            ' The audit fields take the utility service's system time and the
                            ' current user's ID, both in add and in edit mode.
                            NewRow.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                            NewRow.KeyInBy = SecurityManager.CurrentUser.U_ID
                            DT.Rows.Add(NewRow)
                            FendarenServices.SDFCPService.UpdateIssuer(DT)

                            MessageBox.Show("New Issuer Added.", "Added", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Me.Close()
                        End If

                    Else

                        ' Edit mode writes over the first row loaded at form load, including the
                        ' issuer code itself, and then sends the same table back to the service.
                        DT.Item(0).qIssuerCode = txtIssuerCode.EditValue.ToString
                        DT.Item(0).IssuerName = txtIssuerName.EditValue.ToString
                        DT.Item(0).qIssuerGrpCode = cmbIssuerGroupCode.EditValue.ToString
                        DT.Item(0).qRank = cmbRank.EditValue.ToString
                        DT.Item(0).Rating = cmbRating.EditValue.ToString
                        DT.Item(0).ShareholdersFund = calShareholdersFund.EditValue
                        DT.Item(0).KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                        DT.Item(0).KeyInBy = SecurityManager.CurrentUser.U_ID
                        FendarenServices.SDFCPService.UpdateIssuer(DT)

                        MessageBox.Show("Issuer's Changes Saved.", "Saved", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.Close()
                    End If

                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub Label3_Click(sender As Object, e As EventArgs) Handles Label3.Click

    End Sub

    Private Sub ComboBoxEdit1_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click

    End Sub
End Class
