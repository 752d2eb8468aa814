' Lets the user filter position transactions by transaction code, date range and two lookup codes,
' tick rows in a grid, and stamp them with a batch ID. LoadGrid fills the shared DTTrn table and
' adds a Select column. BtnSave_Click counts the ticked rows in that same table and sends it with
' the batch ID to the transaction service. Both lookups share one ButtonPressed and one
' ProcessNewValue handler, which reload them through LoadCmb.
Imports FendarenServiceRef

Public Class UCRPBatchNoAllocation
    ''' <summary>
    ''' Holds the rows from the last LoadGrid call, so a save acts on what the grid last showed.
    ''' </summary>
    Dim DTTrn As New DataTable
    Dim dtBoBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)

    Sub New()

        Try
            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Me.ComboBoxEditTranCode.SelectedIndex = 0
            ' The start date comes from the same service called with (0, -1), and the end date
            ' from the (0, 0) value in dtBoBizDate.
            Me.dtpAccDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, -1)
            Me.DtpEndDate.DateTime = dtBoBizDate
            Me.txtBatchID.Text = ""
            Me.txtBatchID.Enabled = True
            Me.chkAutoAssign.Checked = False

            AddHandler cmbAccountCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
            AddHandler cmbFundCode.ButtonPressed, AddressOf CmbControl_ButtonPressed

            AddHandler cmbAccountCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
            AddHandler cmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

            LoadCmb(cmbAccountCode, "")
            LoadCmb(cmbFundCode, "")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
    Public Sub LoadCmb(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional v_sKey As String = "")
        Try
            ' Picks the lookup source by control name, so a control with any other name is left
            ' unloaded.
            Select Case v_ObjCmb.Name
                Case "cmbFundCode"
                    ModClientUtility.QuickCMBLoad("STOCKSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "cmbAccountCode"
                    ModClientUtility.QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub CmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCmb(sender, "")
                LoadCmb(sender, "")
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
                sender.EditValue = ""
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Reloads the list keyed on the typed text, then reopens the popup so the narrowed
            ' list shows.
            If sender.Text IsNot Nothing Then
                Call LoadCmb(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        Call LoadGrid()
    End Sub

    Public Sub LoadGrid()
        Try
            ' "ALL" or an empty lookup is sent as "%%" rather than as a value. For example, with
            ' no fund picked, sStockCode = "%%".
            Dim sTrnCode As String = IIf(Me.ComboBoxEditTranCode.Text = "ALL", "%%", Me.ComboBoxEditTranCode.Text)
            Dim dtStartDate As Date = Me.dtpAccDate.DateTime
            Dim dtEndDate As Date = Me.DtpEndDate.DateTime
            Dim sPFCode As String = IIf(Convert.ToString(Me.cmbAccountCode.EditValue) = "", "%%", Convert.ToString(Me.cmbAccountCode.EditValue))
            Dim sStockCode As String = IIf(Convert.ToString(Me.cmbFundCode.EditValue) = "", "%%", Convert.ToString(Me.cmbFundCode.EditValue))

            ' Cleared first so that when the query returns no rows, the grid stays empty and
            ' BtnSave_Click sees a Nothing data source.
            Me.GridControlEdit.DataSource = Nothing
            DTTrn = FendarenServices.TransactionService.GetPosTrnForEditingScreen(sTrnCode, dtStartDate, dtEndDate, sPFCode, sStockCode)

            If DTTrn.Rows.Count < 1 Then
                Exit Sub
            End If

            ' Added to each freshly fetched table with every row set to False, so ticks never
            ' carry over from an earlier load.
            Dim dcSelect As New DataColumn("Select", GetType(Boolean))
            DTTrn.Columns.Add(dcSelect)
            For i As Integer = 0 To DTTrn.Rows.Count - 1
                DTTrn(i).Item("Select") = False
            Next
            Me.GridControlEdit.DataSource = DTTrn
            Me.GridViewEdit.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub chkAutoAssign_CheckedChanged(sender As Object, e As EventArgs) Handles chkAutoAssign.CheckedChanged
        If Me.chkAutoAssign.Checked = True Then
            Me.txtBatchID.Text = ""
            Me.txtBatchID.Enabled = False
        Else
            Me.txtBatchID.Enabled = True
        End If
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            If Me.GridControlEdit.DataSource Is Nothing Then
                MessageBox.Show(MYLanguage.Str_NoRecordFoundMsg, MYLanguage.Str_NoRecord, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' With auto assign on, txtBatchID has been cleared and disabled, so an empty batch ID
            ' is sent deliberately.
            If chkAutoAssign.Checked = False And Me.txtBatchID.Text = "" Then
                MessageBox.Show("Please insert self define Batch ID before save or check auto assign batch id.", "Stop", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            Dim sBatchID As String = Me.txtBatchID.Text
            Dim sErr As String = ""

            Dim intEnd As Integer

            ' For example, three rows with two ticked gives intEnd = 2 and the update goes ahead;
            ' with none ticked it stops with a message.
            For i As Integer = 0 To DTTrn.Rows.Count - 1
                If DTTrn(i).Item("Select") = True Then
                    intEnd += 1
                End If
            Next

            If intEnd = 0 Then
                MessageBox.Show(MYLanguage.Str_SelectRecordtoProceed, MYLanguage.Str_NoRecordSelected, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                Dim bPass As Boolean = False
                If intEnd > 0 Then
                    ' The whole table, Select column included, goes to the service; on failure the
                    ' service's message comes back through sErr.
                    bPass = FendarenServices.TransactionService.UpdateTransactionBatchID(DTTrn, sBatchID, sErr)
                    If bPass Then
                        MessageBox.Show("Transaction batch id updated as " & sBatchID, "Done", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ' Reloading fetches fresh rows and resets every tick to False.
                        Me.LoadGrid()
                    Else
                        MessageBox.Show(sErr, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If

                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
