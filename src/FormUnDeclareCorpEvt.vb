' Lists undeclared corporate events from the transaction service in a banded grid, lets the user
' tick rows for deletion, and on a confirmed delete sends the ticked events' first-column values
' to the service before reloading the grid. Loading the form resets the public m_ fields to blanks
' and a far-future date. Double-clicking a row copies that row's values into those fields and
' closes the form, so the code that opened it can read them afterwards. Each event handler passes
' exceptions to the "PresentationPolicy" handler and rethrows only when that handler asks.
Imports FendarenServiceRef

Public Class FormUnDeclareCorpEvt
    ''' <summary>
    ''' Starts as an empty table so the check handler's row count is zero before the first load;
    ''' each load replaces it with the table the service returns.
    ''' </summary>
    Private DT As RS_Transaction.DsProEqtBo.BoEqtEvtDecTmpDataTable = New RS_Transaction.DsProEqtBo.BoEqtEvtDecTmpDataTable

    Public m_qEvtID, m_StockCode, m_Remarks As String
    Public m_DecDate, m_ExDate, m_PayDate As Date

    Public Sub LoadUnDecCorpEvtToGrid()
        Try
            DT = FendarenServices.TransactionService.GetUnDeclareCorpEvt()

            ' The column is added to each freshly fetched table, and every row is set to an
            ' explicit False so nothing starts ticked.
            Dim col As New DataColumn("Delete", GetType(Boolean))
            DT.Columns.Add(col)

            For l As Integer = 0 To DT.Rows.Count - 1
                DT.Rows(l).Item("Delete") = False
            Next
            ' The focused handle is read before rebinding and restored only if it was a data row
            ' (0 or more), keeping the user's place across reloads.
            Dim iRow As Integer = BandedGridViewList.FocusedRowHandle

            GridUnDecCorpEvt.DataSource = DT
            If iRow >= 0 Then
                BandedGridViewList.FocusedRowHandle = iRow
            End If
            BandedGridViewList.BestFitColumns()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Public Sub New()
        InitializeComponent()
        ApplyUIText()
    End Sub

    Private Sub ApplyUIText()
        With MainMdl.MYLanguage
            gvColDelete.Caption = .Col_Delete

            gvColEvtID.Caption = .Col_ReferenceNo
            gvColStockCode.Caption = .Col_StockCode
            gvColDeclareDate.Caption = .Col_DeclareDate
            gvColExDate.Caption = .Col_ExDate
            gvColPayDate.Caption = .Col_PayDate
            gvColDescription.Caption = .Col_Remarks

            ' Buttons
            Me.BtnCorpDelete.Text = .Btn_Delete

            ' Forms
            Me.Text = .Hdr_UndeclaredCorptEvt
            Me.LblTitle.Text = .Hdr_UndeclaredCorptEvt
            Me.GridBand1.Caption = .Hdr_UndeclaredCorptEvt

            Me.BtnCorpDelete.SuperTip = GetSuperTips(.Stt_Delete, .Stc_Delete)

        End With

    End Sub
#Region "Grid Control"
    Private Sub RepositoryItemCheckEdit1_CheckedChanged(sender As Object, e As EventArgs) Handles RepoChkDelete.CheckedChanged
        Try
            Dim iDR As Integer = Me.BandedGridViewList.FocusedRowHandle
            If DT.Rows.Count > 0 Then
                ' Writes the tick into the focused row, so it relies on the edited check box
                ' belonging to the focused row.
                Me.BandedGridViewList.GetDataRow(iDR).Item("Delete") = CType(sender, DevExpress.XtraEditors.CheckEdit).Checked
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
#End Region


    Private Sub DeleteUnDeclareCorpEvt()
        Try
            Dim i As Integer
            Dim data As String = ""
            ' The values of the ticked rows' first column are joined with "|", e.g. ticked IDs A1
            ' and B2 give "A1|B2"; with nothing ticked the service is still called with an empty
            ' string.
            Dim dr() As DataRow = DT.Select("Delete = TRUE")
            For i = 0 To UBound(dr)
                If data = String.Empty Then
                    data = dr(i).Item(0)
                Else
                    data = data & "|" & dr(i).Item(0)
                End If
            Next
            FendarenServices.TransactionService.DeleteUnDeclareCorpEvt(data)
            ' Reloading drops deleted rows and clears every tick through a new Delete column.
            LoadUnDecCorpEvtToGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub btnCorpSave_Click(sender As Object, e As EventArgs) Handles BtnCorpDelete.Click
        Try
            ' Only OK deletes; Cancel or closing the dialog does nothing.
            If MessageBox.Show((MainMdl.MYLanguage.Str_ConfirmDelete & "?"), MainMdl.MYLanguage.Hdr_Delete, MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
                DeleteUnDeclareCorpEvt()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub FormUnDeclareCorpEvt_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            LoadUnDecCorpEvtToGrid()
            m_qEvtID = ""
            m_StockCode = ""
            ' The string is converted to a Date; the double-click handler overwrites these
            ' defaults.
            m_DecDate = "1-Jan-3000"
            m_ExDate = "1-Jan-3000"
            m_PayDate = "1-Jan-3000"
            m_Remarks = ""
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridControlUnDecCorpEvt_DoubleClick(sender As Object, e As EventArgs) Handles GridUnDecCorpEvt.DoubleClick
        Try
            m_qEvtID = GridBand1.View.GetDataRow(GridBand1.View.FocusedRowHandle).Item(0)
            m_StockCode = GridBand1.View.GetDataRow(GridBand1.View.FocusedRowHandle).Item(1)
            ' Column 3 feeds the declare date and column 2 the ex date; a non-date cell falls back
            ' to the business date, and because IIf evaluates both branches the service is called
            ' even when the cell holds a date.
            m_DecDate = IIf(IsDate(GridBand1.View.GetDataRow(GridBand1.View.FocusedRowHandle).Item(3)), GridBand1.View.GetDataRow(GridBand1.View.FocusedRowHandle).Item(3), FendarenServices.UtilityService.GetBoBizDate(0, 0))
            m_ExDate = IIf(IsDate(GridBand1.View.GetDataRow(GridBand1.View.FocusedRowHandle).Item(2)), GridBand1.View.GetDataRow(GridBand1.View.FocusedRowHandle).Item(2), FendarenServices.UtilityService.GetBoBizDate(0, 0))
            m_PayDate = IIf(IsDate(GridBand1.View.GetDataRow(GridBand1.View.FocusedRowHandle).Item(4)), GridBand1.View.GetDataRow(GridBand1.View.FocusedRowHandle).Item(4), FendarenServices.UtilityService.GetBoBizDate(0, 0))
            m_Remarks = GridBand1.View.GetDataRow(GridBand1.View.FocusedRowHandle).Item(5)

            ' Closing here hands the selected row's values back through the public fields.
            Me.Close()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
