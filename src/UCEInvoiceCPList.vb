' A user control that lists e-invoice counterparties in a grid and wires the grid's add, edit,
' duplicate, delete and refresh events to dialogs and service calls. Load defines the columns and
' then calls FillGrid, which fetches the whole table from the portfolio service and binds it.
' Every handler that opens a dialog or deletes calls FillGrid afterwards, so the grid shows the
' service's current data. Errors go to ExceptionPolicy under "PresentationPolicy" and are rethrown
' only when it returns True.
Imports FendarenServiceRef

Partial Public Class UCEInvoiceCPList
#Region "Override default"
    Private Sub ApplyUIText()
        ' This needs GridUC1 to exist, which is why the constructor calls it only after
        ' InitializeComponent.
        GridUC1._Title = MYLanguage.Hdr_EInvoiceCP
    End Sub

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        'Setting Text
        ApplyUIText()
    End Sub
    Private Sub UCStrategyList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The handlers below read "CounterPartyCode" and "CounterPartyName" back by these
            ' field names, so renaming a field here means changing those reads as well.
            GridUC1._AddColumn(MYLanguage.Col_CounterPartyCode, "CounterPartyCode", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_CounterPartyName, "CounterPartyName", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_TIN, "TIN", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_RegistrationNo, "RegistrationNo", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_SSTNo, "SSTNo", 100, True)

            FillGrid()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub GridUC1__DeleteRecord() Handles GridUC1._DeleteRecord
        Try
            ' The handler does anything only when a row with a non-negative handle has focus.
            If GridUC1._GridView.FocusedRowHandle >= 0 Then
                ' The prompt shows both the code and the name, and the delete runs only if the
                ' user answers Yes.
                If MessageBox.Show(MYLanguage.Str_DeleteRequest & " - " & GridUC1._GridView.GetFocusedRowCellValue("CounterPartyCode").ToString & " (" & MYLanguage.Str_CounterParty & " = " & GridUC1._GridView.GetFocusedRowCellValue("CounterPartyName").ToString & ")?", MYLanguage.Stt_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                    Dim TempDs As New FendarenServiceRef.RS_RadarPortFolio.DsProGenGST.aaAAAEInvoiceCounterPartySdfDataTable
                    ' The record is deleted by its code alone, and the grid is then reloaded from
                    ' the service.
                    FendarenServices.RadarPortFolioService.DeleteEInvoiceCPByCPCode(GridUC1._GridView.GetFocusedRowCellValue("CounterPartyCode").ToString)
                    FillGrid()
                End If
            End If
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub GridUC1__Duplicate() Handles GridUC1._Duplicate
        Try
            If GridUC1._GridView.FocusedRowHandle >= 0 Then
                ' The focused row's code and name are handed to the duplicate dialog as the source
                ' record.
                Dim _selectedCounterPartyCode As String = CStr(GridUC1._GridView.GetFocusedRowCellValue("CounterPartyCode"))
                Dim _selectedCounterPartyName As String = CStr(GridUC1._GridView.GetFocusedRowCellValue("CounterPartyName"))

                Dim f As New FormEInvoiceCounterPartyDuplicate
                f.SetSourceCPCode(_selectedCounterPartyCode, _selectedCounterPartyName)
                ' ShowDialog blocks until the dialog closes, so the refresh below picks up
                ' whatever it saved.
                f.ShowDialog()
                FillGrid()
            End If
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub GridUC1__EditRecord() Handles GridUC1._EditRecord
        Try
            If GridUC1._GridView.FocusedRowHandle >= 0 Then

                Dim f As New FormEInvoiceCP(GridUC1._GridView.GetFocusedRowCellValue("CounterPartyCode").ToString)
                f.ShowDialog()
                FillGrid()
            End If
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub GridUC1__FillGrid() Handles GridUC1._FillGrid
        Try
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub GridUC1__NewRecord() Handles GridUC1._NewRecord
        Try
            ' An empty code is passed here, where the edit handler passes the focused row's code.
            Dim f As New FormEInvoiceCP("")
            f.ShowDialog()
            FillGrid()
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub FillGrid()
        Try
            Dim ds As New FendarenServiceRef.RS_RadarPortFolio.DsProGenGST.aaAAAEInvoiceCounterPartySdfDataTable

            ' This replaces the empty table built on the line above with the service's result.
            ds = FendarenServices.RadarPortFolioService.GetEInvoiceCP
            ' The focused handle is saved before rebinding so it can be restored afterwards, and
            ' any error while restoring it is ignored so the refresh still finishes.
            Dim rowhandle As Integer = GridUC1._GridView.FocusedRowHandle()
            GridUC1._Grid.DataSource = ds

            If rowhandle >= 0 Then
                Try
                    GridUC1._GridView.FocusedRowHandle = rowhandle
                Catch ex As Exception

                End Try
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region
End Class
