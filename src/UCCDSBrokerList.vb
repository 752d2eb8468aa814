' Shows CDS broker records in a grid and opens a broker form to add or edit them. The constructor
' sets the column captions, so they exist before Load adds the columns. Load then fills the grid.
' After the modal form closes, both the new and edit handlers reload the grid through FillGrid.
' FillGrid keeps the focused row across each reload.
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Public Class UCCDSBrokerList
    Dim colAcc As String
    Dim colCPCode As String
    Dim colFundCode As String

    ''' <summary>
    ''' The field names qCDSAcc, qCPCode and qFundCode must match the column names returned by the
    ''' lookup in FillGrid and read by the edit handler. Delete is turned off, and toolbar item
    ''' index 8 is hidden after the first fill.
    ''' </summary>
    Private Sub UCCDSBROKER_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            GridUC1._AddColumn(colAcc, "qCDSAcc", 100, True)
            GridUC1._AddColumn(colCPCode, "qCPCode", 100, True)
            GridUC1._AddColumn(colFundCode, "qFundCode", 100, True)
            GridUC1.DisableDelete()
            FillGrid()
            GridUC1._ToolBar.Items(8).Visible = False
        Catch ex As Exception
            ' HandleException returning True means the policy wants the exception rethrown.
            ' Otherwise it is swallowed after handling.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub GridUC1__EditRecord() Handles GridUC1._EditRecord
        Try
            ' A negative handle means no data row is focused, so there is no record to edit.
            If GridUC1._GridView.FocusedRowHandle >= 0 Then
                Dim Fm As New FormCDSBroker

                Fm.SetAccNo(GridUC1._GridView.GetFocusedRowCellValue("qCDSAcc"))
                Fm.SetFundCode(GridUC1._GridView.GetFocusedRowCellValue("qFundCode"))
                Fm.SetCPCode(GridUC1._GridView.GetFocusedRowCellValue("qCPCode"))
                ' Init runs after all three keys are set, so the form can load the record they
                ' identify.
                Fm.Init()

                Fm.ShowDialog()
                FillGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridUC1__FillGrid() Handles GridUC1._FillGrid
        Try
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridUC1__NewRecord() Handles GridUC1._NewRecord
        Try
            Dim Fm As New FormCDSBroker

            Fm.ShowDialog()
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub FillGrid()
        Try
            Dim ren_DT As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
            ' The first argument is a pipe-separated list of the columns to return, and the second
            ' names the lookup source.
            ren_DT = UtilityService.GetLookUpData("qCDSAcc|qCPCode|qFundCode", "aaAAACDSBrokerSdf", Nothing, Nothing, Nothing, Nothing)
            ' The focused handle is read before rebinding, because a new DataSource resets focus.
            Dim FocusedRowHandle As Integer = GridUC1._GridView.FocusedRowHandle
            GridUC1._Grid.DataSource = ren_DT
            If FocusedRowHandle >= 0 Then
                ' If the reloaded table has fewer rows, restoring the old handle can fail. That
                ' failure is ignored, so the reload itself still succeeds.
                Try
                    GridUC1._GridView.FocusedRowHandle = FocusedRowHandle
                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Public Sub New()
        Me.InitializeComponent()
        AppyUIText()
    End Sub

    Private Sub AppyUIText()
        GridUC1._Title = MainMdl.MYLanguage.Hdr_CDSListTitle
        colCPCode = MainMdl.MYLanguage.Col_CounterPartyCode
        colAcc = MainMdl.MYLanguage.Col_Account
        colFundCode = MainMdl.MYLanguage.Col_FundCode
    End Sub
End Class
