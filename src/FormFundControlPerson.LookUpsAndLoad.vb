' Drives the lookup drop-downs and the initial loading of a form that records a control person
' linked to a principal and a fund. Typing in a lookup or pressing its ellipsis button goes
' through LoadCMBCtrl, which picks a lookup source by the control's name. Dependent lists are
' filtered on their parent control's current value: state by country, city by state, and birth
' town by birth country. The handlers refuse to load a dependent list until its parent has a
' value. On load, an existing control person's stored record decides which relationship and
' tax-residency controls are enabled, and its tax-payer rows fill the grid. The radio group, the
' tax declaration combo and the grid key handlers keep applying the same rules as the user edits.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Partial Public Class FormFundControlPerson
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs when the user types text that is not in the list. The typed text is passed as the
    ''' search key, so the reloaded list is narrowed to it, and then the popup opens to show the
    ''' matches. Names are upper-cased before matching, so the control's own casing does not matter.
    ''' </summary>
    Private Sub comboControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try

            ' sender is typed as Object, so Text, Name and ShowPopup are late-bound and resolved
            ' at run time. Empty typed text does nothing.
            If sender.Text <> Nothing Then
                Select Case UCase(sender.Name)
                    Case "CMBSTATE"
                        ' Each dependent combo checks its parent first because LoadCMBCtrl calls
                        ' EditValue.ToString on the parent. With Option Strict off, = treats an
                        ' empty string as equal to Nothing, so a parent cleared to "" blocks its
                        ' dependents just like an unset one.
                        If CmbCountry.EditValue = Nothing Then
                            MessageBox.Show(MYLanguage.Str_SelectCountry1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Else
                            LoadCMBCtrl(sender, sender.text)
                            sender.ShowPopup()
                        End If
                    Case "CMBCITY"
                        If CmbState.EditValue = Nothing Then
                            MessageBox.Show(MYLanguage.Str_SelectState1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Else
                            LoadCMBCtrl(sender, sender.text)
                            sender.ShowPopup()
                        End If
                    Case "CMBMAILSTATE"
                        If CMBMailCountry.EditValue = Nothing Then
                            MessageBox.Show(MYLanguage.Str_SelectCountry1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Else
                            LoadCMBCtrl(sender, sender.text)
                            sender.ShowPopup()
                        End If
                    Case "CMBMAILCITY"
                        If CmbMailState.EditValue = Nothing Then
                            MessageBox.Show(MYLanguage.Str_SelectState1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Else
                            LoadCMBCtrl(sender, sender.text)
                            sender.ShowPopup()
                        End If
                    Case "CMBBIRTHTOWN"
                        If CmbBirthCountry.EditValue = Nothing Then
                            MessageBox.Show(MYLanguage.Str_SelectState1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Else
                            LoadCMBCtrl(sender, sender.text)
                            sender.ShowPopup()
                        End If
                    ' The three country combos and any other lookup have no parent to check, so
                    ' they load directly.
                    Case Else
                        LoadCMBCtrl(sender, sender.text)
                        sender.ShowPopup()
                End Select
            End If
        Catch ex As Exception
            ' Exceptions go to the "PresentationPolicy" exception-handling policy. The original
            ' exception is rethrown only when that policy asks for it. Every handler in this file
            ' follows the same pattern except GridView1_KeyDown.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Applies the same parent checks as typing, but loads the full list with no search key. The
    ''' two button kinds are tested independently.
    ''' </summary>
    Private Sub comboControl_ButtonPressed(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)
        Try
            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                Select Case UCase(sender.Name)
                    Case "CMBSTATE"
                        If CmbCountry.EditValue = Nothing Then
                            MessageBox.Show(MYLanguage.Str_SelectCountry1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Else
                            LoadCMBCtrl(sender)
                            sender.ShowPopup()
                        End If
                    Case "CMBCITY"
                        If CmbState.EditValue = Nothing Then
                            MessageBox.Show(MYLanguage.Str_SelectState1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Else
                            LoadCMBCtrl(sender)
                            sender.ShowPopup()
                        End If
                    Case "CMBMAILSTATE"
                        If CMBMailCountry.EditValue = Nothing Then
                            MessageBox.Show(MYLanguage.Str_SelectCountry1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Else
                            LoadCMBCtrl(sender)
                            sender.ShowPopup()
                        End If
                    Case "CMBMAILCITY"
                        If CmbMailState.EditValue = Nothing Then
                            MessageBox.Show(MYLanguage.Str_SelectState1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Else
                            LoadCMBCtrl(sender)
                            sender.ShowPopup()
                        End If
                    Case "CMBBIRTHTOWN"
                        If CmbBirthCountry.EditValue = Nothing Then
                            MessageBox.Show(MYLanguage.Str_SelectState1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Else
                            LoadCMBCtrl(sender)
                            sender.ShowPopup()
                        End If
                    Case Else
                        LoadCMBCtrl(sender)
                        sender.ShowPopup()
                End Select

            End If
            If e.Button.Kind = ButtonPredefines.Delete Then
                ' Clearing to an empty string rather than Nothing still counts as unset for the
                ' dependent checks above.
                sender.editvalue = ""
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Chooses the lookup source from the combo's name. Most cases call QuickCMBLoad with a source
    ''' code and the optional search key. States and cities also pass the parent combo's value as a
    ''' filter. A name that matches no case leaves the combo untouched. The caller must make sure
    ''' the parent has a value first, because its EditValue.ToString is read here.
    ''' </summary>
    Private Sub LoadCMBCtrl(ByVal v_ObjCmb As Global.DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)

        Dim sFIELD, sCAPTION, sSIZE As String
        Dim cmbProperties As RepositoryItemLookUpEdit = v_ObjCmb.Properties

        ' Used only by the birth-town branch, where it is replaced by the service result.
        Dim DT_Data As New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
        Dim sSQLBase As String

        Try
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBCOUNTRY", "CMBMAILCOUNTRY", "CMBBIRTHCOUNTRY"
                    QuickCMBLoad("COUNTRYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBSTATE"
                    QuickCMBLoad("STATESDF", v_ObjCmb, v_sKey, CmbCountry.EditValue.ToString, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBCITY"
                    QuickCMBLoad("CITYSDF", v_ObjCmb, v_sKey, CmbState.EditValue.ToString, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBMAILSTATE"
                    QuickCMBLoad("STATESDF", v_ObjCmb, v_sKey, CMBMailCountry.EditValue.ToString, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBMAILCITY"
                    QuickCMBLoad("CITYSDF", v_ObjCmb, v_sKey, CmbMailState.EditValue.ToString, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBBIRTHTOWN"

                    ' These are pipe-separated lists matched by position: "qCityID" shows as "City
                    ' ID" at width 50, and "CityName" shows as "City Name" at width 100. All three
                    ' lists must keep the same number of entries.
                    sFIELD = "qCityID|CityName"
                    sCAPTION = "City ID | City Name"
                    sSIZE = "50|100"

                    ' The birth country value is spliced into a derived-table query. & "" turns
                    ' Nothing into an empty string before Replace runs. Single quotes are doubled,
                    ' so a value such as O'X becomes O''X inside the literal.
                    sSQLBase = "( Select qCityID, CityName from aaAAACitySdf A where qCountryID = '" & Replace(CmbBirthCountry.EditValue & "", "'", "''") & "') As FundAmla"
                    ' The fields, the derived table and the typed key go to the utility service.
                    ' SetCMB then binds the returned rows using the same field, caption and width
                    ' lists.
                    DT_Data = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData(sFIELD, sSQLBase, v_sKey, Nothing, Nothing, Nothing)

                    SetCMB(v_ObjCmb, DT_Data, sFIELD, sCAPTION, sSIZE, 0, 0)
                Case Else
            End Select

        Catch ex As System.Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If

        End Try

    End Sub

    ''' <summary>
    ''' Enables or disables the residential address group together. Only the "Address" type is
    ''' handled, and any other value is ignored.
    ''' </summary>
    Private Sub EnableControl(ByVal v_bEnable As Boolean, v_sType As String)
        Try
            Select Case v_sType
                Case "Address"
                    For Each ctrl In {TxtAddress, CmbCity, TxtPostcode, CmbState, CmbCountry}
                        ctrl.Enabled = v_bEnable
                    Next
            End Select
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' The fund code and principal are always shown read-only from the form's fields. The rest runs
    ''' only when m_ControlPerson already holds a code, meaning an existing record is being opened.
    ''' Otherwise the form stays blank for a new entry.
    ''' </summary>
    Private Sub FormFundControlPerson_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            CmbFundCode.Enabled = False
            CmbFundCode.SetMyValue(m_Code)
            TxtPrincipal.Enabled = False
            TxtPrincipal.EditValue = m_Principal.ToString
            If m_ControlPerson <> "" Then
                TxtControlPerson.Enabled = False
                TxtControlPerson.EditValue = m_ControlPerson.ToString
                Dim DTControlPerson As New FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAAAmlaControlPersonSdfDataTable
                ' Only the first returned row is read, so this lookup by principal and control
                ' person must return at least one row.
                DTControlPerson = FendarenServiceRef.FendarenServices.SDFTranService.GetAmlaControlPersonByPrincipalAndControlPerson(m_Principal, m_ControlPerson)

                'check if tax declared
                If DTControlPerson(0).TaxDeclare = "Tax resident of Malaysia and have tax residency with other countries" Or DTControlPerson(0).TaxDeclare = "Not tax resident of Malaysia and have tax residency with other countries" Then
                    ' The tax-residency grid is enabled only for the two declarations that include
                    ' residency with other countries. cmbTaxDeclare_EditValueChanged applies the
                    ' same rule by list position (1 and 3) once the user changes the declaration.
                    GridControl1.Enabled = True
                Else
                    GridControl1.Enabled = False
                End If

                ' A stored relationship means the person is related, so index 0 is selected.
                ' Spouse, Parent and Friend are shown as-is with the free-text box locked. Any
                ' other text, for example "Cousin", sets the combo to "Others" and puts "Cousin"
                ' in the enabled free-text box.
                If DTControlPerson(0).RelatedRelationship <> "" Then
                    RadioGroup1.SelectedIndex = 0
                    If DTControlPerson(0).RelatedRelationship.ToString = "Spouse" Or DTControlPerson(0).RelatedRelationship.ToString = "Parent" Or DTControlPerson(0).RelatedRelationship.ToString = "Friend" Then
                        CmbRelatedRelationship.EditValue = DTControlPerson(0).RelatedRelationship.ToString
                        TxtOtherRelation.Enabled = False
                        TxtOtherRelation.BackColor = Color.LightGray
                    Else
                        CmbRelatedRelationship.EditValue = "Others"
                        TxtOtherRelation.EditValue = DTControlPerson(0).RelatedRelationship.ToString
                        TxtOtherRelation.Enabled = True
                        TxtOtherRelation.BackColor = Color.White
                    End If
                Else
                    ' Setting index 1 fires RadioGroup1_SelectedIndexChanged, which disables and
                    ' clears the related name and relationship fields.
                    RadioGroup1.SelectedIndex = 1
                End If

                ' DTTax is form-level, so the grid stays bound to the same table that later edits
                ' and handlers use. Both branches bind it. An empty table then calls
                ' LoadDataToGrid, the same routine the Insert key triggers, while a filled one
                ' just takes focus.
                DTTax = FendarenServiceRef.FendarenServices.SDFTranService.GetAmlaTaxPayerByControlPerson(m_ControlPerson)
                If DTTax.Rows.Count > 0 Then
                    GridControl1.DataSource = DTTax
                    GridView1.BestFitColumns()
                    GridControl1.Focus()
                Else
                    GridControl1.DataSource = DTTax
                    GridView1.BestFitColumns()
                    LoadDataToGrid()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Checks codes only for new entries, when m_ControlPerson is empty. A code that already exists
    ''' in the control-person table, or one equal to the principal code, blocks the wizard's Next
    ''' button. Any other code allows it. Empty text leaves AllowNext as it was.
    ''' </summary>
    Private Sub TxtControlPerson_Validating(sender As Object, e As EventArgs) Handles TxtControlPerson.Validating
        Try
            If TxtControlPerson.Text <> "" Then
                If m_ControlPerson = "" Then
                    Dim sControlPerson As String = TxtControlPerson.EditValue.ToString
                    ' Looks the code up in the ControlPerson column of the control-person table
                    ' before the record can move on.
                    Dim dExist As Boolean = FendarenServiceRef.FendarenServices.UtilityService.CheckRecExist("ControlPerson", sControlPerson, "aaAAAAmlaControlPersonSdf", "")
                    If dExist = True Then
                        MessageBox.Show("Control Person Code Already Exist", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        WizardPage1.AllowNext = False
                    ElseIf sControlPerson = m_Principal Then
                        MessageBox.Show("Kindly key in different code than Principal Code", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        WizardPage1.AllowNext = False
                    Else
                        WizardPage1.AllowNext = True
                    End If
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub



    ''' <summary>
    ''' Index 0 enables the related name and relationship fields. Any other index disables them and
    ''' clears their text, so no earlier relationship is carried forward.
    ''' </summary>
    Private Sub RadioGroup1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles RadioGroup1.SelectedIndexChanged
        Try
            Select Case RadioGroup1.SelectedIndex
                Case 0
                    TxtRelatedName.Enabled = True
                    CmbRelatedRelationship.Enabled = True
                Case Else
                    TxtRelatedName.Enabled = False
                    CmbRelatedRelationship.Enabled = False
                    TxtRelatedName.Text = ""
                    CmbRelatedRelationship.Text = ""
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbTaxDeclare_EditValueChanged(sender As Object, e As EventArgs) Handles CmbTaxDeclare.EditValueChanged
        Try
            Select Case CmbTaxDeclare.SelectedIndex
                ' Positions 1 and 3 are the declarations that allow the tax-residency grid. Every
                ' other position, including no selection, disables it.
                Case 1, 3
                    GridControl1.Enabled = True
                Case Else
                    GridControl1.Enabled = False
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridView1_Keyup(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridView1.KeyUp
        Try
            ' Insert adds grid content through LoadDataToGrid. Handled stops the grid from also
            ' processing the key.
            If e.KeyCode = Keys.Insert Then
                LoadDataToGrid()
                e.Handled = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView1.KeyDown
        ' Delete asks for confirmation, then removes the focused row through the view. Choosing No
        ' leaves the grid unchanged.
        If e.KeyCode = Keys.Delete Then
            If MessageBox.Show("Delete row?", "Confirmation", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                Dim gV As GridView = CType(sender, GridView)
                gV.DeleteRow(gV.FocusedRowHandle)
            End If
        End If
    End Sub

End Class
