' A user control that lists bank accounts in a grid and lets the user add, edit, delete and
' refresh them. FillGrid pulls the twelve columns from a lookup service and rebinds the grid;
' every add, edit and delete path calls it again afterwards so the grid shows the stored data. An
' account is identified by four values, the account number, CP code, payment entity and currency
' code, which are read from the focused row for both editing and deleting. Each handler hands any
' exception to the "PresentationPolicy" and rethrows only when that call returns True.
Imports DevExpress.XtraReports.UI
Imports System.Linq
Imports ObreRo.FendarenMultilingual
Imports FendarenServiceRef

Public Class UCBankAcc
    Private Sub UCBankAcc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Each field name must match a column in the pipe-separated list FillGrid requests, or
            ' the column stays empty.
            GridUC2._AddColumn("Bank Account No", "qBankAccNo", 100, True)
            GridUC2._AddColumn("Bank Account Name", "BankAccName", 100, True)
            GridUC2._AddColumn("CP Code", "qCPCode", 100, True)
            GridUC2._AddColumn("Fund Code", "qFundCode", 100, True)
            GridUC2._AddColumn("Payment Entity", "PaymentEntity", 100, True)
            GridUC2._AddColumn("BankGL", "BankGL", 100, True)
            GridUC2._AddColumn("Currency Code", "qCurrencyCode", 100, True)
            GridUC2._AddColumn("Dedicated Bank", "DedicatedBank", 100, True)
            GridUC2._AddColumn("Local Defaulted Bank", "DefaultedBankLoc", 100, True)
            GridUC2._AddColumn("Foreign Defaulted Bank", "DefaultedBankFor", 100, True)
            GridUC2._AddColumn("Dist. Defaulted Bank", "DefaultedBankDist", 100, True)
            GridUC2._AddColumn("BankFlag", "BankFlag", 100, True)

            ' Hides the grid control's first toolbar button.
            GridUC2.ToolStripButton1.Visible = False

            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridUC2__FillGrid() Handles GridUC2._FillGrid
        Try
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridUC2__NewRecord() Handles GridUC2._NewRecord
        Try

            ' IsEdit is False here, and the dialog gets no key values, so it opens for a new
            ' account.
            Dim frmBA As New FormBankAccount2
            frmBA.IsEdit = False

            With frmBA
                ' ShowDialog blocks until the form closes, so the dispose and the refresh only run
                ' once the user is done.
                .ShowDialog()
                .Dispose()

            End With

            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs)
        Try
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridUC2__EditRecord() Handles GridUC2._EditRecord
        Try
            GridMain_DoubleClick(Me, New System.EventArgs)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridMain_DoubleClick(sender As Object, e As System.EventArgs)
        Try
            ' A negative handle means no data row is focused, for example on an empty grid, so
            ' there is nothing to edit.
            If GridUC2._GridView.FocusedRowHandle < 0 Then Exit Sub

            Dim frmBA As New FormBankAccount2

            ' The same four key values are used by the delete handler to fetch the stored record.
            frmBA.SetBankAccNo(GridUC2._GridView.GetFocusedRowCellValue("qBankAccNo"))
            frmBA.SetCPCode(GridUC2._GridView.GetFocusedRowCellValue("qCPCode"))
            frmBA.SetPaymentEntity(GridUC2._GridView.GetFocusedRowCellValue("PaymentEntity"))
            frmBA.SetCurrencyCode(GridUC2._GridView.GetFocusedRowCellValue("qCurrencyCode"))

            With frmBA
                .ShowDialog()
                .Dispose()
            End With


            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridUC2__DeleteRecord() Handles GridUC2._DeleteRecord
        Try
            If GridUC2._GridView.FocusedRowHandle < 0 Then Exit Sub
            ' Read from the focused row before the confirmation, so they describe the row the user
            ' chose.
            Dim qBankAccNo As String = GridUC2._GridView.GetRowCellValue(GridUC2._GridView.FocusedRowHandle, "qBankAccNo")
            Dim qCPCode As String = GridUC2._GridView.GetRowCellValue(GridUC2._GridView.FocusedRowHandle, "qCPCode")
            Dim PaymentEntity As String = GridUC2._GridView.GetRowCellValue(GridUC2._GridView.FocusedRowHandle, "PaymentEntity")
            Dim qCurrencyCode As String = GridUC2._GridView.GetRowCellValue(GridUC2._GridView.FocusedRowHandle, "qCurrencyCode")

            If MessageBox.Show("Delete Bank Account: " & qBankAccNo & " ?", "Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub

            Dim dt As FendarenServiceRef.RS_SDFAccounting.dsSDFAccounting.aaAAABankAccountSdfDataTable
            ' Fetches the record by its four-part key; if it no longer exists, the method returns
            ' without a message.
            dt = FendarenServices.SDFAccoutingService.GetBankAccByPK(qBankAccNo, qCPCode, PaymentEntity, qCurrencyCode)
            If dt.Rows.Count = 0 Then Exit Sub

            ' Delete only marks the row as deleted in the table; the change is stored when the
            ' table is passed to UpdateBankAccNo.
            dt.Rows(0).Delete()

            Dim msErr As String = ""
            FendarenServices.SDFAccoutingService.UpdateBankAccNo(dt)

            If msErr = "" Then
                FillGrid()
            Else
                MessageBox.Show(msErr)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub FillGrid()
        Try
            Dim dt As New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable

            ' The first argument lists the wanted columns separated by "|" and the second names
            ' the source table.
            dt = FendarenServices.UtilityService.GetLookUpData("qBankAccNo|BankAccName|qCPCode|qFundCode|PaymentEntity|BankGL|qCurrencyCode|DedicatedBank|DefaultedBankLoc|DefaultedBankFor|DefaultedBankDist|BankFlag", "aaAAABankAccountSdf", Nothing, Nothing, Nothing, Nothing)

            ' The focused handle is saved before rebinding, because assigning a new DataSource
            ' resets focus.
            Dim FocusedRow As Integer = GridUC2._GridView.FocusedRowHandle
            GridUC2._Grid.DataSource = dt

            If FocusedRow >= 0 Then
                ' An error while restoring focus is ignored, so a handle that no longer fits, for
                ' example after the last row was deleted, does not stop the refresh.
                Try
                    GridUC2._GridView.FocusedRowHandle = FocusedRow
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
