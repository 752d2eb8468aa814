' Builds the entry form for one new miscellaneous commission transaction. The constructor fills
' the Source lookup from agent attributes fetched through the service, then loads the currency and
' agent combos. Each input has a Validating handler that sets ErrorText and cancels on bad input.
' Saving runs those handlers through ValidateChildren, rejects a contract and transaction date
' pair that already exists, then sends a one-row typed table to the service and closes. Failures
' go to HandleException, which may wrap and rethrow them.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_SDFCP

Public Class FormRAGCommissionNewEntry
    ''' <summary>
    ''' The service receives this code, so the Source lookup lists only the attributes filed under
    ''' it.
    ''' </summary>
    Private Const MiscCommSourceAttributeCode As String = "MiscCommSource"

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        LoadComboSource(SourceCombox)

        ' These loads run after InitializeComponent because they fill combos that the designer
        ' creates.
        QuickCMBLoad("CURRENCYSDF", CurrencyCombox, Nothing, Nothing, Nothing, Nothing, Nothing, 0, 0)

        QuickCMBLoad("AGENTSDF", qAgentCodeCombox, Nothing, Nothing, Nothing, Nothing, Nothing, 0, 0)

        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "New Commission Entry"
    End Sub

    ''' <summary>
    ''' DisplayMember and ValueMember are both AgentAttribute, so the shown text equals the stored
    ''' value. SaveBtn_Click can therefore save SourceCombox.Text directly. The wait form is closed
    ''' in Finally even when the load fails.
    ''' </summary>
    Private Sub LoadComboSource(combo As LookUpEdit)
        Try
            ShowWaitForm(True)
            Dim attrTbl As DataTable = GetAgentAttributes()
            combo.Properties.DataSource = attrTbl
            combo.Properties.DisplayMember = "AgentAttribute"
            combo.Properties.ValueMember = "AgentAttribute"
        Catch ex As Exception
            HandleException(ex)
        Finally
            ShowWaitForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Copies just the AgentAttribute and Description columns into a plain DataTable. An empty
    ''' service result leaves the lookup with no items rather than raising an error.
    ''' </summary>
    Private Function GetAgentAttributes() As DataTable
        Dim dt As DsProAgyBo._AgentAttributeSdfDataTable
        dt = FendarenServices.SDFCPService.GetAgentAttributeByAttributeCode(MiscCommSourceAttributeCode)
        Dim result As New DataTable
        result.Columns.Add("AgentAttribute", GetType(String))
        result.Columns.Add("Description", GetType(String))
        For Each row As DataRow In dt.Rows
            result.Rows.Add({row("AgentAttribute"), row("Description")})
        Next

        Return result
    End Function

    ''' <summary>
    ''' Rules are checked in order: blank, too long, then non-letters. Only the first rule that
    ''' fails sets the message. For example, "   " with maxLength 100 fails as blank even though its
    ''' length is 3.
    ''' </summary>
    Private Sub ValidateStringInput(editControl As TextEdit, e As CancelEventArgs, maxLength As Integer, Optional mustBeAllLetters As Boolean = False)
        If String.IsNullOrWhiteSpace(editControl.Text) Then
            e.Cancel = True
            editControl.ErrorText = "This field cannot be empty."
        ElseIf editControl.Text.Length > maxLength Then
            e.Cancel = True
            editControl.ErrorText = $"Input cannot exceed {maxLength} characters."
        ElseIf mustBeAllLetters AndAlso Not editControl.Text.All(Function(c) Char.IsLetter(c)) Then
            e.Cancel = True
            editControl.ErrorText = "Input must contain only alphabetic characters."
        End If
    End Sub

    ''' <summary>
    ''' Parsing uses the current culture. The bounds are those of the SQL Server money type.
    ''' </summary>
    Private Sub ValidateSqlMoneyInput(editControl As TextEdit, e As CancelEventArgs)
        Dim value As Decimal

        If Decimal.TryParse(editControl.Text, value) Then
            If value < -922337203685477.5808D OrElse value > 922337203685477.5807D Then
                e.Cancel = True
                editControl.ErrorText = "Value must be within the range of SQL Money (-922,337,203,685,477.5808 to 922,337,203,685,477.5807)."
            ElseIf Decimal.Round(value, 4) <> value Then
                e.Cancel = True
                editControl.ErrorText = "Value cannot have more than 4 decimal places."
            End If
        Else
            e.Cancel = True
            editControl.ErrorText = "Please enter a valid numeric value."
        End If
    End Sub

    Private Sub CommAmtEdit_Validating(sender As Object, e As CancelEventArgs) Handles CommAmtEdit.Validating
        ValidateSqlMoneyInput(CommAmtEdit, e)
    End Sub

    Private Sub MCommAmtEdit_Validating(sender As Object, e As CancelEventArgs) Handles MCommAmtEdit.Validating
        ValidateSqlMoneyInput(MCommAmtEdit, e)
    End Sub

    Private Sub ContractEdit_Validating(sender As Object, e As CancelEventArgs) Handles ContractEdit.Validating
        ValidateStringInput(ContractEdit, e, 100)
    End Sub


    ''' <summary>
    ''' Checking both EditValue and Text catches an editor that was cleared as well as one never
    ''' set.
    ''' </summary>
    Private Sub TrnDateEdit_Validating(sender As Object, e As CancelEventArgs) Handles TrnDateEdit.Validating
        If TrnDateEdit.EditValue Is Nothing OrElse String.IsNullOrWhiteSpace(TrnDateEdit.Text) Then
            e.Cancel = True
            TrnDateEdit.ErrorText = "Transaction Date cannot be empty."
        End If
    End Sub

    Private Sub SourceCombox_Validating(sender As Object, e As CancelEventArgs) Handles SourceCombox.Validating
        If SourceCombox.EditValue Is Nothing OrElse String.IsNullOrWhiteSpace(SourceCombox.Text) Then
            e.Cancel = True
            SourceCombox.ErrorText = "Source cannot be empty."
        End If
    End Sub

    Private Sub qAgentCodeCombox_Validating(sender As Object, e As CancelEventArgs) Handles qAgentCodeCombox.Validating
        If qAgentCodeCombox.EditValue Is Nothing OrElse String.IsNullOrWhiteSpace(qAgentCodeCombox.Text) Then
            e.Cancel = True
            qAgentCodeCombox.ErrorText = "Agent Code cannot be empty."
        End If
    End Sub

    Private Sub CurrencyCombox_Validating(sender As Object, e As CancelEventArgs) Handles CurrencyCombox.Validating
        If CurrencyCombox.EditValue Is Nothing OrElse String.IsNullOrWhiteSpace(CurrencyCombox.Text) Then
            e.Cancel = True
            CurrencyCombox.ErrorText = "Currency cannot be empty."
        End If
    End Sub

    ''' <summary>
    ''' ValidateChildren raises every Validating handler above, and returns False if any of them
    ''' cancelled.
    ''' </summary>
    Private Sub SaveBtn_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            ' Validate the form before saving
            If Not Me.ValidateChildren() Then
                MessageBox.Show("Please correct the errors before saving.", "Validation Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If

            ' Check for duplicate Contract and Transaction Date
            If CheckExisitingRecord(ContractEdit.Text, Date.Parse(TrnDateEdit.Text)) Then
                ' CheckExisitingRecord treats any returned row as a duplicate, so the pair must be
                ' unique before a row is built.
                MessageBox.Show("A record with the same Contract and Transaction Date already exists.", "Duplicate Record", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If

            ' Create a new data table and add a row with the user input
            Dim dTable As New DsProAgyBo._AgentMiscCommTrnDataTable
            dTable.NewRow()
            ' The Decimal.Parse calls can rely on ValidateSqlMoneyInput having already passed for
            ' both amount fields. The empty strings and 0 fill columns this form does not collect.
            ' Currency is upper-cased, and the row is stamped with Date.Now and the current user's
            ' ID.
            dTable.Add_AgentMiscCommTrnRow(
                String.Empty,
                SourceCombox.Text,
                ContractEdit.Text,
                CDate(TrnDateEdit.Text),
                qAgentCodeCombox.Text,
                String.Empty,
                String.Empty,
                Decimal.Parse(CommAmtEdit.Text),
                Decimal.Parse(MCommAmtEdit.Text),
                CurrencyCombox.Text.ToUpper,
                0,
                Date.Now,
                SecurityManager.CurrentUser.U_ID
            )

            ' Save the record to the database
            FendarenServices.SDFCPService.AddAgentMiscCommTrn(dTable)

            MessageBox.Show("New record added successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The form closes only after AddAgentMiscCommTrn returns. An exception skips this and
            ' leaves the form open with its input intact.
            Me.Close()
        Catch ex As Exception
            HandleException(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Returns True when the service finds at least one transaction for the contract on that date.
    ''' </summary>
    Private Function CheckExisitingRecord(contract As String, trnDate As Date) As Boolean
        Dim result As Boolean
        If FendarenServices.SDFCPService.GetAgentMiscCommTrn(contract, trnDate).Rows.Count > 0 Then
            result = True
        Else
            result = False
        End If
        Return result
    End Function

    ''' <summary>
    ''' CloseForm runs before ShowForm, so any earlier wait form is closed before a new one is
    ''' opened over this form.
    ''' </summary>
    Private Sub ShowWaitForm(show As Boolean)
        Try
            If show Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
            Else
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            End If
        Catch ex As Exception
            HandleException(ex)
        End Try
    End Sub

    ''' <summary>
    ''' When the PresentationPolicy says to rethrow, the exception is wrapped as the inner exception
    ''' of an ApplicationException. Raised from LoadComboSource during construction, that exception
    ''' leaves the constructor.
    ''' </summary>
    Private Sub HandleException(ex As Exception)
        If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
            Throw New ApplicationException("An error occurred in the application.", ex)
        End If
    End Sub
End Class
