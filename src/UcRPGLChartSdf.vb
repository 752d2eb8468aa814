' Drives a screen for viewing, adding and editing GL chart records. The screen rests in a locked
' state set by PageDefault. New or Edit sets sMode, and EditPage then unlocks the controls for
' that mode. In Add the category must be chosen first, and the typed GL code is then checked by
' ValidateGL, which can switch to Edit when the code already exists; in Edit, picking a code in
' CMBGLCode fills every field from its lookup row. All eight lookup combos share two event
' handlers that route through LoadCMB by control name, and Save sends the fields to the accounting
' service and resets the page on success.
Option Explicit On

Imports FendarenServiceRef
Public Class UcRPGLChartSdf

#Region "Declaration Variables"
    ''' <summary>
    ''' Holds either "Add" or "Edit" and is set only by the New and Edit buttons and by ValidateGL;
    ''' EditPage and the save button do nothing for any other value, including the initial Nothing.
    ''' </summary>
    Dim sMode As String
#End Region

#Region "Array level controls locking"

    ''' <summary>
    ''' Hold the array most recently passed to EnableCtl with False and with True respectively, each
    ''' replacing the previous one.
    ''' </summary>
    Dim arObjLock_All() As Object
    Dim arObjUnlock_All() As Object
#End Region

#Region "Header Multilingual"

    ''' <summary>
    ''' Sets every caption from MYLanguage; item 0 of the valuation radio group is captioned as true
    ''' and item 1 as false.
    ''' </summary>
    Private Sub ApplyUIText()

        Me.LblTitle.Text = MYLanguage.Hdr_GLChartDetail
        Me.GcGLChartDetail.Text = MYLanguage.Hdr_GLChartDetail

        Me.LblGLCategory.Text = MYLanguage.Lbl_GLCategory
        Me.LblGLCode.Text = MYLanguage.Lbl_GLCode
        Me.lblCashFlag.Text = MYLanguage.Lbl_CashFlag
        Me.lblMapGL.Text = MYLanguage.Lbl_MapGL
        Me.lblGLCodeDescription.Text = MYLanguage.Lbl_GLCodeDescription
        Me.lblValuationGL.Text = MYLanguage.Lbl_ValuationGL
        Me.lblTrialBalanceType.Text = MYLanguage.Lbl_TrialBalanceType
        Me.lblFRG.Text = MYLanguage.Lbl_FinGrp
        Me.lblFRG1.Text = MYLanguage.Lbl_FinGrp1
        Me.lblFRG2.Text = MYLanguage.Lbl_FinGrp2
        Me.lblExpensesFlag.Text = MYLanguage.Lbl_ExpensesFlag
        Me.lblBlockGLCode.Text = MYLanguage.Lbl_BlockGLCode

        Me.rgrpValuationGL.Properties.Items.Item(0).Description = MYLanguage.Str_True
        Me.rgrpValuationGL.Properties.Items.Item(1).Description = MYLanguage.Str_False

        Me.btnSave.Text = MYLanguage.Btn_Save
        Me.btnCancel.Text = MYLanguage.Btn_Cancel
        Me.btnNew.Text = MYLanguage.Btn_New
        Me.btnEdit.Text = MYLanguage.Btn_EditS

    End Sub
#End Region

#Region "Page Default"
    ''' <summary>
    ''' Returns the screen to its read-only resting state: every data control is disabled, the
    ''' lookup combos lose their data sources and only New and Edit are shown. It runs after Cancel
    ''' and after a successful save.
    ''' </summary>
    Private Sub PageDefault()

        '-- Disable Key controls 

        Dim arObj() As Object = {txtGLCode, CMBGLCode, CMBGLCat, CMBCashFlag, txtMapGL, txtGLCDes, rgrpValuationGL, CMBTrialBal, CMBFRG, CMBFRG1, CMBFRG2, CMBExpensesFlag, chkBlock}
        EnableCtl(arObj, False)

        CMBGLCat.Properties.DataSource = Nothing
        CMBGLCode.Properties.DataSource = Nothing
        CMBGLCode.Visible = True
        txtGLCode.Visible = True
        txtGLCode.EditValue = Nothing
        ' Map GL resets to 0 rather than to empty, unlike the other text fields.
        txtMapGL.EditValue = 0
        txtGLCDes.EditValue = Nothing
        rgrpValuationGL.EditValue = Nothing
        CMBTrialBal.EditValue = Nothing
        CMBCashFlag.Properties.DataSource = Nothing
        CMBFRG.Properties.DataSource = Nothing
        CMBFRG1.Properties.DataSource = Nothing
        CMBFRG2.Properties.DataSource = Nothing
        CMBExpensesFlag.Properties.DataSource = Nothing

        chkBlock.CheckState = CheckState.Unchecked
        btnEdit.Visible = True
        btnNew.Visible = True
        btnSave.Visible = False
        btnCancel.Visible = False

    End Sub
#End Region

#Region "Edit Page"
    Private Sub EditPage()

        ' In Add only the category combo is unlocked; the GL code box and the data fields stay
        ' locked until CmbGLCat_EditValueChanged runs for a chosen category.
        If sMode = "Add" Then

            Dim arObj() As Object = {txtGLCode, CMBGLCode, CMBCashFlag, txtMapGL, txtGLCDes, rgrpValuationGL, CMBTrialBal, CMBFRG, CMBFRG1, CMBFRG2, CMBExpensesFlag, chkBlock}
            Dim arObjcmbGLCat() As Object = {CMBGLCat}
            EnableCtl(arObj, False)
            EnableCtl(arObjcmbGLCat, True)
            CMBGLCat.Properties.DataSource = Nothing
            CMBGLCode.Properties.DataSource = Nothing
            txtMapGL.EditValue = 0
            txtGLCDes.EditValue = Nothing
            rgrpValuationGL.EditValue = Nothing
            CMBTrialBal.EditValue = Nothing
            CMBCashFlag.Properties.DataSource = Nothing
            CMBFRG.Properties.DataSource = Nothing
            CMBFRG1.Properties.DataSource = Nothing
            CMBFRG2.Properties.DataSource = Nothing
            CMBExpensesFlag.Properties.DataSource = Nothing
            chkBlock.Checked = False

            btnEdit.Visible = False
            btnNew.Visible = False
            btnSave.Visible = True
            btnCancel.Visible = True

        ElseIf sMode = "Edit" Then

            ' In Edit the data fields are unlocked at once, while txtGLCode and CMBGLCat keep the
            ' locked state from PageDefault so the key of an existing record cannot be retyped.
            Dim arObj() As Object = {CMBCashFlag, txtMapGL, txtGLCDes, rgrpValuationGL, CMBTrialBal, CMBFRG, CMBFRG1, CMBFRG2, CMBExpensesFlag, chkBlock}

            EnableCtl(arObj, True)

            txtGLCode.Visible = True
            CMBGLCode.Visible = True
            ' CMBGLCode is enabled directly rather than through EnableCtl, so the user can pick
            ' the record to change.
            CMBGLCode.Enabled = True

            btnEdit.Visible = False
            btnNew.Visible = False
            btnSave.Visible = True
            btnCancel.Visible = True

        End If

    End Sub
#End Region

#Region "Constructor"
    '--- Constructor ---
    Public Sub New()

        InitializeComponent()
        ' Captions are applied only after InitializeComponent, because the controls must exist
        ' first.
        ApplyUIText()

        'Subscribing Combo Button event
        AddHandler CMBGLCat.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CMBGLCode.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CMBCashFlag.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CMBFRG.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CMBFRG1.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CMBFRG2.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CMBExpensesFlag.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CMBTrialBal.ButtonPressed, AddressOf ComboControl_ButtonPressed

        'Subscribing NewValueProcess Event 
        AddHandler CMBGLCat.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        ' ProcessNewValue fires when the typed text is not in the combo's current list; the shared
        ' handler reloads the list filtered by that text.
        AddHandler CMBGLCode.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler CMBCashFlag.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler CMBFRG.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler CMBFRG1.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler CMBFRG2.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler CMBExpensesFlag.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler CMBTrialBal.ProcessNewValue, AddressOf ComboControl_ProcessNewValue

    End Sub

#End Region

#Region "Enabling and disabling object"
    '*****************************************************************************************************
    'Procedure     : EnableCtl
    'Purpose       : Enable or disable the objects
    'Date          : 29/04/2007
    '*****************************************************************************************************

    Private Sub EnableCtl(ByVal v_arObj() As Object, ByVal v_bEnabled As Boolean)
        ' Sets Enabled through late binding, so each element must be a control exposing that
        ' property; a Nothing array is ignored. The array is also stored in arObjUnlock_All or
        ' arObjLock_All, depending on the flag.
        If Not IsNothing(v_arObj) Then
            For Each nObj As Object In v_arObj
                nObj.enabled = v_bEnabled
            Next
            '-- Setting active unlock control array
            If v_bEnabled = True Then
                arObjUnlock_All = v_arObj
            End If
            If v_bEnabled = False Then
                arObjLock_All = v_arObj
            End If

        End If
    End Sub

#End Region

#Region "ComboControl Events"

    ''' <summary>
    ''' Shared by all eight combos. The ellipsis button loads the full list with no key filter and
    ''' opens it; the left button opens the new-record wizard for the three financial grouping
    ''' combos and does nothing on the others.
    ''' </summary>
    Private Sub ComboControl_ButtonPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Left Then
                Select Case sender.name
                    Case "CMBFRG"
                        AutoWizard.ShowNewRecord("IaaAAAFinGroupingSdf")
                    Case "CMBFRG1"
                        AutoWizard.ShowNewRecord("IaaAAAFinGrouping1Sdf")
                    Case "CMBFRG2"
                        AutoWizard.ShowNewRecord("IaaAAAFinGrouping2Sdf")
                End Select
            End If
        Catch ex As Exception
            ' Exceptions go to the PresentationPolicy handler and are rethrown only when it
            ' returns True; every handler in this class follows the same pattern.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub ComboControl_ProcessNewValue(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' The typed text becomes the lookup key, so the list is narrowed to matches before it
            ' opens; VB treats Nothing as an empty string here, so empty text leaves the list
            ' unchanged.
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
#End Region

#Region "Load for all combo"
    ''' <summary>
    ''' Chooses the data for a combo by its name, ignoring case, and binds it through SetCMB or
    ''' QuickCMBLoad. v_sKey is passed to the service lookups as a filter (Nothing gives the full
    ''' list), while the Expenses Flag and Trial Balance lists are built locally and ignore it.
    ''' Callers that pass a key then set ItemIndex = 0, relying on the filtered result to hold the
    ''' wanted row first.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Dim v_sCmbName As String
        Dim dt As DataTable
        Dim qArr() As String
        v_sCmbName = v_ObjCmb.name

        Try
            ' When the control's own Name is empty, the name is taken from its Properties object
            ' instead.
            If Len(v_sCmbName) = 0 Then
                v_sCmbName = v_ObjCmb.properties.name
            End If
            Select Case UCase(v_sCmbName)

                Case "CMBGLCAT"
                    dt = New DataTable
                    qArr = New String() {"qGLCatDigit", "Description"}
                    ' Columns, headers and widths are each passed as pipe-joined strings; for
                    ' example, "qGLCatDigit|Description" goes with "GL Category|Description" and
                    ' "10|100".
                    dt = FendarenServices.UtilityService.GetLookUpData(String.Join("|", qArr), "BoAAAGLCategorySdf", v_sKey, Nothing, Nothing, Nothing)
                    SetCMB(v_ObjCmb, dt, String.Join("|", qArr), "GL Category|Description", "10|100", 0, 1)

                Case "CMBGLCODE"
                    dt = New DataTable
                    ' Every column of the GL record is fetched, not just the two shown, because
                    ' CMBGLCode_EditValueChanged reads them all from the bound row to fill the
                    ' form.
                    qArr = New String() {"qGLCode", "Description", "ValuationGL", "MapGL", "TBType", "qRptGrpID", "qRptGrp1ID", "qRptGrp2ID", "CashFlag", "BlockFlag", "ExpFlag"}
                    dt = FendarenServices.UtilityService.GetLookUpData(String.Join("|", qArr), "BoAAAGLChartSdf", v_sKey, Nothing, Nothing, Nothing)
                    SetCMB(v_ObjCmb, dt, String.Join("|", qArr), "GL Code|Description", "100|150", 0, 1)

                Case "CMBCASHFLAG"
                    QuickCMBLoad("CASHFLAG", v_ObjCmb, v_sKey, Nothing, "qValidGroup|Description", "Cash Flag|Description", Nothing, 0, 1)

                Case "CMBEXPENSESFLAG"
                    Dim dtExpensesFlag As New Data.DataTable
                    Dim dtExpensesFlagCol() As String = {"ExpFlag", "Description"}
                    dtExpensesFlag = QuickDTColumn(dtExpensesFlag, String.Join("|", dtExpensesFlagCol))

                    ' The keys are strings here, but on save the chosen value goes through CShort,
                    ' so each key must stay numeric; for example, "12" becomes 12.
                    dtExpensesFlag.Rows.Add("0", "N/A")
                    dtExpensesFlag.Rows.Add("1", "Expenses GL")
                    dtExpensesFlag.Rows.Add("2", "Imputed Expenses")
                    dtExpensesFlag.Rows.Add("11", "Taxable Expenses")
                    dtExpensesFlag.Rows.Add("12", "Taxable Income")
                    dtExpensesFlag.Rows.Add("13", "Taxable Aggregate")

                    SetCMB(v_ObjCmb, dtExpensesFlag, String.Join("|", dtExpensesFlagCol), "Expenses Flag| Description", "10|100", 0, 1)

                Case "CMBTRIALBAL"
                    '--- Declaring Datatable and Column
                    Dim dtTrialBal As New Data.DataTable
                    Dim dtTrialBalCol() As String = {"TBType", "Description"}
                    dtTrialBal = QuickDTColumn(dtTrialBal, String.Join("|", dtTrialBalCol))

                    '--- Setting DataSource Dynamically
                    dtTrialBal.Rows.Add("BS ", "Balance Sheet Item")
                    ' The keys are three characters wide, with "BS " padded by a space;
                    ' CMBGLCode_EditValueChanged looks up the stored TBType against these keys to
                    ' find the display text.
                    dtTrialBal.Rows.Add("PLR", "Profit & Loss Realised Item")
                    dtTrialBal.Rows.Add("PLU", "Profit & Loss Unrealised Item")

                    '--- Bind the Datasource into Combo Objects
                    SetCMB(v_ObjCmb, dtTrialBal, String.Join("|", dtTrialBalCol), "Trial Balance Type|Description", "20|250", 0, 1)

                Case "CMBFRG"
                    dt = New DataTable
                    qArr = New String() {"qRptGrpID", "RptGrpDesc"}
                    dt = FendarenServices.UtilityService.GetLookUpData(String.Join("|", qArr), "aaAAAFinGroupingSdf", v_sKey, Nothing, Nothing, Nothing)
                    SetCMB(v_ObjCmb, dt, String.Join("|", qArr), "Financial Report ID| Description ", "100|150", 0, 1)


                Case "CMBFRG1"
                    dt = New DataTable
                    ' CMBFRG1 fetches a third column beside its ID and description, although only
                    ' two headers are given.
                    qArr = New String() {"qRptGrp1ID", "RptGrp1Desc", "RptGrp1OthDesc"}
                    dt = FendarenServices.UtilityService.GetLookUpData(String.Join("|", qArr), "aaAAAFinGrouping1Sdf", v_sKey, Nothing, Nothing, Nothing)
                    SetCMB(v_ObjCmb, dt, String.Join("|", qArr), "Financial Report ID| Description ", "100|150", 0, 1)

                Case "CMBFRG2"
                    dt = New DataTable
                    qArr = New String() {"qRptGrp2ID", "RptGrp2Desc"}
                    dt = FendarenServices.UtilityService.GetLookUpData(String.Join("|", qArr), "aaAAAFinGrouping2Sdf", v_sKey, Nothing, Nothing, Nothing)
                    SetCMB(v_ObjCmb, dt, String.Join("|", qArr), "Financial Report ID| Description ", "100|150", 0, 1)

            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

#Region "CmbGLCode_EditvalueChanged"
    ''' <summary>
    ''' Fills the whole form from the row of CMBGLCode's bound table at the selected ItemIndex. The
    ''' key fields are locked and the data fields unlocked, then each dependent combo is reloaded
    ''' with the row's value as its key, after which either its first row is selected or its text is
    ''' set from that key. For example, choosing code 41000 loads the category list filtered by "4"
    ''' and selects its first entry.
    ''' </summary>
    Private Sub CMBGLCode_EditValueChanged(sender As Object, e As EventArgs) Handles CMBGLCode.EditValueChanged
        ' DT is taken from whatever list CMBGLCode is showing at that moment, so the selected
        ' index must point into that same table.
        Dim DT As DataTable = sender.properties.datasource
        Dim CmbIndex As Integer
        Dim CmbText As String
        Dim TBType As String

        Try
            ' The body runs only when CheckNothing yields non-empty text for the combo, which
            ' skips the cleared or unselected case.
            If Len(CheckNothing(sender, "")) > 0 Then

                CmbIndex = CMBGLCode.ItemIndex
                CmbText = CMBGLCode.EditValue
                TBType = DT(CmbIndex)("TBType").ToString

                Dim arObj() As Object = {CMBGLCat, txtGLCode}
                Dim EnableObj() As Object = {CMBGLCode, CMBCashFlag, txtMapGL, txtGLCDes, rgrpValuationGL, CMBTrialBal, CMBFRG, CMBFRG1, CMBFRG2, CMBExpensesFlag, chkBlock}
                EnableCtl(arObj, False)
                EnableCtl(EnableObj, True)

                ' The category is the first character of the code, the same rule that ValidateGL
                ' enforces in Add mode.
                LoadCMB(CMBGLCat, CmbText.Substring(0, 1))

                txtGLCode.EditValue = DT(CmbIndex)("qGLCode")
                LoadCMB(CMBCashFlag, DT(CmbIndex)("CashFlag"))
                txtMapGL.EditValue = DT(CmbIndex)("MapGL")
                txtGLCDes.EditValue = DT(CmbIndex)("Description")
                ' ValuationGL and BlockFlag go through CBool and CInt, so a DBNull in either
                ' column raises an exception, which goes to the policy handler.
                rgrpValuationGL.EditValue = CBool(DT(CmbIndex)("ValuationGL"))
                LoadCMB(CMBTrialBal, DT(CmbIndex)("TBType"))
                LoadCMB(CMBFRG, DT(CmbIndex)("qRptGrpID"))
                LoadCMB(CMBFRG1, DT(CmbIndex)("qRptGrp1ID"))
                LoadCMB(CMBFRG2, DT(CmbIndex)("qRptGrp2ID"))
                LoadCMB(CMBExpensesFlag, DT(CmbIndex)("ExpFlag"))
                chkBlock.EditValue = CInt(DT(CmbIndex)("BlockFlag"))

                ' Filtered service combos hold the keyed row first, so ItemIndex = 0 selects it;
                ' the cash, trial balance and expenses combos instead get the display text for
                ' their key.
                CMBGLCat.ItemIndex = 0
                CMBCashFlag.Text = CMBCashFlag.Properties.GetDisplayValueByKeyValue(DT(CmbIndex)("CashFlag"))
                CMBTrialBal.Text = CMBTrialBal.Properties.GetDisplayValueByKeyValue(TBType)
                CMBFRG.ItemIndex = 0
                CMBFRG1.ItemIndex = 0
                CMBFRG2.ItemIndex = 0
                CMBExpensesFlag.Text = CMBExpensesFlag.Properties.GetDisplayValueByKeyValue(DT(CmbIndex)("ExpFlag").ToString)

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

#Region "All Button Events"
    ''' <summary>
    ''' New and Edit only set the mode, and EditPage then arranges the controls.
    ''' </summary>
    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        sMode = "Add"
        EditPage()
    End Sub
    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        sMode = "Edit"
        EditPage()
    End Sub

    ''' <summary>
    ''' Both modes send the same values, and Edit also needs a code chosen in CMBGLCode. The GL code
    ''' always comes from txtGLCode, which the Edit path fills from the chosen row. The cash and
    ''' expenses values and the block flag are passed through CShort, so they must be numeric.
    ''' </summary>
    Private Sub BtnSave_click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim GLcodevalue As String = txtGLCode.EditValue
        If sMode = "Edit" Then
            ' Because this is And rather than AndAlso, validation runs even when no code is
            ' chosen.
            If (dvpSave.Validate = True) And Not IsNothing(CMBGLCode.EditValue) Then
                Save(GLcodevalue, CStr(txtMapGL.EditValue), CStr(txtGLCDes.EditValue), CBool(rgrpValuationGL.EditValue), CheckNothing(CMBTrialBal, ""), CheckNothing(CMBFRG, ""), CheckNothing(CMBFRG1, ""), CheckNothing(CMBFRG2, ""), CShort(CheckNothing(CMBCashFlag, "")), CShort(chkBlock.EditValue), CShort(CheckNothing(CMBExpensesFlag, "")))
            End If
        ElseIf sMode = "Add" Then
            If dvpSave.Validate = True Then
                Save(GLcodevalue, CStr(txtMapGL.EditValue), CStr(txtGLCDes.EditValue), CBool(rgrpValuationGL.EditValue), CheckNothing(CMBTrialBal, ""), CheckNothing(CMBFRG, ""), CheckNothing(CMBFRG1, ""), CheckNothing(CMBFRG2, ""), CShort(CheckNothing(CMBCashFlag, "")), CShort(chkBlock.EditValue), CShort(CheckNothing(CMBExpensesFlag, "")))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Cancel clears the validation error icons and returns to the locked default state, discarding
    ''' unsaved entries.
    ''' </summary>
    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        'RemoveErrorIcon
        Dim _currentErrorControls As ICollection = dvpSave.GetInvalidControls()
        ' The invalid controls are first copied into an ArrayList, so the loop walks a fixed
        ' snapshot while the errors are removed.
        Dim arr As New ArrayList(_currentErrorControls)
        For Each baseedit As Object In arr
            dvpSave.RemoveControlError(baseedit)
        Next
        PageDefault()

    End Sub
#End Region

    ''' <summary>
    ''' Choosing a category unlocks the data fields, and the GL code box becomes editable only in
    ''' Add mode. This handler also runs when CMBGLCode_EditValueChanged selects the category, and
    ''' there sMode is Edit, so the code stays locked.
    ''' </summary>
    Private Sub CmbGLCat_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles CMBGLCat.EditValueChanged
        Dim arObj() As Object = {CMBCashFlag, txtMapGL, txtGLCDes, rgrpValuationGL, CMBTrialBal, CMBFRG, CMBFRG1, CMBFRG2, CMBExpensesFlag, chkBlock}
        If sMode = "Add" Then
            txtGLCode.Enabled = True
        Else
            txtGLCode.Enabled = False
        End If
        EnableCtl(arObj, True)
    End Sub
    Private Sub TxtGLCode_validating(sender As Object, e As EventArgs) Handles txtGLCode.Validating
        ' Runs when the code box loses focus with text in it, checking the code against the
        ' category and the existing records.
        If txtGLCode.Text <> "" Then
            ValidateGL(txtGLCode.Text.ToString())
        End If
    End Sub

#Region "Save Function "
    ''' <summary>
    ''' Asks for confirmation, then sends all fields to UpDateGLChart. True reports success and
    ''' resets the page, while False shows a failure message and keeps the entries so they can be
    ''' corrected. Answering No does nothing.
    ''' </summary>
    Private Sub Save(ByVal v_sqGLCode As String, ByVal v_sMapGL As String, ByVal v_sDescription As String, ByVal v_sValGL As Boolean, ByVal v_sTBType As String, ByVal v_sqRptGrpID As String, ByVal v_sqRptGrp1ID As String, ByVal v_sqRptGrp2ID As String, ByVal v_CashFlag As Short, ByVal v_BlockFlag As Short, ByVal v_ExpFlag As Short)
        Try

            If MessageBox.Show(MYLanguage.Str_ConfirmSave, MYLanguage.Str_Confirmation, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                If FendarenServices.SDFAccoutingService.UpDateGLChart(v_sqGLCode, v_sMapGL, v_sDescription, v_sValGL, v_sTBType, v_sqRptGrpID, v_sqRptGrp1ID, v_sqRptGrp2ID, v_CashFlag, v_BlockFlag, v_ExpFlag) = True Then
                    MessageBox.Show(MYLanguage.Str_Done, MYLanguage.Str_Successful, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    PageDefault()
                Else
                    MessageBox.Show(MYLanguage.Hdr_Failed, MYLanguage.Str_Unsuccessful, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
#End Region

    ''' <summary>
    ''' Returns a count rather than a Boolean: the number of characters that do not parse as a
    ''' digit, or 0 for an empty string. For example, "41A0B" gives 2 and "41000" gives 0, so
    ''' callers test for &gt; 0. Inside this class it hides VB's own IsNumeric.
    ''' </summary>
    Private Shared Function IsNumeric(value As String) As Integer
        Dim nr As Integer
        Dim nonNumericCount As Integer = 0
        If Not value = String.Empty Then
            For Each v As Char In value
                If Not Integer.TryParse(v, nr) Then
                    nonNumericCount += 1
                End If
            Next
        End If
        Return nonNumericCount
    End Function

#Region "Validate GL Code"
    ''' <summary>
    ''' Runs the checks in order and stops at the first failure, clearing the code box and returning
    ''' focus to it. The first character must equal the chosen category, and the first five
    ''' characters must all be digits. A code already in the chart offers a switch to editing that
    ''' record, and a code whose first three characters have entries in the map library is rejected.
    ''' Both service calls run before any check.
    ''' </summary>
    Private Sub ValidateGL(v_GLCode As String)
        Dim dt As RS_SDFAccounting.dsSDFAccounting.BoAAAGLChartSdfDataTable = FendarenServices.SDFAccoutingService.GetGLChart()
        Dim dtGLCode As RS_SDFAccounting.dsSDFAccounting.BoAAAGLMapLibrarySdfDataTable = FendarenServices.SDFAccoutingService.GetGLMapLibCode(Strings.Left(v_GLCode, 3))
        Dim GLCatCase As String = CMBGLCat.EditValue
        Dim intValue As Integer
        Try
            If Not IsNothing(txtGLCode.EditValue) Then
                ' For example, with category "4", code "51000" fails here, while "41000" goes on
                ' to the digit test. That test covers only Left(code, 5), so "4100A" is refused
                ' but characters after the fifth are never checked.
                If txtGLCode.EditValue.substring(0, 1) <> GLCatCase Then
                    MessageBox.Show(MYLanguage.Str_GLCodeErr, MYLanguage.Str_InputError, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    txtGLCode.EditValue = Nothing
                    txtGLCode.Focus()
                    Exit Sub

                ElseIf IsNumeric(Strings.Left((txtGLCode.EditValue).ToString(), 5)) > 0 Then
                    MessageBox.Show(MYLanguage.Str_InvalidGLCodeEntered, MYLanguage.Str_InputError, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    txtGLCode.EditValue = Nothing
                    txtGLCode.Focus()
                    Exit Sub
                End If
                ' Scans the full chart for an exact match with the typed code.
                For intValue = 0 To dt.Rows.Count - 1

                    If dt.Rows(intValue)("qGLCode") = v_GLCode Then

                        ' Accepting switches to Edit mode, loads CMBGLCode filtered by the code
                        ' and selects its first row, so CMBGLCode_EditValueChanged can fill the
                        ' form with the existing record; declining clears the code box.
                        If MessageBox.Show(MYLanguage.Str_GLCodeEditorCancel, MYLanguage.Str_Confirmation, MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = DialogResult.OK Then
                            sMode = "Edit"
                            EditPage()
                            LoadCMB(CMBGLCode, v_GLCode)
                            CMBGLCode.ItemIndex = 0
                        Else
                            txtGLCode.EditValue = Nothing
                            txtGLCode.Focus()
                            Exit Sub

                        End If
                        Exit Sub
                    End If
                Next

                ' Rows.Count is used as a Boolean, so any nonzero count rejects the code; this
                ' check is reached only for codes not already in the chart.
                If dtGLCode.Rows.Count Then
                    MessageBox.Show(MYLanguage.Str_GLCodeBelongto, MYLanguage.Str_InputError, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    txtGLCode.EditValue = Nothing
                    txtGLCode.Focus()
                    Exit Sub
                End If

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

End Class
