' A user control that lists user-defined reports in a tree grouped by report type and previews a
' report when its node is double-clicked. The constructor fills the tree, and the refresh button
' rebuilds it through Init. LoadReport fetches the template by name and, if it has parameters,
' asks for them in a modal form before previewing. Cancelling that form raises an exception with
' the message "CANCEL", which the double-click handler catches and drops. The combo handlers
' reload lookup rows from the utility service each time a dropdown opens or a new value is typed.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraReports.UI
Imports System.ComponentModel
Imports FendarenServiceRef

Public Class UCRRUserReportViewer
    ''' <summary>
    ''' A plain holder for an edit value, selected index, enabled flag and minimum size, starting as
    ''' "", 0, True and 1.
    ''' </summary>
    Private Class MyObj
        Dim sMyValue As String = ""
        Dim iSelectedIndex As Integer = 0
        Dim bEnabled As Boolean = True
        Dim iMinSize As Integer = 1
        Public Property EditValue() As String
            Get
                Return sMyValue
            End Get
            Set(ByVal Value As String)
                sMyValue = Value
            End Set
        End Property
        Public Property SelectedIndex() As Integer
            Get
                Return iSelectedIndex
            End Get
            Set(ByVal Value As Integer)
                iSelectedIndex = Value
            End Set
        End Property
        Public Property Enabled() As Boolean
            Get
                Return bEnabled
            End Get
            Set(ByVal Value As Boolean)
                bEnabled = Value
            End Set
        End Property
        Public Property MinimumSize() As Integer
            Get
                Return iMinSize
            End Get
            Set(ByVal Value As Integer)
                iMinSize = Value
            End Set
        End Property
    End Class
    Private Sub LoadReport(ByVal v_sRptName As String)
        Dim oRpt As New XtraReport1
        Dim oArrParam() As Object = Nothing
        Dim bRunRptAfterViewParam As Boolean = True
        Dim oSDFGeneral As New FendarenServiceRef.RS_RadarReport.dsSDFGeneral.aaAAARptWizardTemplateSaveDataTable


        Dim ods As FendarenServiceRef.RS_RadarReport.dsSDFGeneral.aaAAARptWizardTemplateSaveDataTable
        Dim oRSUtl = FendarenServices.RadarReportService

        ods = oRSUtl.GetReportTemplateByName(v_sRptName)

        ' A report is built only when a template row exists for this name; otherwise the user sees
        ' an error message.
        If ods.Count > 0 Then
            oRpt.LoadReport(v_sRptName, False)
            ' A non-empty UDParamList on the first row means the report needs user parameters.
            If oRpt.DT(0).UDParamList <> "" Then
                Using frmParam As New FormRRAutoParam()
                    frmParam.GetParamUserReport(v_sRptName, bRunRptAfterViewParam)
                    ' If the flag is False after the call, the method returns without previewing.
                    If Not bRunRptAfterViewParam Then Exit Sub
                    If frmParam.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        oArrParam = frmParam.GetParamObj
                    End If

                    ' Cancel is signalled by throwing; TreeSDF_NodeMouseDoubleClick matches the
                    ' message text "CANCEL", so both must stay the same.
                    If frmParam.DialogResult = Windows.Forms.DialogResult.Cancel Then
                        Throw New Exception("CANCEL")
                    End If
                End Using
            End If

            ' Parameters were already collected here, so the preview must not prompt for them
            ' again.
            oRpt.RequestParameters = False
            ' oArrParam is still Nothing when the report has no parameter list or the dialog
            ' closed without OK.
            oRpt.LoadData(oArrParam, True)
            oRpt.ShowPreviewDialog()
        Else
            MessageBox.Show("There is not any record in UserReport Table equivalent to Report Name", MYLanguage.Str_RecordNotFound, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    Private Sub FillSDFTree()
        Try
            Dim dt As New DataTable
            Dim sRptType As String = ""
            Dim nodeRptType As New TreeNode
            Dim nodeRptTemp As TreeNode
            Dim childNode As TreeNode
            Dim sRptName As String

            dt = FendarenServices.RadarReportService.GetUserDefinedReportList("VIEW")
            ' Sorting by type first keeps all rows of one type together, so each type gets a
            ' single parent node.
            dt.DefaultView.Sort = "qRptType, vaRptName ASC"

            '*****************************
            '---Begin--  Fill TreeSDF
            '*****************************
            Me.TreeSDF.Nodes.Clear()
            ' A parent node is added whenever the type changes from the previous row. For example,
            ' types A, A, B give two parents, with two reports under A and one under B.
            For i As Integer = 0 To dt.DefaultView.Count - 1
                If dt.DefaultView(i).Item("qRptType").ToString <> sRptType Then
                    sRptType = dt.DefaultView(i).Item("qRptType").ToString
                    nodeRptTemp = New TreeNode
                    nodeRptTemp.Text = dt.DefaultView(i).Item("vaDESC").ToString
                    nodeRptTemp.ImageIndex = 2
                    nodeRptTemp.SelectedImageIndex = 2
                    nodeRptTemp.Tag = sRptType
                    ' ToolTipText marks the node kind: "0" for a type node, "1" for a report node.
                    ' The double-click handler reads it.
                    nodeRptTemp.ToolTipText = "0"

                    TreeSDF.Nodes.Add(nodeRptTemp)
                    nodeRptType = nodeRptTemp
                End If

                sRptName = dt.DefaultView(i).Item("vaRptName").ToString
                childNode = New TreeNode
                childNode.Text = dt.DefaultView(i).Item("vaRptTitle").ToString
                childNode.ImageIndex = 1
                childNode.SelectedImageIndex = 1
                ' Tag holds the report name that LoadReport looks up, while Text shows the title.
                childNode.Tag = sRptName
                childNode.ToolTipText = "1"

                nodeRptType.Nodes.Add(childNode)
            Next
        Catch ex As Exception
            ' The exception is rethrown only when the policy asks for it.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw ex
            End If
        End Try
    End Sub
    Private Sub TreeSDF_NodeMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles TreeSDF.NodeMouseDoubleClick

        Try
            Try
                ' Type nodes, marked "0", do nothing on double-click.
                If e.Node.ToolTipText.ToString <> "0" Then
                    LoadReport(CType(e.Node.Tag, String))
                End If
            Catch ex As Exception
                'If CANCEL then do nothing.
                If ex.Message = "CANCEL" Then
                    Exit Sub
                Else
                    Throw ex
                End If
            End Try
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw ex
            End If
        End Try
    End Sub
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Init()
    End Sub
    Public Sub Init()
        Try
            FillSDFTree()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Public Sub New()
        InitializeComponent()
        ' Labels and the tree are set after InitializeComponent, because both use controls it
        ' creates.
        ApplyUIText()
        ' The handler is attached so that finished report-type updates show a result message.
        AddHandler FendarenServices.RadarReportService.UpdateRptTypeCompleted, AddressOf AsyncCompleted
        Init()
    End Sub
    Private Sub ApplyUIText()
        ToolStripLabel1.Text = MYLanguage.Str_PressToRefresh
    End Sub
    Public Sub AsyncCompleted(ByVal sender As Object, ByVal e As AsyncCompletedEventArgs)
        Try
            ' The asynchronous error is thrown so that it goes through the same exception policy
            ' as other errors.
            If Not IsNothing(e.Error) Then Throw e.Error
            MessageBox.Show(MYLanguage.Str_Done, MYLanguage.Str_Successful, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    'Load Combo Box
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing, Optional ByVal ov_sCriteria As String = Nothing)
        Dim odt As DataTable = New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
        Dim sCMBName As String, sColList As String
        Dim oRSUtl = FendarenServices.UtilityService

        ' The control is late bound; an empty Name falls back to properties.name.
        sCMBName = v_ObjCmb.name
        If Len(sCMBName) = 0 Then sCMBName = v_ObjCmb.properties.name

        ' Only the report-type combo is handled; other names load nothing.
        Select Case UCase(sCMBName)
            Case "CMBRPTTYPE"
                ' Pipe-separated column list, matched one-to-one by the captions passed to SetCMB.
                sColList = "qRptType|vaDesc"
                odt = oRSUtl.GetLookUpData(sColList, "aaAAARptTypeSDF", v_sKey, ov_sCriteria, Nothing, Nothing)
                SetCMB(v_ObjCmb, odt, sColList, MYLanguage.Col_ReportType & "|" & MYLanguage.Col_Description, "0|0", 0, 0)
        End Select
    End Sub
    Private Sub comboControl_ButtonPressed(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)
        Try
            ' The dropdown button reloads the lookup each time before the popup opens. The
            ' ellipsis button opens a wizard form without blocking.
            If e.Button.Kind = ButtonPredefines.Down Then
                LoadCMB(sender, Nothing, Nothing)
                sender.ShowPopup()
            ElseIf e.Button.Kind = ButtonPredefines.Ellipsis Then
                Dim f As New FormStockWizard
                f.Show()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub comboControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Nothing compares equal to an empty string here, so empty text is skipped too.
            ' Otherwise the typed text becomes the lookup key.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text, Nothing)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
