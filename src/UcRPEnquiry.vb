' Hosts an enquiry screen whose panels (print options, query text, parameters) are shown in the
' shared popup MultiPForm and put back on this control when that popup closes. Which panel goes
' back is decided by the multiPStr value. Confirming parameters rebuilds the stored-procedure
' schema from the current filter criteria. Confirming the filter starts the data load on
' BackgroundWorkerData, sets the template fields for the selected mode, and switches the result
' area between the pivot and the plain grid according to boolPivotOrGrid. Captions come from
' MainMdl.MYLanguage, applied once in the constructor.
Imports FendarenServiceRef
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Threading
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors


Partial Public Class UcRPEnquiry
    Inherits DevExpress.XtraEditors.XtraUserControl

    'VARIABLE FOR POPULATING FIELDS AS PER THE VIEW
    Dim DTFields As New DataTable
    'VARIABLE FOR THE DATA OF TEMPLATE
    Dim DTTemplate As New RS_RadarPortFolio.dsSDFGeneral.aaAAASqlEnqSdfDataTable
    'VARIABLE FOR THE DATATABLE OF THE VIEW
    Dim EnquiryDataTable As New RS_RadarPortFolio.dsSDFGeneral.aaAAAEnquirySdfDataTable


#Region "Parameter"
    ''' <summary>
    ''' Moves grpParameter back onto this control before closing the popup, so the panel is no
    ''' longer a child of MultiPForm when that form closes.
    ''' </summary>
    Private Sub picOkParameterBtn_Click(sender As Object, e As EventArgs) Handles picOkParameterBtn.Click
        grdParam.RefreshDataSource()
        Controls.Add(grpParameter)
        grpParameter.Location = New System.Drawing.Point(0, 200)
        grpParameter.SendToBack()

        MultiPForm.Close()
        ' Count on a trimmed string counts its characters, so any non-blank filter is used. Only
        ' the second element returned by splitCriteriaString is converted to SQL; a blank filter
        ' passes Nothing instead.
        If filterString.Trim.Count > 0 Then
            getStoreProcedureSchema(convertSQLQuery(splitCriteriaString()(1)))
        Else
            getStoreProcedureSchema(Nothing)
        End If



        ' For every mode except the first entry of CmbSelectType, the field table selection is
        ' refreshed as well.
        If CmbSelectType.SelectedIndex <> 0 Then
            setFieldTableSelection(True)
        End If

    End Sub
#End Region
#Region "Language Information"
    ''' <summary>
    ''' Must run after InitializeComponent, since every caption and super tip is written onto
    ''' designer-created controls. Each super tip pairs a title string with a content string.
    ''' grpData is the only caption deliberately set to an empty string.
    ''' </summary>
    Private Sub ApplyUIText()
        LblMode.Text = MainMdl.MYLanguage.Lbl_Mode
        lblItem.Text = MainMdl.MYLanguage.Lbl_Item
        LblTempID.Text = MainMdl.MYLanguage.Lbl_TempleteID
        LblDescription.Text = MainMdl.MYLanguage.Lbl_Description
        lblMessage.Text = MainMdl.MYLanguage.Lbl_Message
        lblLogo.Text = MainMdl.MYLanguage.Lbl_logo
        lblLayout.Text = MainMdl.MYLanguage.Lbl_Layout
        lblSize.Text = MainMdl.MYLanguage.Lbl_Size
        lblChart.Text = MainMdl.MYLanguage.Lbl_Chart
        gvColFieldName.Caption = MainMdl.MYLanguage.Col_FieldName
        grpTable.Text = MainMdl.MYLanguage.Hdr_SelectionCriteria
        btnEnquiry.Text = MainMdl.MYLanguage.Btn_Enquiry
        BtnExcel.Text = MainMdl.MYLanguage.Btn_ExportToExcel
        btnPrintMain.Text = MainMdl.MYLanguage.Btn_Print
        grpTemplate.Text = MainMdl.MYLanguage.Hdr_TempleteInformation
        btnDelete.Text = MainMdl.MYLanguage.Btn_Delete
        grpQueryText.Text = MainMdl.MYLanguage.Hdr_QueryText
        grpField.Text = MainMdl.MYLanguage.Hdr_Fields
        btnPrint.Text = MainMdl.MYLanguage.Btn_Print
        grpPrint.Text = MainMdl.MYLanguage.Hdr_PrintOption
        btnChart.Text = MainMdl.MYLanguage.Btn_Chart
        grpChart.Text = MainMdl.MYLanguage.Hdr_Chart
        grpData.Text = ""
        grpParameter.Text = MainMdl.MYLanguage.Hdr_Parameter
        CmbSelectType.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_Mode, MainMdl.MYLanguage.Stc_Mode)
        CmbItem.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_Item, MainMdl.MYLanguage.Stc_Item)
        btnEnquiry.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_Enquiry, MainMdl.MYLanguage.Stc_Enquiry)
        BtnExcel.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_Export, MainMdl.MYLanguage.Stc_ExportToExcel)
        CmbTemplate.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_Templete, MainMdl.MYLanguage.Stc_Templete)
        txtDescription.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_Description, MainMdl.MYLanguage.Stc_TempleteDescription)
        btnDelete.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_Delete, MainMdl.MYLanguage.Stc_DeleteTemplete)
        picEditFilter.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_Edit, MainMdl.MYLanguage.Stc_EditQuery)
        btnDetach.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_Detach, MainMdl.MYLanguage.Stc_Detach)
        btnChartType.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_ChartType, MainMdl.MYLanguage.Stc_ChartType)
        btnChart.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_Chart, MainMdl.MYLanguage.Stc_Chart)
        txtMessage.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_Message, MainMdl.MYLanguage.Stc_Message)
        btnPrint.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_Print, MainMdl.MYLanguage.Stc_Print)

    End Sub

#End Region

    ''' <summary>
    ''' Only CmbItem gets the ProcessNewValue handler; CmbTemplate shares just the button and spin
    ''' handlers.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ApplyUIText()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler CmbTemplate.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbTemplate.Spin, AddressOf CmbControl_Spin
        AddHandler CmbItem.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbItem.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbItem.Spin, AddressOf CmbControl_Spin

        'MultiPForm as a popupform
        AddHandler MultiPForm.FormClosed, AddressOf multiPForm_Closed
        ' These popup settings are made once here, so every panel later shown in MultiPForm gets
        ' the same centred, fixed, auto-sized tool window.
        MultiPForm.StartPosition = FormStartPosition.CenterScreen
        MultiPForm.ShowIcon = False
        MultiPForm.AutoSize = True
        MultiPForm.FormBorderStyle = FormBorderStyle.FixedToolWindow

        ' Records the managed id of the thread that builds the control, which is the UI thread.
        mainThreadId = Thread.CurrentThread.ManagedThreadId()
    End Sub

    ''' <summary>
    ''' Returns the panel named by multiPStr to this control at the same position, behind the other
    ''' controls. Any other value leaves every panel where it is. The query text panel alone is also
    ''' hidden.
    ''' </summary>
    Private Sub multiPForm_Closed(sender As Object, e As FormClosedEventArgs)
        Select Case multiPStr
            Case "print"
                Controls.Add(grpPrint)
                grpPrint.Location = New System.Drawing.Point(0, 200)
                grpPrint.SendToBack()
            Case "filter"
                Controls.Add(grpQueryText)
                grpQueryText.Visible = False
                grpQueryText.Location = New System.Drawing.Point(0, 200)
                grpQueryText.SendToBack()
            Case "sp"
                Controls.Add(grpParameter)
                grpParameter.Location = New System.Drawing.Point(0, 200)
                grpParameter.SendToBack()
        End Select
    End Sub

    
    ''' <summary>
    ''' Only a combo named CmbItem is loaded; any other combo passed in is left unchanged. v_sKey is
    ''' passed through as the text that narrows the list.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            Select Case v_ObjCmb.Name
                Case "CmbItem"
                    ModClientUtility.QuickCMBLoad("ENQUIRYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            ' The exception policy decides whether the error is swallowed or rethrown; the same
            ' pattern is used in the handlers below.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' The sender is late-bound. Comparing its text with Nothing treats empty text as
            ' Nothing, so an empty entry does nothing.
            If sender.Text <> Nothing Then
                If sender.Name = "CmbItem" Then
                    If CmbItem.Text = "" Then
                        MessageBox.Show(MainMdl.MYLanguage.Str_SelectExchange, MainMdl.MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        CmbItem.Focus()
                    Else
                        ' Reloads the list with the typed text and reopens the popup, so the user
                        ' sees the matching entries straight away.
                        LoadCMB(sender, sender.text)
                        sender.ShowPopup()
                    End If
                Else
                    LoadCMB(sender, sender.text)
                    sender.ShowPopup()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Docks the chart back inside grpChart and re-enables detaching. BringToFront makes the
    ''' fill-docked chart lay out after the top-docked option panel, so it takes only the space left
    ''' below that panel.
    ''' </summary>
    Private Sub chartForm_Closed()
        Try
            btnDetach.Enabled = True
            grpChart.Controls.Add(chartEnquiry)
            pChartOption.Dock = DockStyle.Top
            chartEnquiry.Dock = DockStyle.Fill
            chartEnquiry.BringToFront()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub btnPrintMain_Click(sender As Object, e As EventArgs) Handles btnPrintMain.Click
        ' Previews only gridResult, so a pivot result is not printed through this button.
        gridResult.ShowPrintPreview()
    End Sub

    Private Sub MmeQuery_EditValueChanged(sender As Object, e As EventArgs) Handles MmeQuery.EditValueChanged
        ' Mirrors the query into MemoEditTemp behind the filter label and two spaces, e.g. label
        ' "Filter" and query "A=1" gives "Filter  A=1".
        MemoEditTemp.Text = MainMdl.MYLanguage.Lbl_Filter & "  " & MmeQuery.Text
    End Sub

#Region "Edit Filter OK"
    Private Sub picEditFilterOK_Click(sender As Object, e As EventArgs) Handles picEditFilterOK.Click
        MultiPForm.Close()

        ' An enquiry is refused, not queued, while a previous load is still running; the user only
        ' gets a warning.
        If Not BackgroundWorkerData.IsBusy Then
            labelLoading.Visible = True
            BackgroundWorkerData.RunWorkerAsync()
        Else
            MessageBox.Show(MainMdl.MYLanguage.Str_UnabletToEnquiry, MainMdl.MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
        End If

        grpPrint.Enabled = True
        ' Mode 0 picks an existing template through CmbTemplate. Mode 1 types a new template ID
        ' and enables saving. Other modes leave these controls unchanged.
        If CmbSelectType.SelectedIndex = 0 Then
            CmbTemplate.Visible = True
            txtDescription.Enabled = True
            txtTemplateID.Visible = False
            txtDescription.Properties.ReadOnly = False
        ElseIf CmbSelectType.SelectedIndex = 1 Then
            CmbTemplate.Visible = False
            txtDescription.Enabled = True
            txtDescription.Properties.ReadOnly = False
            txtTemplateID.Visible = True
            txtTemplateID.Properties.ReadOnly = False
            btnSave.Enabled = True

        End If


        ' The pivot fields or grid columns are cleared here, on the UI thread, while the
        ' background load may already be running. Exactly one of the two result controls is
        ' visible and fill-docked.
        If boolPivotOrGrid = True Then
            PivotGCResult.Fields.Clear()
            PivotGCResult.Visible = True
            gridResult.Visible = False
            PivotGCResult.Dock = DockStyle.Fill
            gridResult.Dock = DockStyle.None
            PivotGCResult.SendToBack()
        Else

            PivotGCResult.Visible = False
            GCGridView.Columns.Clear()
            gridResult.Visible = True
            PivotGCResult.Dock = DockStyle.None
            gridResult.Dock = DockStyle.Fill
            gridResult.SendToBack()
        End If

    End Sub

#End Region


End Class
