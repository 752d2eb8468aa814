' Lists the reports the current user may see in a tree and opens the one that is double-clicked.
' Permission data is refreshed on the service before the controls are built, and the tree is
' filled on load and on each refresh click. A row's AW text decides both its state image and
' whether it opens. The web viewer is used when both company URL settings are set, otherwise the
' desktop viewer.
Imports DevExpress.Utils
Imports DevExpress.XtraTreeList
Imports FendarenCommonLib
Imports FendarenServiceRef

Public Class UcRRDxMain

    Public Sub New()        
        FendarenServices.SecurityService.User_Role_ReportPermission_RefreshData()
        InitializeComponent()

    End Sub

    Private Sub UcRRDxMain_Load(sender As Object, ByVal e As EventArgs) Handles Me.Load, btnRefresh.Click
        Try
            FillTreeList()
        Catch ex As Exception
            ' The error is rethrown only when the policy handler returns True; otherwise it is
            ' swallowed here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub FillTreeList()
        Try
            Dim dtTemp As New RS_RadarReport.dsClReportWizard._ReportWizardTreeDataTable
            dtTemp = FendarenServices.RadarReportService.GetDxReportTreeListWithPermission(SecurityManager.CurrentUser.U_ID)

            TreeListDxReport.DataSource = dtTemp
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub TreeListDxReport_DoubleClick(sender As Object, ByVal e As EventArgs) Handles TreeListDxReport.DoubleClick
        Try
            Dim AW As String = TreeListDxReport.GetFocusedRowCellDisplayText(ColAW)
            ' Rows whose AW is empty or "0" do nothing on double-click; "0" rows are the ones
            ' drawn with image 0.
            If Not String.IsNullOrEmpty(AW) AndAlso AW <> "0" Then
                Dim sRptID As String = TreeListDxReport.GetFocusedRowCellDisplayText(ColTitle)

                Dim sUrl = FendarenServices.UtilityService.GetCompanySetting("WebUrlAuthenticationServer")
                Dim sHttpUrl = FendarenServices.UtilityService.GetCompanySetting("WebUrlDxReportWebViewer")
                ' A setting counts as missing when it is empty or "0". For example, if the viewer
                ' URL is set but the auth server is "0", the report opens in FormRRDxReportViewer
                ' instead.
                If Not String.IsNullOrEmpty(sUrl) AndAlso Not String.IsNullOrEmpty(sHttpUrl) AndAlso Not sUrl.Equals("0") AndAlso Not sHttpUrl.Equals("0") Then
                    Dim myFormWebDxReportWeb As New FormRRDxReportWebViewer(AW)
                    myFormWebDxReportWeb.Show()
                Else
                    Dim myFormDxReport As New FormRRDxReportViewer(AW, sRptID)
                    myFormDxReport.Show()
                End If

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub TreeListDxReport_GetStateImage(ByVal sender As Object, ByVal e As GetStateImageEventArgs) Handles TreeListDxReport.GetStateImage
        If e.Node.GetDisplayText(ColAW) = "0" Then
            e.NodeImageIndex = 0
        Else
            e.NodeImageIndex = 1
        End If
    End Sub

End Class
