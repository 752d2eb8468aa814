' Maintains a list that pairs report names with the database objects they depend on, through the
' report service's ReportTrack call using the actions EDIT, DELETE and READ. Two lookup editors
' hold the pair. Choosing a value runs a READ and binds the resulting table to the grid, and
' double-clicking a grid row copies its pair back into the editors. Lookup lists are filled only
' on demand, through LoadCMB, when an editor's combo button is pressed or new text is typed.
' Errors in the handlers go to the "PresentationPolicy" exception policy, and are rethrown only
' when that policy asks for it.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports FendarenControls
Imports FendarenServiceRef
Public Class FormRRRptDependencyCheck
    ''' <summary>
    ''' Plain state holder whose defaults are an empty value, index 0, enabled, and a minimum size
    ''' of 1.
    ''' </summary>
    Private Class MyObj
        Private sMyValue As String = ""
        Private iSelectedIndex As Integer = 0
        Private bEnabled As Boolean = True
        Private iMinSize As Integer = 1

        Public Property EditValue() As String
            Get
                Return sMyValue
            End Get
            Set(ByVal value As String)
                sMyValue = value
            End Set
        End Property
        Public Property SelectedIndex() As Integer
            Get
                Return iSelectedIndex
            End Get
            Set(ByVal value As Integer)
                iSelectedIndex = value
            End Set
        End Property
        Public Property Enabled() As Boolean
            Get
                Return bEnabled
            End Get
            Set(ByVal value As Boolean)
                bEnabled = value
            End Set
        End Property
        Public Property MinimumSize() As Integer
            Get
                Return iMinSize
            End Get
            Set(ByVal value As Integer)
                iMinSize = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Clear only resets the form. Save and Delete first send a one-row table holding the current
    ''' report and procedure pair, then reread the report's rows to refresh the grid.
    ''' </summary>
    Private Sub btn_Click(sender As Object, e As EventArgs) Handles btnSave.Click, btnClear.Click, btnDelete.Click
        Try
            If sender Is btnClear Then
                Init()
                Exit Sub
            End If
            Dim dt As DataTable = New RS_RadarReport.dsSDFGeneral.aaAAARptDataDependencyListDataTable()
            ' A Nothing editor value becomes "", so the row sent to the service never holds a null
            ' name.
            Dim qRptName As String = CStr(IIf(IsNothing(cmbRpt.EditValue), "", cmbRpt.EditValue))
            Dim sp_Name As String = CStr(IIf(IsNothing(cmbSP.EditValue), "", cmbSP.EditValue))

            CType(dt, RS_RadarReport.dsSDFGeneral.aaAAARptDataDependencyListDataTable).AddaaAAARptDataDependencyListRow(qRptName, sp_Name)

            If sender Is btnSave Then
                ' Save and delete complete before the READ below and the success message.
                FendarenServices.RadarReportService.ReportTrack("EDIT", dt)
            ElseIf sender Is btnDelete Then
                FendarenServices.RadarReportService.ReportTrack("DELETE", dt)
            End If

            ' A fresh table is needed so the READ carries only the report name with an empty
            ' procedure name, not the pair just saved. With no report selected, the grid is bound
            ' to this empty table.
            dt = New FendarenServiceRef.RS_RadarReport.dsSDFGeneral.aaAAARptDataDependencyListDataTable()
            If cmbRpt.EditValue <> "" Then
                CType(dt, RS_RadarReport.dsSDFGeneral.aaAAARptDataDependencyListDataTable).AddaaAAARptDataDependencyListRow(qRptName, "")
                FendarenServices.RadarReportService.ReportTrack("READ", dt)
            End If
            ' Clearing the procedure editor can fire cmb_EditValueChanged, but that handler exits
            ' on an empty value, so no second READ runs.
            cmbSP.SetMyValue(Nothing)
            grd.DataSource = dt
            grd.Refresh()
            MessageBox.Show(MYLanguage.Str_Done, MYLanguage.Str_Successful, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Both editors share this handler. When the sender's value is empty or Nothing (Len gives 0),
    ''' nothing is read; otherwise a READ is sent with both current values, using "" for an unset
    ''' one.
    ''' </summary>
    Private Sub cmb_EditValueChanged(sender As Object, e As EventArgs) Handles cmbRpt.EditValueChanged, cmbSP.EditValueChanged
        Try
            If Len(sender.editValue) <= 0 Then
                Exit Sub
            End If
            Dim dt As DataTable = New RS_RadarReport.dsSDFGeneral.aaAAARptDataDependencyListDataTable()
            Dim qRptName As String = CStr(IIf(IsNothing(cmbRpt.EditValue), "", cmbRpt.EditValue))
            Dim sp_Name As String = CStr(IIf(IsNothing(cmbSP.EditValue), "", cmbSP.EditValue))
            CType(dt, RS_RadarReport.dsSDFGeneral.aaAAARptDataDependencyListDataTable).AddaaAAARptDataDependencyListRow(qRptName, sp_Name)
            FendarenServices.RadarReportService.ReportTrack("READ", dt)
            grd.DataSource = dt
            grd.Refresh()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Copies the focused row's pair into the editors so it can be edited or deleted. The guard
    ''' covers a focused handle that has no data row behind it.
    ''' </summary>
    Private Sub grd_DoubleClick(sender As Object, e As EventArgs) Handles grd.DoubleClick
        Dim pos As Integer = Me.grdV.FocusedRowHandle
        Dim row As DataRow = Me.grdV.GetDataRow(pos)
        If row Is Nothing Then Exit Sub
        Dim qRptName = row("qRptName").ToString
        Dim sp_Name = row("sp_Name").ToString

        ' The procedure is set before the report, so any READ raised by the report change already
        ' sees the new procedure name.
        cmbSP.SetMyValue(sp_Name)
        cmbRpt.SetMyValue(qRptName)
    End Sub

    ''' <summary>
    ''' Used both by the constructor and by the Clear button to empty the editors and unbind the
    ''' grid.
    ''' </summary>
    Sub Init()
        Try
            cmbRpt.SetMyValue(Nothing)
            cmbSP.SetMyValue(Nothing)
            grd.DataSource = Nothing
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()

        ' Both editors share the same ButtonPressed and ProcessNewValue handlers, and LoadCMB
        ' tells them apart by control name.
        Dim arrControls() As FendarenLookUpEdit = {cmbRpt, cmbSP}
        If (Not IsNothing(arrControls) AndAlso arrControls.Length > 0) Then
            For Each obj As FendarenLookUpEdit In arrControls
                AddHandler obj.ButtonPressed, AddressOf comboControl_ButtonPressed
                AddHandler obj.ProcessNewValue, AddressOf comboControl_ProcessNewValue
            Next
        End If
        ' Runs after the handlers are attached, so the form opens empty.
        Init()
    End Sub
    ''' <summary>
    ''' All visible text comes from MYLanguage, so the form follows the active language resources.
    ''' </summary>
    Private Sub ApplyUIText()
        ' Labels
        LabelControl1.Text = MYLanguage.Lbl_ReportName
        LabelControl2.Text = MYLanguage.Lbl_ProcedureName

        ' Grid column captions
        GridColumn1.Caption = MYLanguage.Col_ReportName
        GridColumn2.Caption = MYLanguage.Col_TableSpView

        ' Buttons
        btnClear.Text = MYLanguage.Btn_Clear
        btnSave.Text = MYLanguage.Btn_Save
        btnDelete.Text = MYLanguage.Btn_Delete

        ' Form
        Me.Text = MYLanguage.Hdr_ReportDataDependencyTrack

        ' SuperTips
        btnClear.SuperTip = GetSuperTips(MYLanguage.Stt_Clear, MYLanguage.Stc_ClearAllFields)
        btnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        btnDelete.SuperTip = GetSuperTips(MYLanguage.Stt_Delete, MYLanguage.Stc_Delete)
    End Sub
    ''' <summary>
    ''' Keeps the first row for each distinct value in colName and removes the later ones, changing
    ''' and returning the same table. For example, rows R1/P1, R1/P2, R2/P3 keyed on qRptName leave
    ''' R1/P1 and R2/P3. Removal waits for the second loop because removing rows while enumerating
    ''' Rows would break the For Each.
    ''' </summary>
    Function RemoveDuplicateRows(ByVal dTable As DataTable, ByVal colName As String) As DataTable
        Dim hTable As New Hashtable()
        Dim duplicateList As New ArrayList()
        Dim drow As DataRow
        For Each drow In dTable.Rows
            If hTable.Contains(drow(colName)) Then
                duplicateList.Add(drow)
            Else
                hTable.Add(drow(colName), String.Empty)
            End If
        Next
        For Each dupRow As DataRow In duplicateList
            dTable.Rows.Remove(dupRow)
        Next
        Return dTable
    End Function
    ''' <summary>
    ''' Late-bound: the editor is identified by its Name, or by its properties' name when that is
    ''' empty, and the match ignores case. An unknown name loads nothing.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing, Optional ov_sCriteria As String = Nothing)
        Dim sName As String
        ' This empty table is replaced by the lookup result in either branch.
        Dim dt As DataTable = New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable()
        Dim sField As String

        sName = v_ObjCmb.name
        If Len(sName) = 0 Then sName = v_ObjCmb.properties.name
        Select Case UCase(sName)
            Case "CMBRPT"
                sField = "qRptName|sp_Name"
                dt = FendarenServices.UtilityService.GetLookUpData(sField, "aaAAARptDataDependencyList", v_sKey, ov_sCriteria, Nothing, Nothing)
                ' The dependency list has one row per report and object pair, so duplicates are
                ' removed to show each report only once.
                dt = RemoveDuplicateRows(dt, "qRptName")
                If dt.Rows.Count = 0 Then
                    ' Choosing Yes keeps the typed text as a new report name and skips binding. No
                    ' or Cancel binds the empty list.
                    Dim result As DialogResult = MessageBox.Show(MYLanguage.Str_CreateNew, MYLanguage.Str_RecordNotFound, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                    If (result = DialogResult.Yes) Then
                        cmbRpt.SetMyValue(cmbRpt.Text)
                        Exit Sub
                    End If
                End If
                ModClientUtility.SetCMB(v_ObjCmb, dt, "qRptName", "Report Name", "0", 0, 0)
            Case "CMBSP"
                ' Lists SQL Server objects of type user table, procedure, view, scalar function or
                ' inline table function, which are the kinds a report can depend on.
                dt = FendarenServices.UtilityService.GetLookUpData("Name|Type", "Sys.Objects", v_sKey, "Type In ('U','P','V','FN','IF')", "Name", "Name,Type")
                ModClientUtility.SetCMB(v_ObjCmb, dt, "Name|Type", "Proc|Type", "0|0", 0, 0)
            Case Else
                Exit Sub
        End Select
    End Sub
    ''' <summary>
    ''' Matches the AsyncCompletedEventHandler signature and only reports success.
    ''' </summary>
    Public Sub AsyncCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        Try
            MessageBox.Show(MYLanguage.Str_Done, MYLanguage.Str_Successful, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The combo button reloads the list just before opening the popup. The glyph button opens a
    ''' new, non-modal FormStockWizard on every press.
    ''' </summary>
    Private Sub comboControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs)
        Try
            Select Case e.Button.Kind
                Case DevExpress.XtraEditors.Controls.ButtonPredefines.Combo
                    LoadCMB(sender)
                    sender.ShowPopup()
                Case DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph
                    Dim oForm As New FormStockWizard
                    oForm.Show()
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' When the typed text is not in the list, the list is reloaded with that text as the key and
    ''' the popup is reopened. Empty text compares equal to Nothing in VB, so it is skipped.
    ''' </summary>
    Private Sub comboControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.showpopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
