' Manages which procedures belong to a report type. The user picks a type in a lookup, sees its
' procedures ticked in a grid, and saves or deletes that mapping through RadarReportService. The
' constructor sets the UI text and wires the lookup and service-completion handlers, then Init
' loads DT_All, the master procedure list, with an added Boolean Tag column. Selecting a type
' ticks matching rows in a copy of DT_All and binds that copy to the grid. Saving reads the ticked
' rows from whatever table the grid currently shows. Save and delete run asynchronously, and
' AsyncCompleted reports how each one ended.
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef
Imports FendaRenCommonLib.ExceptionPolicy
Imports DevExpress.XtraEditors

Public Class UCRRReportType
    ''' <summary>
    ''' Master procedure list bound by Init and Cancel; the selection handler ticks rows only in
    ''' copies, so its ticks never reach this table.
    ''' </summary>
    Dim DT_All As DataTable

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            Dim dtGrdData As DataTable
            dtGrdData = grdRptType.DataSource
            Dim TableName As String = ""
            ' Collects every row whose Tag is True in the bound table, whether it is DT_All or a
            ' per-type copy.
            Dim arrResult() As DataRow = dtGrdData.Select("Tag=True")
            For Each resultCurrency As DataRow In arrResult
                TableName = TableName + "|" + resultCurrency("qprocName").ToString
            Next
            If Len(TableName) > 0 Then
                TableName = TableName.Substring(1)
                ' Fire-and-forget call; success or failure surfaces later through AsyncCompleted.
                RadarReportService.UpdateRptTypeAsync(cmbRptType.EditValue, txtRptTypeDesc.EditValue, TableName)
            Else

                ' With nothing ticked, the update is never sent; the catch below passes this
                ' localized error to the policy.
                Throw New Exception(MYLanguage.Str_NoTablesSelected)
            End If
        Catch ex As Exception
            ' The policy decides whether to rethrow; otherwise the error is handled there and the
            ' handler returns normally.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            ' Skips the service call when no report type is chosen.
            If cmbRptType.EditValue <> "" Then
                RadarReportService.DeleteRptTypeAsync(cmbRptType.EditValue)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            ' Clearing the lookup's data source forces it to reload on the next glyph press;
            ' rebinding DT_All shows the master list again.
            cmbRptType.Properties.DataSource = Nothing
            txtRptTypeDesc.EditValue = ""

            grdRptType.DataSource = DT_All
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbRptType_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbRptType.EditValueChanged
        ' A fresh copy each time, so ticks from the previously selected type do not carry over.
        Dim DT_Temp As DataTable = DT_All.Copy

        Try
            If Len(cmbRptType.EditValue) > 0 Then

                Dim DT_Rpt As New DataTable

                ' Each returned row names one table for the chosen type; the same Description is
                ' rewritten per row, so the last row's value is what remains.
                DT_Rpt = RadarReportService.GetReportType(cmbRptType.EditValue)
                If DT_Rpt.Rows.Count > 0 Then
                    For Each dr As Object In DT_Rpt.Rows
                        txtRptTypeDesc.EditValue = dr("Description").ToString
                        ' For TableName "X", every DT_Temp row whose qProcName is X gets Tag =
                        ' True; names with no match tick nothing.
                        Dim arrResult() As DataRow = DT_Temp.Select("qProcName='" & dr("TableName") & "' ")
                        If (arrResult.Length > 0) Then
                            For iRow As Integer = 0 To arrResult.Length - 1
                                arrResult(iRow)("Tag") = True
                            Next
                        End If
                    Next

                End If

                ' The grid is rebound only when a value is present, so clearing the lookup leaves
                ' the previous grid contents.
                grdRptType.DataSource = DT_Temp
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Public Sub Init()
        DT_All = RadarReportService.GetDynamicReportData(1, "aaAAARptUserRptProcSetting", "qProcName|Type", Nothing, Nothing, Nothing, Nothing, Nothing)
        ' Tag is a column added on the client side. Save filters on it, and the grid's Tag column
        ' edits it.
        DT_All.Columns.Add(New DataColumn("Tag", GetType(Boolean)))
        DT_All.Columns("Tag").DefaultValue = False
        grdRptType.DataSource = DT_All
    End Sub
    Public Sub New()
        InitializeComponent()
        ApplyUIText()
        Dim lookupList() As FendarenControls.FendarenLookUpEdit = {cmbRptType}


        If Not IsNothing(lookupList) AndAlso lookupList.Length > 0 Then
            For Each ctrl In lookupList

                ' Both lookup events are routed to shared handlers that work from the sender, so
                ' more lookups could be added to the array.
                AddHandler ctrl.ButtonPressed, AddressOf comboControl_ButtonPressed
                AddHandler ctrl.ProcessNewValue, AddressOf comboControl_ProcessNewValue
            Next
        End If

        ' Update and delete share one completion handler, which shows the same success message for
        ' both.
        AddHandler RadarReportService.UpdateRptTypeCompleted, AddressOf AsyncCompleted
        AddHandler RadarReportService.DeleteRptTypeCompleted, AddressOf AsyncCompleted

        ' Runs last, after the controls exist and the handlers are attached.
        Init()


    End Sub
    Private Sub ApplyUIText()
        LabelControl2.Text = MYLanguage.Lbl_ReportType
        LabelControl6.Text = MYLanguage.Lbl_Description
        btnSave.Text = MYLanguage.Btn_Save
        btnCancel.Text = MYLanguage.Btn_Clear
        btnDelete.Text = MYLanguage.Btn_Delete
        GroupControl1.Text = MYLanguage.Hdr_ReportType
        Type_Desc.Caption = MYLanguage.Col_Type
        Tag.Caption = MYLanguage.Col_Tag
        Col_Name.Caption = MYLanguage.Col_Name

        cmbRptType.SuperTip = GetSuperTips(MYLanguage.Stt_CMBRptType, MYLanguage.Stc_CMBRptType)

        btnCancel.SuperTip = GetSuperTips(MYLanguage.Stt_Clear, MYLanguage.Stc_ClearAllFields)
        btnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        btnDelete.SuperTip = GetSuperTips(MYLanguage.Stt_Delete, MYLanguage.Stc_Delete)

    End Sub
    Public Sub AsyncCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        Try
            If Not IsNothing(e.Error) Then
                ' Rethrows the service error so the policy below handles it like any UI error.
                Throw e.Error
            End If

            MessageBox.Show(MYLanguage.Str_Done, MYLanguage.Str_Successful, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Picks the lookup query from the control's name, or from its Properties name when that is
    ''' empty, and fills the lookup from the result.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing, Optional ByVal ov_sCriteria As String = Nothing)
        Dim sKeys As String
        Dim dt As DataTable
        Dim objComboObj As String
        dt = New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
        objComboObj = v_ObjCmb.name
        If Len(objComboObj) = 0 Then objComboObj = v_ObjCmb.properties.name
        Select Case UCase(objComboObj)
            Case "CMBRPTTYPE"
                sKeys = "qRptType|vaDesc"

                dt = UtilityService.GetLookUpData(sKeys, "aaAAARptTypeSDF", v_sKey, ov_sCriteria, Nothing, Nothing)

                ' With no match, the user is offered a new record; Yes keeps the typed text as the
                ' value and skips filling the lookup, while No or Cancel fall through with the
                ' empty table.
                If dt.Rows.Count = 0 Then
                    If MessageBox.Show(MYLanguage.Str_CreateNew, MYLanguage.Str_RecordNotFound, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        cmbRptType.SetMyValue(cmbRptType.Text)
                        Exit Sub
                    End If
                End If
                SetCMB(v_ObjCmb, dt, sKeys, MYLanguage.Hdr_ReportType + " | " + MYLanguage.Col_Description, "0|0", 0, 0)


        End Select

    End Sub

    Private Sub comboControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' The glyph button loads the list before opening the popup so that it shows current
            ' data.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph Then
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = CType(4, DevExpress.XtraEditors.Controls.ButtonPredefines) Then

                Dim obj As New FormStockWizard
                obj.Show()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub comboControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Only typed text triggers a search, and the text is passed as the lookup key.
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

    ''' <summary>
    ''' Simple value holder: edit value, selected index, enabled flag and minimum size, defaulting
    ''' to "", 0, True and 1.
    ''' </summary>
    Private Class MyObj
        Private sMyValue As String = ""
        Private iSelectedIndex As Integer = 0
        Private bEnabled As Boolean = True
        Private iMinSize As Integer = 1
        Property EditValue() As String
            Get
                Return sMyValue
            End Get
            Set(ByVal Value As String)
                sMyValue = Value
            End Set
        End Property
        Property SelectedIndex() As Integer
            Get
                Return iSelectedIndex
            End Get
            Set(ByVal Value As Integer)
                iSelectedIndex = Value
            End Set
        End Property
        Property Enabled() As Boolean
            Get
                Return bEnabled
            End Get
            Set(ByVal Value As Boolean)
                bEnabled = Value
            End Set
        End Property
        Property MinimumSize() As Integer
            Get
                Return iMinSize
            End Get
            Set(ByVal Value As Integer)
                iMinSize = Value
            End Set
        End Property
    End Class
End Class
