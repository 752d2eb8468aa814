' Fills and guards the lookup editors of the fund AMLA form, and switches groups of its controls
' on and off. A press on an editor's drop-down button goes to comboControl_ButtonPressed. For a
' state, city or birth town editor, it first checks that the parent country or state has a value.
' It then has LoadCMBCtrl fetch that editor's list by the editor's name and opens the popup; the
' close button blanks the editor. LoadCMBCtrl either builds a lookup query and passes the result
' to SetCMB, or hands a named list and the parent value to QuickCMBLoad. EnableControl switches
' the corporate or the mailing-address editors as a group, and the Set methods store
' caller-supplied values in the form's fields.
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraReports.UI

Partial Public Class FormFundAMLA
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' The sender is typed as Object, so Name, ShowPopup, text and editvalue are resolved by late
    ''' binding. The sender must therefore be an editor with those members, and the name match
    ''' ignores case.
    ''' </summary>
    Private Sub comboControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try


            ' Lists are loaded only when the drop-down button is pressed, so each popup shows data
            ' fetched at that moment, filtered by the parent value current at that moment.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                Select Case UCase(sender.Name)
                    Case "TXTSTATE"
                        ' The comparison is against Nothing, and VB treats Nothing as equal to an
                        ' empty string. An editor blanked to "" by the close button below
                        ' therefore also counts as unselected. For example, after the country is
                        ' cleared, pressing the state button shows the message and loads nothing.
                        If CmbCountry.EditValue = Nothing Then
                            MessageBox.Show(MYLanguage.Str_SelectCountry1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Else
                            LoadCMBCtrl(sender)
                            sender.ShowPopup()
                        End If
                    Case "TXTCITY"

                        If TxtState.EditValue = Nothing Then
                            MessageBox.Show(MYLanguage.Str_SelectState1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Else
                            LoadCMBCtrl(sender)
                            sender.ShowPopup()

                        End If
                    Case "TXTMAILSTATE"
                        If CMBMailCountry.EditValue = Nothing Then
                            MessageBox.Show(MYLanguage.Str_SelectCountry1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Else
                            LoadCMBCtrl(sender)
                            sender.ShowPopup()

                        End If


                    Case "TXTMAILCITY"
                        If TxtMailState.EditValue = Nothing Then
                            MessageBox.Show(MYLanguage.Str_SelectState1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Else
                            LoadCMBCtrl(sender)
                            sender.ShowPopup()

                        End If
                    Case "CMBBIRTHTOWN"
                        If CmbBirthCountry.EditValue = Nothing Then
                            MessageBox.Show(MYLanguage.Str_SelectCountry1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Else
                            ' Only the two birth town editors pass their current text as the key;
                            ' every other case passes none.
                            LoadCMBCtrl(sender, sender.text)
                            sender.ShowPopup()

                        End If
                    Case "CMBSTATECP"
                        If CmbCountryCP.EditValue = Nothing Then
                            MessageBox.Show(MYLanguage.Str_SelectCountry1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Else
                            LoadCMBCtrl(sender)
                            sender.ShowPopup()
                        End If
                    Case "CMBCITYCP"
                        If CmbStateCP.EditValue = Nothing Then
                            MessageBox.Show(MYLanguage.Str_SelectState1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Else
                            LoadCMBCtrl(sender)
                            sender.ShowPopup()

                        End If
                    Case "CMBMAILSTATECP"
                        If CmbMailCountryCP.EditValue = Nothing Then
                            MessageBox.Show(MYLanguage.Str_SelectCountry1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Else
                            LoadCMBCtrl(sender)
                            sender.ShowPopup()

                        End If


                    Case "CMBMAILCITYCP"
                        If CmbMailStateCP.EditValue = Nothing Then
                            MessageBox.Show(MYLanguage.Str_SelectState1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Else
                            LoadCMBCtrl(sender)
                            sender.ShowPopup()

                        End If
                    Case "CMBBIRTHTOWNCP"
                        If CmbBirthCountryCP.EditValue = Nothing Then
                            MessageBox.Show(MYLanguage.Str_SelectCountry1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Else
                            LoadCMBCtrl(sender, sender.text)
                            sender.ShowPopup()

                        End If
                    ' The control person, client code and Case Else branches have no parent to
                    ' check and load directly. LoadCMBCtrl does nothing for a name it does not
                    ' list, so such an editor opens with whatever list it already holds.
                    Case "CMBCONTROLPERSONCODE"
                        LoadCMBCtrl(sender)
                        sender.ShowPopup()
                    Case "CMBCLIENTCODE"
                        LoadCMBCtrl(sender)
                        sender.ShowPopup()
                    Case Else
                        LoadCMBCtrl(sender)
                        sender.ShowPopup()

                End Select
            End If

            ' The editor is set to an empty string rather than Nothing. The checks above still
            ' reject it, and the ToString calls in LoadCMBCtrl do not fail on it.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Close Then
                sender.editvalue = ""
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Branches on the editor's upper-cased name. The key is forwarded to the lookup service or to
    ''' QuickCMBLoad, and the two code branches also use it as the value of a newly created entry.
    ''' </summary>
    Private Sub LoadCMBCtrl(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Dim LookUpEditCMB As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = v_ObjCmb.Properties
        Dim StrDisp, StrCol, StrWidth, sTable As String
        ' This empty table is only a default. Each branch that uses odsCMB replaces it with the
        ' service result.
        Dim odsCMB As New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
        Try

            Select Case UCase(v_ObjCmb.Name)
                Case "CMBFUNDCODE"
                    StrDisp = "qFundCode|FundName"
                    StrCol = "Fund Code|Fund Name"
                    StrWidth = "100|250"
                    ' The subquery lists funds that have no matching row in aaAAAAMLAsdf, plus the
                    ' fund currently selected, so that fund stays in its own list. Single quotes
                    ' are doubled to keep the SQL literal intact. Convert.ToString turns a Nothing
                    ' value into "", which leaves only the funds without a row. For example, if F1
                    ' already has a row and F1 is selected, the list is F1 plus the funds that
                    ' have none.
                    sTable = "( Select A.qFundCode, FundName from aaAAAFundSdf A left outer join aaAAAAMLAsdf B on A.qFundCode = B.qFundCode where B.qFundCode is NUll or A.qFundCode = '" & Replace(Convert.ToString(CmbFundCode.EditValue), "'", "''") & "') As FundAmla"
                    odsCMB = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData(StrDisp, sTable, v_sKey, Nothing, Nothing, Nothing)
                    ModClientUtility.SetCMB(v_ObjCmb, odsCMB, StrDisp, StrCol, StrWidth, 0, 0)
                Case "CMBCONTROLPERSONCODE"
                    StrDisp = "qControlPersonCode"
                    StrCol = "Control Person Code"
                    StrWidth = "100"
                    sTable = "( Select distinct qControlPersonCode from aaAAATaxPayerSdf) As FundAmla"
                    odsCMB = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData(StrDisp, sTable, v_sKey, Nothing, Nothing, Nothing)
                    ' When values exist, the table is named "EXIST" and bound. When none exist,
                    ' the user is asked whether to create one.
                    If odsCMB.Rows.Count > 0 Then
                        odsCMB.TableName = "EXIST"
                        ModClientUtility.SetCMB(v_ObjCmb, odsCMB, StrDisp, StrCol, StrWidth, 0, 0)
                    Else
                        If MsgBox(MYLanguage.Str_RecordNotFound & "! " & MYLanguage.Str_CreateNew, MsgBoxStyle.YesNo, MYLanguage.Str_RecordNotFound) = MsgBoxResult.Yes Then
                            ' On Yes, the list becomes a single row holding the key and the table
                            ' is named "NEW". AcceptChanges leaves that row Unchanged rather than
                            ' Added.
                            odsCMB.TableName = "NEW"
                            ' A button press passes no key, so the code typed into the editor
                            ' becomes the new entry instead.
                            If String.IsNullOrEmpty(v_sKey) Then v_sKey = v_ObjCmb.Text
                            odsCMB.Rows.Add(v_sKey)
                            odsCMB.AcceptChanges()
                            ModClientUtility.SetCMB(v_ObjCmb, odsCMB, StrDisp, StrCol, StrWidth, 0, 0)
                            ' Writes the key over the editor's selected text so the new code
                            ' appears in the editor.
                            CmbControlPersonCode.SelectedText = v_sKey
                        End If
                    End If

                Case "CMBCLIENTCODE"
                    StrDisp = "qClientCode"
                    StrCol = "Client Code"
                    StrWidth = "100"
                    sTable = "( Select distinct qClientCode from aaAAAAMLAsdf) As FundAmla"
                    odsCMB = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData(StrDisp, sTable, v_sKey, Nothing, Nothing, Nothing)
                    If odsCMB.Rows.Count > 0 Then
                        odsCMB.TableName = "EXIST"
                        ModClientUtility.SetCMB(v_ObjCmb, odsCMB, StrDisp, StrCol, StrWidth, 0, 0)
                    Else
                        If MsgBox(MYLanguage.Str_RecordNotFound & "! " & MYLanguage.Str_CreateNew, MsgBoxStyle.YesNo, MYLanguage.Str_RecordNotFound) = MsgBoxResult.Yes Then
                            odsCMB.TableName = "NEW"
                            ' Unlike the control person branch, this one uses the key as given,
                            ' with no fallback to the editor's text.
                            odsCMB.Rows.Add(v_sKey)
                            odsCMB.AcceptChanges()
                            ModClientUtility.SetCMB(v_ObjCmb, odsCMB, StrDisp, StrCol, StrWidth, 0, 0)
                            CmbClientCode.SelectedText = v_sKey
                        End If
                    End If

                ' QuickCMBLoad receives the list name and, for states and cities, the parent value
                ' as its fourth argument.
                Case "CMBCOUNTRY"
                    ModClientUtility.QuickCMBLoad("COUNTRYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBMAILCOUNTRY"
                    ModClientUtility.QuickCMBLoad("COUNTRYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "TXTSTATE"
                    ' EditValue.ToString throws when the parent is Nothing. This is why the button
                    ' handler checks the parent before calling here.
                    ModClientUtility.QuickCMBLoad("STATESDF", v_ObjCmb, v_sKey, CmbCountry.EditValue.ToString, Nothing, Nothing, Nothing, 0, 0)
                Case "TXTCITY"
                    ModClientUtility.QuickCMBLoad("CITYSDF", v_ObjCmb, v_sKey, TxtState.EditValue.ToString, Nothing, Nothing, Nothing, 0, 0)
                Case "TXTMAILSTATE"
                    ModClientUtility.QuickCMBLoad("STATESDF", v_ObjCmb, v_sKey, CMBMailCountry.EditValue.ToString, Nothing, Nothing, Nothing, 0, 0)
                Case "TXTMAILCITY"
                    ModClientUtility.QuickCMBLoad("CITYSDF", v_ObjCmb, v_sKey, TxtMailState.EditValue.ToString, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBBIRTHCOUNTRY"
                    ModClientUtility.QuickCMBLoad("COUNTRYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBBIRTHTOWN"
                    StrDisp = "qCityID|CityName"
                    StrCol = "City ID | City Name"
                    StrWidth = "50|100"
                    ' Limits birth towns to the cities of the chosen birth country, with quotes
                    ' doubled as in the fund query.
                    sTable = "( Select qCityID, CityName from aaAAACitySdf A where qCountryID = '" & Replace(Convert.ToString(CmbBirthCountry.EditValue), "'", "''") & "') As FundAmla"
                    odsCMB = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData(StrDisp, sTable, v_sKey, Nothing, Nothing, Nothing)
                    ModClientUtility.SetCMB(v_ObjCmb, odsCMB, StrDisp, StrCol, StrWidth, 0, 0)

                Case "CMBCOUNTRYCP"
                    ModClientUtility.QuickCMBLoad("COUNTRYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBMAILCOUNTRYCP"
                    ModClientUtility.QuickCMBLoad("COUNTRYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBSTATECP"
                    ModClientUtility.QuickCMBLoad("STATESDF", v_ObjCmb, v_sKey, CmbCountryCP.EditValue.ToString, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBCITYCP"
                    ModClientUtility.QuickCMBLoad("CITYSDF", v_ObjCmb, v_sKey, CmbStateCP.EditValue.ToString, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBMAILSTATECP"
                    ModClientUtility.QuickCMBLoad("STATESDF", v_ObjCmb, v_sKey, CmbMailCountryCP.EditValue.ToString, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBMAILCITYCP"
                    ModClientUtility.QuickCMBLoad("CITYSDF", v_ObjCmb, v_sKey, CmbMailStateCP.EditValue.ToString, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBBIRTHCOUNTRYCP"
                    ModClientUtility.QuickCMBLoad("COUNTRYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBBIRTHTOWNCP"
                    StrDisp = "qCityID|CityName"
                    StrCol = "City ID | City Name"
                    StrWidth = "50|100"
                    sTable = "( Select qCityID, CityName from aaAAACitySdf A where qCountryID = '" & Replace(Convert.ToString(CmbBirthCountryCP.EditValue), "'", "''") & "') As FundAmla"
                    odsCMB = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData(StrDisp, sTable, v_sKey, Nothing, Nothing, Nothing)
                    ModClientUtility.SetCMB(v_ObjCmb, odsCMB, StrDisp, StrCol, StrWidth, 0, 0)

            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Sets Enabled on every control of the named group; any other group name changes nothing. The
    ''' array is typed as Object, so Enabled is set through late binding.
    ''' </summary>
    Private Sub EnableControl(ByVal v_bEnable As Boolean, ByVal v_sType As String)
        Try
            Select Case v_sType

                Case "Corporate"
                    ' The "Corporate" group: registration number, name, department, entity type,
                    ' inception date, status and income source.
                    Dim ctlWork() As Object = {TxtCompanyRegNo, TxtCorporateName, TxtDepartment, CmbEntityType, DtpInceptionDate, CmbCorpStatus, CmbCorpIncomeSource}
                    For intI As Integer = 0 To ctlWork.Length - 1
                        ctlWork(intI).Enabled = v_bEnable
                    Next
                Case "Address"
                    ' The "Address" group holds only these five mailing editors, so the same list
                    ' is switched whichever caller passes "Address".
                    Dim ctlWork() As Object = {TxtMailingAddress, TxtMailCity, TxtMailPostcode, TxtMailState, CMBMailCountry}
                    For intI As Integer = 0 To ctlWork.Length - 1
                        ctlWork(intI).Enabled = v_bEnable
                    Next
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Each Set method only assigns a form field and touches no control, so the caller's value
    ''' shows on screen only when other code reads that field.
    ''' </summary>
    Public Sub SetFundCode(ByVal v_Code As String)
        Try
            m_Code = v_Code
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Public Sub SetClientCode(ByVal v_ClientCode As String)
        Try
            m_ClientCode = v_ClientCode
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Public Sub SetCPCode(ByVal v_CPCode As String)
        Try
            m_CPCode = v_CPCode
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Stores the flag as given, whether True or False.
    ''' </summary>
    Public Sub SetBAmla(ByVal v_Amla As Boolean)
        Try
            bAmla = v_Amla
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
