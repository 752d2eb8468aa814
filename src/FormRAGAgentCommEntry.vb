' Lets the user pick a commission source and a CSV file, then asks the service to import that file
' under that source. The constructor fills the source lookup from service attribute rows before
' the form is shown. The browse button's caption also holds the chosen file path, which the import
' handler validates and passes on. Every service call runs under a wait form and sends failures
' through a shared exception policy.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraSplashScreen
Imports FendarenControls
Imports System.ComponentModel

Public Class FormRAGAgentCommEntry

    Private Const MiscCommSourceAttributeCode As String = "MiscCommSource"

    Public Sub New()
        InitializeComponent()
        ' The lookup must be bound before the form is shown, because the import handler validates
        ' the selection against this data source.
        LoadComboSource(SourceCombox)
        Me.CenterToScreen()
        ApplyUIText()
    End Sub

    Private Sub ApplyUIText()
        Dim lang = MainMdl.MYLanguage

        Me.Text = "Import Agent Commission Entry Screen"
        grpEntry.Text = "Import Agent Commission Entry"
        lblSource.Text = "Source :"
        ' An empty caption means no file has been chosen yet, so import validation fails until the
        ' user browses for a file.
        BtnBrowse.Text = ""
        btnImport.Text = "Import File"
    End Sub

    Private Sub LoadComboSource(combo As LookUpEdit)
        Try
            ShowWaitForm(True)
            Dim agentAttributes As DataTable = GetAgentAttributes()

            combo.Properties.DataSource = agentAttributes
            combo.Properties.DisplayMember = "AgentAttribute"
            combo.Properties.ValueMember = "AgentAttribute"

        Catch ex As Exception
            HandleException(ex)
        Finally
            ShowWaitForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' The typed service rows are copied into a plain DataTable with only the two columns the
    ''' lookup needs. The import handler can then read the source back with TryCast to DataTable.
    ''' </summary>
    Private Function GetAgentAttributes() As DataTable
        Dim agentAttributesTable As FendarenServiceRef.RS_SDFCP.DsProAgyBo._AgentAttributeSdfDataTable = FendarenServiceRef.FendarenServices.SDFCPService.GetAgentAttributeByAttributeCode(MiscCommSourceAttributeCode)

        Dim agentAttributes As New DataTable()
        agentAttributes.Columns.Add("AgentAttribute", GetType(String))
        agentAttributes.Columns.Add("Description", GetType(String))

        For Each attributeRow As DataRow In agentAttributesTable.Rows
            agentAttributes.Rows.Add(attributeRow("AgentAttribute"), attributeRow("Description"))
        Next

        Return agentAttributes
    End Function

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnImport.Click
        Dim isValidAttribute = False
        If SourceCombox.Properties.DataSource IsNot Nothing Then
            Dim attributesDT As DataTable = TryCast(SourceCombox.Properties.DataSource, DataTable)

            If attributesDT IsNot Nothing AndAlso SourceCombox.EditValue IsNot Nothing Then
                ' The selection counts as valid only if some row's AgentAttribute equals the edit
                ' value's text. For example, an edit value of "X" passes only when a row holds
                ' "X".
                isValidAttribute = attributesDT.AsEnumerable().Any(Function(row) row.Field(Of String)("AgentAttribute") = SourceCombox.EditValue.ToString())
            End If
        End If

        If Not isValidAttribute Then
            XtraMessageBox.Show(Me, "Please select a valid source.", "Validation Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If SourceCombox.EditValue Is Nothing OrElse String.IsNullOrWhiteSpace(SourceCombox.Text) Then
            XtraMessageBox.Show(Me, "Please select a source.", "Validation Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' ".csv" is the placeholder file name the browse handler preloads, so a caption equal to
        ' it counts as no file.
        If String.IsNullOrWhiteSpace(BtnBrowse.Text) OrElse BtnBrowse.Text = ".csv" Then
            XtraMessageBox.Show(Me, "Please select a file to import.", "Validation Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Try
            ShowWaitForm(True)
            FendarenServiceRef.FendarenServices.SDFCPService.ImportAgentMiscCommTrn(BtnBrowse.Text, SourceCombox.EditValue.ToString())

            ShowWaitForm(False)
            XtraMessageBox.Show(Me, "File imported successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The form closes only after a successful import. On failure it stays open so the user
            ' can retry.
            Me.Close()
        Catch ex As Exception
            ShowWaitForm(False)
            HandleException(ex)
        End Try
    End Sub

    Private Sub ShowWaitForm(show As Boolean)
        Try
            If show Then
                ' Closing any open wait form first, without throwing when none is open, keeps a
                ' second wait form from stacking on top of an existing one.
                SplashScreenManager.CloseForm(False)
                SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
            Else
                SplashScreenManager.CloseForm(False)
            End If
        Catch ex As Exception
            HandleException(ex)
        End Try
    End Sub

    Private Sub HandleException(ex As Exception)
        ' When the policy returns True, the exception is wrapped and rethrown. Otherwise it stops
        ' here.
        If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
            Throw New ApplicationException("An error occurred in the application.", ex)
        End If
    End Sub

    Private Sub BtnBrowse_Click(sender As Object, e As EventArgs) Handles BtnBrowse.Click
        Try
            FileDlgCsv.Filter = "CSV Files (*.csv)|*.csv|All Files (*.*)|*.*" 'Set a filter that allows all files
            FileDlgCsv.Title = "Select a CSV File"
            FileDlgCsv.FileName = ".csv"
            If FileDlgCsv.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Cancelling clears the caption, so a previously chosen path is dropped and the
                ' import handler rejects the attempt.
                BtnBrowse.Text = FileDlgCsv.FileName
            Else BtnBrowse.Text = ""
            End If

        Catch ex As Exception
            HandleException(ex)
        End Try
    End Sub


End Class
