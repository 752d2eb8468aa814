' Shows SecAgent rows, each a code and a name, in a wrapped grid filled from the utility service's
' lookup query. On load it adds two columns, fills the grid and hides two toolbar buttons. The
' grid's new and edit events open FormRLSecAgentSdf modally, then refill the grid so saved changes
' appear. FillGrid keeps the focused row across each reload.
Imports DevExpress.XtraEditors
Imports FendarenMultilingual
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_UtilityService

Public Class UcRLSecAgentSdf

    Private Sub ApplyUIText()
        Me.GridUC1._Title = MYLanguage.Hdr_SecAgentList
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()

    End Sub

    Private Sub UcRLBorrowerSdf_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' These field names must match the lookup columns requested in FillGrid, and the edit
            ' handler reads the code by the same name.
            Me.GridUC1._AddColumn(MYLanguage.Stt_SecAgentCode, "qSecAgentCode", 100, True)
            Me.GridUC1._AddColumn(MYLanguage.Stt_SecAgentName, "SecAgentName", 100, True)
            Me.FillGrid()
            ' Buttons are hidden by position, so reordering the toolbar would hide different
            ' items.
            Me.GridUC1._ToolBar.Items(5).Visible = False
            Me.GridUC1._ToolBar.Items(8).Visible = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridUC1__NewRecord() Handles GridUC1._NewRecord
        Try
            Using _frmBCDSdf As New FormRLSecAgentSdf
                Call _frmBCDSdf.ShowDialog()
            End Using
            Call Me.FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridUC1__FillGrid() Handles GridUC1._FillGrid
        Call Me.FillGrid()
    End Sub

    Private Sub GridUC1__EditRecord() Handles GridUC1._EditRecord
        ' The handle is negative when no data row is focused, for example on an empty grid, so
        ' nothing opens.
        If Me.GridUC1._GridView.FocusedRowHandle >= 0 Then
            Using frmBCDSdf As New FormRLSecAgentSdf
                frmBCDSdf.SetSecAgentCode(CStr(Me.GridUC1._GridView.GetFocusedRowCellValue("qSecAgentCode")))
                ' The code is set before Init so the form can load that record.
                frmBCDSdf.Init()
                frmBCDSdf.ShowDialog()
            End Using
            Call Me.FillGrid()
        End If
    End Sub

    'Hàm lấy dữ liệu từ Cơ sở dữ liệu để đổ vào gridview1
    Private Sub FillGrid()
        Try

            Dim G_LU As New dsSDFGeneral.GeneralLookUpDataTable()
            G_LU = FendarenServices.UtilityService.GetLookUpData("qSecAgentCode|SecAgentName",
                                                              "BoLonSecAgentSdf", Nothing, Nothing, Nothing, Nothing)
            ' The handle is read before rebinding, which can move focus.
            Dim PrivateFocusRow As Integer = Me.GridUC1._GridView.FocusedRowHandle
            Me.GridUC1._Grid.DataSource = G_LU

            If PrivateFocusRow >= 0 Then
                ' If the old handle no longer exists after the reload, the error is ignored and
                ' focus stays where binding left it.
                Try
                    Me.GridUC1._GridView.FocusedRowHandle = PrivateFocusRow
                Catch ex As Exception
                End Try
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
