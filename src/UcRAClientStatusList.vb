' A user control that lists client status records in a grid with fund code, status, source and
' reason columns, whose captions come from localized text. The constructor stores those captions
' before the Load handler uses them to build the columns and fill the grid. The grid's edit and
' new-record events open a dialog form, and an OK result reloads the list from the compliance
' service.
Imports DevExpress.XtraGrid.Views.Base
Imports ObreRo.GridUC
Imports FendarenServiceRef

Public Class UcRAClientStatusList

    ''' <summary>
    ''' Column captions filled by AppyUIText in the constructor; they must be set before Load passes
    ''' them to _AddColumn.
    ''' </summary>
    Dim colFundCode As String
    Dim colStatus As String
    Dim colSource As String
    Dim colReason As String
    ''' <summary>
    ''' Constructor for UcRAClientStatusList
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        InitializeComponent()

        AppyUIText()

    End Sub
    ''' <summary>
    ''' Loads the modules text dynamically.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AppyUIText()

        GridUC1._Title = MYLanguage.Hdr_AMLClientStatusList
        colFundCode = MYLanguage.Col_FundCode
        colStatus = MYLanguage.Col_Status
        colSource = MYLanguage.Col_Source
        colReason = MYLanguage.Col_Reason

    End Sub
    ''' <summary>
    ''' Designing the Grid.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub UcRAClientStatusList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The second argument is the data table field name, and EditRecord reads focused cells
            ' by these same names, so a rename must change both places.
            GridUC1._AddColumn(colFundCode, "qFundCode", 100, True)
            GridUC1._AddColumn(colStatus, "StatusType", 100, True)
            GridUC1._AddColumn(colSource, "SourceType", 100, True)
            GridUC1._AddColumn(colReason, "Reason", 100, True)

            GridUC1.DisableDelete()
            FillGrid()
            ' Hides the toolbar item by its index, so reordering the toolbar items changes which
            ' one is hidden.
            GridUC1._ToolBar.Items(8).Visible = False
        Catch ex As Exception
            ' The exception is rethrown only when the policy returns True; otherwise it is
            ' swallowed here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Opens a form to edit record.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub EditRecord() Handles GridUC1._EditRecord
        Try
            ' A negative handle means no data row is focused, so nothing opens.
            If GridUC1._GridView.FocusedRowHandle >= 0 Then
                Using oForm As New FormRAClientStatus() With {
                    .IsEditMode = True
                }
                oForm.SetFundCode(CStr(GridUC1._GridView.GetFocusedRowCellValue("qFundCode")))
                oForm.SetStatus(CStr(GridUC1._GridView.GetFocusedRowCellValue("StatusType")))
                oForm.SetSource(CStr(GridUC1._GridView.GetFocusedRowCellValue("SourceType")))
                oForm.SetReason(CStr(GridUC1._GridView.GetFocusedRowCellValue("Reason")))
                oForm.Init()
                If oForm.ShowDialog() = DialogResult.OK Then
                    FillGrid()
                End If
                End Using
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Opens the form to create new record.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub NewRecord() Handles GridUC1._NewRecord
        Try

            Using oForm As New FormRAClientStatus() With {
                .IsEditMode = False
            }

            oForm.Init()

            If oForm.ShowDialog() = DialogResult.OK Then
                FillGrid()
            End If
            End Using

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Feeds the data to the grid.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub FillGrid()
        Try

            Dim oDS As New RS_SDFCompliance.dsSDFCompliance.AML_ClientStatusListDataTable()
            oDS = FendarenServices.SDFComplianceService.GetAML_ClientStatusList()

            ' The focus is saved before rebinding and restored afterwards; for example, handle 5
            ' focused before an edit is focused again after the reload. Any error from restoring
            ' it is ignored.
            Dim _FocusedRowHandle As Integer = GridUC1._GridView.FocusedRowHandle
            GridUC1._Grid.DataSource = oDS

            If _FocusedRowHandle >= 0 Then
                Try
                    GridUC1._GridView.FocusedRowHandle = _FocusedRowHandle

                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

End Class
