' A Windows form lets the user pick an upload option, choose files through a dialog filtered by
' that option, and send each file to a remote utility service. The constructor loads the options
' from the service and sets up a one-column list, and Load then selects the first option. Browse
' adds chosen paths to the list. Save confirms, streams each file to the service with the option
' code and current user id, then clears the list and closes. Handler exceptions go to
' ExceptionPolicy under "PresentationPolicy" and are rethrown only when it returns True.
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_SDFGeneral
Public Class FormGeneralFileUploader

    Public Sub New()
        MyBase.New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
    End Sub

    ''' <summary>
    ''' Runs from the constructor, so the service is queried once per form instance, before the Load
    ''' handler sets ItemIndex.
    ''' </summary>
    Private Sub ApplyUIText()

        '---File Option Lookup
        Dim dt As dsSDFGeneral.aaAAAFileUploadOptionSdfDataTable = FendarenServices.SDFGeneralService.GetFileUploadOptionSdf()
        LookupFileOption.Properties.DataSource = dt
        ' OptionCode becomes the lookup's EditValue, which Save passes to UploadFile as the
        ' option. The FileFilter column is read by Browse as the dialog filter.
        LookupFileOption.Properties.ValueMember = "OptionCode"
        LookupFileOption.Properties.DisplayMember = "OptionName"
        LookupFileOption.Properties.NullText = "<Please select an option>"
        LookupFileOption.Properties.Columns.Add(New LookUpColumnInfo("OptionName"))
        LookupFileOption.Properties.Columns.Add(New LookUpColumnInfo("FileFilter"))

        '--- File Listview
        Dim column As New ColumnHeader()
        column.Text = ""
        column.Name = "col1"
        ListViewSelectedFiles.Columns.Add(column)
        ListViewSelectedFiles.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        ListViewSelectedFiles.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        ListViewSelectedFiles.HeaderStyle = ColumnHeaderStyle.None

    End Sub

    Private Sub BtnBrowse_Click(sender As Object, e As EventArgs) Handles BtnBrowse.Click
        Try
            Dim openFileDialog As New OpenFileDialog()
            Dim fileFilter As String = "All files (*.*)|*.*"
            ' With no option selected, or a key that matches no row, curRow is Nothing and the
            ' dialog keeps the all-files filter.
            Dim curRow As Object = LookupFileOption.Properties.GetDataSourceRowByKeyValue(LookupFileOption.EditValue)
            If Not curRow Is Nothing Then
                fileFilter = CStr(curRow("FileFilter"))
            End If
            openFileDialog.Filter = fileFilter
            openFileDialog.Multiselect = True
            openFileDialog.Title = "Select files"
            If openFileDialog.ShowDialog() = DialogResult.OK Then
                ' Paths are appended without checking for duplicates, so choosing the same file
                ' twice lists it twice and Save uploads it twice.
                For Each fileName As String In openFileDialog.FileNames
                    Try
                        ListViewSelectedFiles.Items.Add(fileName)
                    Catch ex As Exception
                        MessageBox.Show("Error: " & ex.Message)
                    End Try

                Next
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub FormGeneralFileUploader_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            LookupFileOption.ItemIndex = 0

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            If ListViewSelectedFiles.Items.Count <= 0 Then
                XtraMessageBox.Show("Please select at least one file to upload", MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If


            ' The count includes any blank items, but cntUploadFiles only counts files actually
            ' sent, so the two numbers can differ.
            If XtraMessageBox.Show("Do you wish to upload " & ListViewSelectedFiles.Items.Count & " file(s) to the server?", "Confirm upload file(s)", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Return
            End If

            Dim cntUploadFiles As Integer = 0
            For Each item As ListViewItem In ListViewSelectedFiles.Items
                If Not String.IsNullOrEmpty(item.Text) Then
                    ' FileShare.ReadWrite lets the file open even while another process writes to
                    ' it. The Using block closes each stream before the next file opens.
                    Using stream As FileStream = File.Open(item.Text, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                        FendarenServices.UtilityService.UploadFile(Path.GetFileName(item.Text), CStr(LookupFileOption.EditValue), SecurityManager.CurrentUser.U_ID, stream)
                        cntUploadFiles += 1
                    End Using
                End If
            Next

            ' This line runs only if every upload succeeds. If one throws, the loop stops, the
            ' list keeps all entries, including files already sent, and the form stays open.
            ListViewSelectedFiles.Items.Clear()
            XtraMessageBox.Show(cntUploadFiles.ToString & " file(s) uploaded.", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnClearSelectedFiles_Click(sender As Object, e As EventArgs) Handles BtnClearSelectedFiles.Click
        Try
            ListViewSelectedFiles.Items.Clear()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
