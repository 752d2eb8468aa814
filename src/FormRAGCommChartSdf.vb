' Maintains commission chart rows that pair an agent commission category, effective date and
' commission asset class with per-rank rates and calculation bases, in one of two modes chosen on
' load. In new mode the user picks the header fields, the matching stored rows load into the grid
' table DTCC, rank rows are added or re-edited through the entry fields, and Save sends DTCC to
' the service. In edit mode, entered by calling setCode with a non-empty category before the form
' is shown, one stored record is fetched by its keys and only its rate and calculation basis can
' change. Combo lists are fetched on demand whenever a dropdown opens or text is typed.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenControls
Imports FendarenMultilingual
Imports FendarenServiceRef

Public Class FormRAGCommChartSdf

#Region "Properties and Variables"
    Private m_AgentCommCat As String = ""
    Private m_Rank As String = ""
    Private m_EffectiveDate As Date = Nothing
    Private m_ProductType As String = ""

    ''' <summary>
    ''' Table bound to the grid in new mode; it is replaced whenever the header fields reload, and
    ''' it is the table sent to the service on a new-mode save.
    ''' </summary>
    Private DTCC As New RS_SDFCP.DsProAgyBo._AgentCommChartSdfDataTable
    ''' <summary>
    ''' Controls whose validation errors RemoveControlError clears; it must be filled before
    ''' Initialise runs.
    ''' </summary>
    Private objValidate() As Object
    Private sFields As String
    Private tempFields As String
    ''' <summary>
    ''' Business date read once when the form is created and used as the default effective date.
    ''' </summary>
    Private dtBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' Set in Load: True when no category came through setCode, False for editing an existing
    ''' record.
    ''' </summary>
    Private bNew As Boolean = True
    Private sAgencyCode As String = ""
#End Region

#Region "Set Param"
    ''' <summary>
    ''' Supplies the keys of the record to edit; it only takes effect if called before Load, and an
    ''' empty category leaves the form in new mode.
    ''' </summary>
    Public Sub setCode(ByVal v_sAgentCommCat As String, ByVal v_sRank As String, ByVal v_dtEffectiveDate As Date, ByVal v_sProductType As String)
        m_AgentCommCat = v_sAgentCommCat
        m_Rank = v_sRank
        m_EffectiveDate = v_dtEffectiveDate
        m_ProductType = v_sProductType
    End Sub
#End Region

    Public Sub New()
        InitializeComponent()
        Me.CenterToScreen()

        ' Built before Initialise because Initialise ends with RemoveControlError, which loops
        ' over this array.
        objValidate = New Object() {Me.cmbAgentComCat, Me.cmbRank, Me.cmbCalcBasis, Me.CalcOvrRate}
        ApplyUIText()
        Initialise()

        ' All four combos share the same two handlers, which tell the controls apart by name.
        AddHandler cmbAgentComCat.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbAgentComCat.ProcessNewValue, AddressOf comboControl_ProcessNewValue

        AddHandler cmbRank.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbRank.ProcessNewValue, AddressOf comboControl_ProcessNewValue

        AddHandler cmbCalcBasis.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbCalcBasis.ProcessNewValue, AddressOf comboControl_ProcessNewValue

        AddHandler cmbCommAssetClass.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbCommAssetClass.ProcessNewValue, AddressOf comboControl_ProcessNewValue

    End Sub

#Region "initilise data"
    ''' <summary>
    ''' Resets the form to a fresh new entry: it re-enables the header fields that Add and
    ''' double-click lock, and it detaches the grid.
    ''' </summary>
    Private Sub Initialise()

        ' Changing the date raises the shared EditValueChanged handler, which may reload the grid
        ' while the combos still hold old values; detaching the grid at the end undoes any such
        ' reload.
        dtpEffectiveDate.EditValue = dtBizDate
        Me.cmbAgentComCat.SetMyValue("")
        Me.cmbRank.SetMyValue("")
        Me.cmbCalcBasis.SetMyValue("")
        Me.cmbCommAssetClass.SetMyValue("")
        ' Assigning the number 0 to Text shows it as the string "0".
        CalcOvrRate.Text = 0
        cmbAgentComCat.Enabled = True
        dtpEffectiveDate.Enabled = True
        cmbCommAssetClass.Enabled = True
        gcCommChart.DataSource = Nothing
        RemoveControlError()
    End Sub
    ''' <summary>
    ''' Clears only the per-rank fields and keeps category, date and asset class, so several ranks
    ''' can be entered under one header.
    ''' </summary>
    Private Sub Initialise2()

        Me.cmbRank.SetMyValue("")
        Me.cmbCalcBasis.SetMyValue("")
        CalcOvrRate.Text = 0
        RemoveControlError()
    End Sub
#End Region

#Region "Apply MultiLingual"
    Private Sub ApplyUIText()
        Dim Txt As Class_EN_US = MYLanguage
        Me.Text = Txt.Hdr_AgentCommChartSDF
        grpEntry.Text = Txt.Hdr_Entry
        grpComChartDetails.Text = Txt.Hdr_AgentCommChartSDFDetails

        lblAgentComCat.Text = Txt.Lbl_AgentComCat
        lblRank.Text = Txt.Lbl_Rank
        ' These labels, captions and tips are fixed English text, not looked up from the language
        ' class.
        lblCommAssetClass.Text = "Comm. Asset Class:"
        lblOvrRate.Text = "Commission Rate:"
        lblCalcBasis.Text = Txt.Lbl_CalcBasis
        lblEffectiveDate.Text = Txt.lbl_EffectiveDate

        gccRank.Caption = Txt.Col_Rank
        gccOvrCalcBasis.Caption = Txt.Col_CalcBasis
        gccOvrRate.Caption = "Commission Rate"
        gccProductType.Caption = Txt.Col_ProductType

        btnAdd.Text = Txt.Btn_Add
        btnClear.Text = Txt.Btn_Clear
        btnSave.Text = Txt.Btn_Save

        cmbAgentComCat.SuperTip = ModClientUtility.GetSuperTips(Txt.Stt_AgentComCat, Txt.Stc_AgentComCat)
        cmbRank.SuperTip = ModClientUtility.GetSuperTips(Txt.Stt_AGRank, Txt.Stc_AGRank)
        cmbCommAssetClass.SuperTip = ModClientUtility.GetSuperTips("Comm. Asset Class", "Please select Commission Asset Class")
        CalcOvrRate.SuperTip = ModClientUtility.GetSuperTips(Txt.Col_OvrRate, Txt.Stc_OvrRate)
        cmbCalcBasis.SuperTip = ModClientUtility.GetSuperTips(Txt.Col_CalcBasis, Txt.Stc_CalcBasis)
        btnAdd.SuperTip = ModClientUtility.GetSuperTips(Txt.Stt_Add, Txt.Stc_AddDetails2Grid)
        btnSave.SuperTip = ModClientUtility.GetSuperTips(Txt.Stt_Save, Txt.Stc_Save)
        btnClear.SuperTip = ModClientUtility.GetSuperTips(Txt.Stt_Clear, Txt.Stc_Clear)
        dtpEffectiveDate.SuperTip = ModClientUtility.GetSuperTips(Txt.Col_EffectiveDate, Txt.Stc_EffectiveDate)
        Txt = Nothing
    End Sub
#End Region

#Region "Combo Control"
    ''' <summary>
    ''' Drop down and Redo Button function
    ''' List of combobox will load on this event
    ''' </summary>
    Private Sub comboControl_ButtonPressed(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)
        Try
            ' The list is fetched again each time the dropdown button is pressed, so it reflects
            ' current data before the popup opens.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then

                LoadCMB(sender)
                sender.ShowPopup()

            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Redo Then
                ' Late-bound access to name; upper-casing makes the match independent of how the
                ' control name is cased.
                Select Case UCase(sender.name)
                    Case "CMBAGENTCOMCAT"
                        Dim Frm As New FormRAGAgentCommCatSDF
                        Frm.ShowDialog()
                    Case "CMBCOMMASSETCLASS"

                End Select
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Combo validation
    ''' </summary>
    Private Sub comboControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Only typed, non-empty text triggers a reload, with the text passed on as the lookup
            ' key to narrow the list.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Setting every combo value
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, _
                        Optional ByVal v_sKey As String = Nothing, _
                        Optional ByVal v_sCriteria As String = Nothing)

        Try
            Dim sCmbName As String
            Dim dtAgentRank As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
            sCmbName = v_ObjCmb.name
            ' When the control itself has no name, the name on its properties object is used for
            ' the match.
            If Len(sCmbName) = 0 Then
                sCmbName = v_ObjCmb.properties.name
            End If

            Select Case UCase(sCmbName)
                Case "CMBAGENTCOMCAT"
                    ModClientUtility.QuickCMBLoad("AGENTCOMMCAT", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBRANK"
                    ' Rank choices are filtered by the selected category; appending "" turns a
                    ' Nothing value into an empty string, and quotes are doubled so a category
                    ' such as A'B becomes 'A''B' in the filter.
                    ModClientUtility.QuickCMBLoad("AGENTRANKSDF", v_ObjCmb, v_sKey, "qAgentComCategory = '" & Replace(cmbAgentComCat.EditValue & "", "'", "''") & "'", Nothing, Nothing, Nothing, 0, 0)
                Case "CMBCALCBASIS"
                    ModClientUtility.QuickCMBLoad("AGENTCOMMCALCBASIS", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBCOMMASSETCLASS"
                    ' The field list, headers and widths are pipe-separated and pair by position,
                    ' so code gets width 100 and description 250.
                    dtAgentRank = FendarenServices.UtilityService.GetLookUpData("qCommAssetClass|CommAssetClassDesc", "_AgentCommAssetClassSdf", v_sKey, "", Nothing, Nothing)
                    ModClientUtility.SetCMB(v_ObjCmb, dtAgentRank, "qCommAssetClass|CommAssetClassDesc", "Commission Asset Class|Description", "100|250", 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
#End Region

#Region "Details"
    ''' <summary>
    ''' Runs only when both category and asset class are set, and replaces DTCC with the stored rows
    ''' for category, date and asset class, discarding rows added to the old table but not yet
    ''' saved.
    ''' </summary>
    Private Sub LoadDetailsByAgentComCat()
        If cmbAgentComCat.EditValue <> "" _
            And cmbCommAssetClass.EditValue <> "" Then
            gcCommChart.DataSource = Nothing
            DTCC = FendarenServices.SDFCPService.GetCommChartByAgentComCatNProduct(cmbAgentComCat.EditValue, dtpEffectiveDate.EditValue, cmbCommAssetClass.EditValue)
            gcCommChart.DataSource = DTCC
            gvCommChart.BestFitColumns()
            cmbRank.Focus()
        End If

    End Sub
#End Region

#Region "Remove Validation"
    ''' <summary>
    ''' The date and asset class controls are not in objValidate, so their errors are not cleared
    ''' here.
    ''' </summary>
    Private Sub RemoveControlError()
        For Each v_Ctl As Object In objValidate
            dvpComChart.RemoveControlError(v_Ctl)
        Next
    End Sub
#End Region

#Region "Grid KeyUp Event"

    Private Sub gvFee_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gvCommChart.KeyUp
        Try
            ' Delete removes the selected rows through the grid view from its bound table, DTCC,
            ' which is what a new-mode save sends.
            Select Case e.KeyCode
                Case Keys.Delete
                    gvCommChart.DeleteSelectedRows()
            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region

#Region "Add Button"
    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            If dvpComChart.Validate = True Then
                Dim dtOri As New RS_SDFCP.DsProAgyBo._AgentCommChartSdfDataTable
                ' Looks up whether a stored record already has this category, date, rank and asset
                ' class, to decide the row state below.
                dtOri = FendarenServices.SDFCPService.GetCommChartByPrimaryKey(cmbAgentComCat.EditValue, dtpEffectiveDate.EditValue, cmbRank.EditValue, cmbCommAssetClass.EditValue)

                Dim DRNew As RS_SDFCP.DsProAgyBo._AgentCommChartSdfRow
                DRNew = DTCC.New_AgentCommChartSdfRow

                DRNew.EffectiveDate = CDate(dtpEffectiveDate.EditValue)
                DRNew.qAgentComCategory = cmbAgentComCat.EditValue
                DRNew.Rank = cmbRank.EditValue
                DRNew.qCommAssetClass = cmbCommAssetClass.EditValue
                DRNew.OvrRate = CalcOvrRate.EditValue
                DRNew.CalcBasis = cmbCalcBasis.EditValue
                DRNew.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                DRNew.KeyInBy = SecurityManager.CurrentUser.U_ID
                DTCC.Add_AgentCommChartSdfRow(DRNew)
                ' AcceptChanges marks the row Unchanged first, because ADO.NET SetModified and
                ' SetAdded work only on an Unchanged row.
                DRNew.AcceptChanges()

                ' Exactly one stored match marks the row Modified so saving updates it; zero
                ' matches mark it Added for an insert.
                If dtOri.Rows.Count = 1 Then
                    DRNew.SetModified()
                Else
                    DRNew.SetAdded()
                End If

                ' After the first add, the header fields are locked so every row in DTCC shares
                ' the same category, date and asset class.
                Initialise2()
                dtpEffectiveDate.Enabled = False
                cmbCommAssetClass.Enabled = False
                cmbAgentComCat.Enabled = False

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region

#Region "Grid Double Click"
    Private Sub gvCommChart_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gvCommChart.DoubleClick
        Try
            ' The underlying data row is read through the focused row handle, so neither sorting
            ' the grid nor deleted rows change which entry of DTCC is taken.
            Dim drFocused As RS_SDFCP.DsProAgyBo._AgentCommChartSdfRow = TryCast(gvCommChart.GetDataRow(gvCommChart.FocusedRowHandle), RS_SDFCP.DsProAgyBo._AgentCommChartSdfRow)

            ' GetDataRow gives Nothing when no data row is focused, such as an empty grid, and
            ' then nothing happens.
            If drFocused IsNot Nothing Then

                cmbRank.SetMyValue(drFocused.Rank)
                cmbCommAssetClass.SetMyValue(drFocused.qCommAssetClass)
                CalcOvrRate.EditValue = drFocused.OvrRate
                cmbCalcBasis.SetMyValue(drFocused.CalcBasis)

                ' The row leaves DTCC while its values sit in the entry fields; it comes back only
                ' when Add is pressed, so editing is a remove and re-add.
                DTCC.Remove_AgentCommChartSdfRow(drFocused)

                cmbAgentComCat.Enabled = False
                dtpEffectiveDate.Enabled = False
                cmbCommAssetClass.Enabled = False
                RemoveControlError()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Clear returns the form to its initial new-entry state, dropping any rows not yet saved.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Try
            Me.Initialise()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves category, date and asset class; it acts only in new mode and only once
    ''' both combos have values.
    ''' </summary>
    Private Sub cmbAgentComCat_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles cmbAgentComCat.EditValueChanged, dtpEffectiveDate.EditValueChanged, cmbCommAssetClass.EditValueChanged
        Try
            If cmbAgentComCat.EditValue <> "" And bNew And cmbCommAssetClass.EditValue <> "" Then
                ' Per-rank fields are cleared before the grid reloads, so entry values typed for
                ' the previous header are not carried over.
                Initialise2()
                sAgencyCode = FendarenServices.UtilityService.GetDesc("qAgencyCode", "_AgentComCategorySdf", "qAgentComCategory", cmbAgentComCat.EditValue, "")

                LoadDetailsByAgentComCat()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
#End Region

#Region "Save"
    ''' <summary>
    ''' Saving asks for confirmation; a No answer leaves the form open and unchanged.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        Try
            If MessageBox.Show("Confirm Save?", MYLanguage.Str_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                If bNew = True Then
                    ' New mode sends the whole of DTCC, so the row states set in Add and any grid
                    ' deletions decide what the service does.
                    FendarenServices.SDFCPService.UpdateAgentCommChart(DTCC)
                    MessageBox.Show(MYLanguage.Str_RecordsSaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    Dim dtRank As New RS_SDFCP.DsProAgyBo._AgentCommChartSdfDataTable
                    If dvpComChart.Validate = True Then
                        ' Edit mode fetches the record again by the keys from setCode, with
                        ' m_ProductType as the fourth key, and overwrites only calculation basis,
                        ' rate and the audit fields.
                        dtRank = FendarenServices.SDFCPService.GetCommChartByPrimaryKey(m_AgentCommCat, m_EffectiveDate, m_Rank, m_ProductType)
                        For Each drTemp As RS_SDFCP.DsProAgyBo._AgentCommChartSdfRow In dtRank
                            drTemp.CalcBasis = cmbCalcBasis.EditValue
                            drTemp.OvrRate = CalcOvrRate.EditValue
                            drTemp.KeyInBy = SecurityManager.CurrentUser.U_ID
                            drTemp.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                        Next

                        FendarenServices.SDFCPService.UpdateAgentCommChart(dtRank)
                        MessageBox.Show(MYLanguage.Str_RecordsSaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        ' Failed validation leaves the form open so the user can correct the
                        ' fields.
                        Exit Sub
                    End If
                End If
                ' Reached after a save in either mode.
                Me.Close()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    ''' <summary>
    ''' Chooses the mode from the category given to setCode; edit mode locks the key fields, hides
    ''' the grid and the Add and Clear buttons, and fills the controls from the stored record.
    ''' </summary>
    Private Sub FormRAGCommChartSdf_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If m_AgentCommCat = "" Then
                bNew = True
            Else
                bNew = False
                cmbAgentComCat.Enabled = False
                cmbRank.Enabled = False
                dtpEffectiveDate.Enabled = False
                cmbCommAssetClass.Enabled = False
                grpComChartDetails.Visible = False
                btnClear.Visible = False
                btnAdd.Visible = False

                Dim dtRank As New RS_SDFCP.DsProAgyBo._AgentCommChartSdfDataTable
                dtRank = FendarenServices.SDFCPService.GetCommChartByPrimaryKey(m_AgentCommCat, m_EffectiveDate, m_Rank, m_ProductType)
                ' If several rows come back, the last row's values stay in the controls; if none
                ' come back, the controls keep their defaults.
                For Each drTemp As RS_SDFCP.DsProAgyBo._AgentCommChartSdfRow In dtRank
                    dtpEffectiveDate.EditValue = drTemp.EffectiveDate
                    cmbAgentComCat.SetMyValue(drTemp.qAgentComCategory)
                    cmbRank.SetMyValue(drTemp.Rank)
                    cmbCommAssetClass.SetMyValue(drTemp.qCommAssetClass)
                    CalcOvrRate.EditValue = drTemp.OvrRate
                    cmbCalcBasis.SetMyValue(drTemp.CalcBasis)
                Next
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

#End Region

End Class
