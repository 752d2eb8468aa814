' This form lists the counterparties from the service that have a matching file in the PHM Temp
' folder, and lets the user move the selected files back to Files or on to Archive. LoadFiles
' fetches the counterparties, scans Temp through GetFileList, and matches each counterparty's BIC
' against the middle part of each file name. Counterparties with no match are marked "File Not
' Found" and filtered out before the grid is bound. UnDoFile and ArchiveFile both move files and
' then call LoadFiles again, so the grid is rebuilt from the folder contents after every move.
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_SDFCP
Imports FendarenMultilingual
Imports System.IO
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraEditors

Public Class FormPHMFileMngt

#Region "Variables"

    Dim DTFTPFiles As New DataTable
    Dim DTBroker As New dsSDFCP.aaAAACounterPartySdfDataTable

    ''' <summary>
    ''' This is read once when the form is constructed. Every folder path is built by appending
    ''' "Temp\", "Files\" or "Archive\" directly, so the setting must end with a path separator.
    ''' </summary>
    Dim sPHMPath As String = FendarenServices.UtilityService.GetCompanySetting("PortHoldMatchPath")
    Dim sCol As String

#End Region


    Public Sub New()
        'This call is required by the designer.
        Me.InitializeComponent()
        Me.ApplyUIText()

        ' GetFileList writes these three columns by name, so the names here must stay in step with
        ' it.
        sCol = "BICCode|ValueDate|FileName"
        Call ModClientUtility.QuickDTColumn(Me.DTFTPFiles, Me.sCol)
        Me.DTFTPFiles.TableName = "Files"

        ' LoadFiles needs the file table's columns to exist, so it runs only after they are
        ' created.
        Call Me.LoadFiles()
    End Sub

    Private Sub ApplyUIText()
        Dim loLanguage As Class_EN_US = MainMdl.MYLanguage

        Me.Text = loLanguage.Hdr_PHMFileMngt      '"PHM File"
        Me.LblTitle.Text = loLanguage.Hdr_PHMFileMngt

        Me.gvColFileName.Caption = loLanguage.Col_Files
        Me.gvColBICCode.Caption = loLanguage.Col_ExtCustCode
        Me.gvColCPCode.Caption = loLanguage.Col_CustodianCode

        Me.BtnRefresh.Text = loLanguage.Btn_Refresh       '"Refresh"
        Me.BtnUndo.Text = loLanguage.Btn_Undo       '"Undo"
        Me.BtnArchive.Text = loLanguage.Btn_Archive       '"Archive"

        Me.BtnRefresh.SuperTip = ModClientUtility.GetSuperTips(loLanguage.Stt_Refresh, loLanguage.Stc_Refresh)
        Me.BtnUndo.SuperTip = ModClientUtility.GetSuperTips(loLanguage.Btn_Undo, loLanguage.Stc_PHMUndoFile)
        Me.BtnArchive.SuperTip = ModClientUtility.GetSuperTips(loLanguage.Btn_Archive, loLanguage.Stc_PHMArchiveFile)

        loLanguage = Nothing
    End Sub

    Private Sub Initialise()
        Me.DTFTPFiles.Clear()
        Me.GridBroker.DataSource = Nothing
    End Sub

    Private Sub GetFileList()
        Dim drFTP As DataRow
        Dim sGetFileName As String()

        Try
            Me.DTFTPFiles.Clear()

            ' Only the top level of Temp is listed. A missing Temp folder raises an exception,
            ' which goes to the presentation policy.
            Dim arrPHMFilesArchieve = My.Computer.FileSystem.GetFiles(Me.sPHMPath & "Temp\")
            For Each sPHMFile In arrPHMFilesArchieve
                ' A name such as "A_B_C.csv" gives the parts "A", "B" and "C.csv". The extension
                ' stays in the value date.
                sGetFileName = Path.GetFileName(sPHMFile).Split("_")
                ' Names with fewer or more than two underscores are skipped. This split keeps
                ' empty parts, so "A__B_C" has four parts and is dropped.
                If sGetFileName.Length = 3 Then
                    drFTP = Me.DTFTPFiles.NewRow
                    drFTP("BICCode") = sGetFileName(1)
                    drFTP("ValueDate") = sGetFileName(2)
                    drFTP("FileName") = Path.GetFileName(sPHMFile)
                    Me.DTFTPFiles.Rows.Add(drFTP)
                End If

            Next


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub LoadFiles()

        Try
            Me.GridBroker.DataSource = Nothing

            ' This empty table is replaced straight away by the service result on the next line.
            Me.DTBroker = New dsSDFCP.aaAAACounterPartySdfDataTable

            Me.DTBroker = FendarenServices.SDFCPService.GetCounterPartyByPHM()

            Dim colStatus As DataColumn = New DataColumn("Status", GetType(String))
            Me.DTBroker.Columns.Add(colStatus)

            Dim colFileName As DataColumn = New DataColumn("FileName", GetType(String))
            Me.DTBroker.Columns.Add(colFileName)

            Me.GetFileList()

            ' For each counterparty, the files are scanned in order and the first match wins. A
            ' non-match writes the sentinel, but a later match overwrites it. For files "A_X_1"
            ' and "A_Y_1" and counterparty BIC "Y", the first pass sets "File Not Found" and the
            ' second sets "A_Y_1".
            For i As Integer = 0 To Me.DTBroker.Rows.Count - 1

                If Me.DTFTPFiles.Rows.Count <> 0 Then
                    For iInd = 0 To Me.DTFTPFiles.Rows.Count - 1

                        If Me.ChekFileExist_NamingConventionRule(Me.DTFTPFiles(iInd).Item("FileName").ToString(), Me.DTBroker(i).BICCode) = True Then

                            Me.DTBroker(i)("FileName") = Me.DTFTPFiles(iInd).Item("FileName").ToString().ToUpper()
                            Exit For
                        Else

                            Me.DTBroker(i)("FileName") = "File Not Found"
                        End If
                    Next
                Else

                    Me.DTBroker(i)("FileName") = "File Not Found"
                End If
            Next

            'Filtering File Not Found Rows
            Me.DTBroker.DefaultView.RowFilter = "FileName <> 'File Not Found'"

            ' ToTable copies only the rows the filter keeps, so the grid is bound to a new table
            ' rather than to DTBroker itself.
            Me.GridBroker.DataSource = Me.DTBroker.DefaultView.ToTable
            Me.GridViewBroker.BestFitColumns()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when the name has exactly three non-empty "_" parts and the middle part equals
    ''' the BIC, ignoring case. If the policy swallows an exception, the function returns the
    ''' default False.
    ''' </summary>
    Private Function ChekFileExist_NamingConventionRule(ByVal v_sSourceString As String, ByVal v_sBroker_BIC As String) As Boolean
        Try
            ' Unlike the split in GetFileList, this one drops empty parts. A file "_B_C" is listed
            ' there, but here it yields only two parts and never matches.
            Dim sResultString As String() = v_sSourceString.Split(New String() {"_"}, StringSplitOptions.RemoveEmptyEntries)
            If sResultString.Length = 3 Then
                If sResultString(1).ToUpper = v_sBroker_BIC.ToUpper Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function


    ''' <summary>
    ''' For each selected grid row, the file is moved from Temp back to Files. A file already in
    ''' Files is overwritten, and a file no longer in Temp is skipped without notice.
    ''' </summary>
    Private Sub UnDoFile()
        Dim Source As String = Me.sPHMPath & "Temp\"
        Dim Target As String = Me.sPHMPath & "Files\"

        For i = 0 To Me.GridViewBroker.RowCount - 1
            If Me.GridViewBroker.IsRowSelected(i) Then
                ' This reads the uppercased name stored by LoadFiles, not the name exactly as it
                ' appears on disk.
                Dim sFileName As String = Me.GridViewBroker.GetRowCellValue(i, "FileName")

                If sFileName <> "File Not Found" Then

                    If System.IO.File.Exists(Source & sFileName) Then
                        ' File.Move fails when the target already exists, so any existing copy is
                        ' deleted first.
                        If System.IO.File.Exists(Target & sFileName) Then System.IO.File.Delete(Target & sFileName)
                        System.IO.File.Move((Source & sFileName), (Target & sFileName))
                    End If
                End If
            End If
        Next

        Me.LoadFiles()
    End Sub


    ''' <summary>
    ''' This works the same way as UnDoFile, but the target is the Archive folder.
    ''' </summary>
    Private Sub ArchiveFile()
        Dim Source As String = Me.sPHMPath & "Temp\"
        Dim Target As String = Me.sPHMPath & "Archive\"

        For i = 0 To Me.GridViewBroker.RowCount - 1
            If Me.GridViewBroker.IsRowSelected(i) Then
                Dim sFileName As String = Me.GridViewBroker.GetRowCellValue(i, "FileName")

                If sFileName <> "File Not Found" Then

                    If System.IO.File.Exists(Source & sFileName) Then
                        If System.IO.File.Exists(Target & sFileName) Then System.IO.File.Delete(Target & sFileName)
                        System.IO.File.Move((Source & sFileName), (Target & sFileName))
                    End If
                End If
            End If
        Next

        Me.LoadFiles()
    End Sub

    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs) Handles BtnRefresh.Click
        Try
            ' Clearing first means a failing reload leaves an empty grid rather than stale rows.
            Me.Initialise()
            Me.LoadFiles()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnUnDo_Click(sender As Object, e As EventArgs) Handles BtnUndo.Click
        Try
            Me.UnDoFile()
            ' The "done" message appears even when no row was selected or no file was moved.
            MessageBox.Show(MYLanguage.Str_Done, MYLanguage.Btn_FilesMngt, MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnArchive_Click(sender As Object, e As EventArgs) Handles BtnArchive.Click
        Try
            Me.ArchiveFile()
            ' As with Undo, the confirmation is shown regardless of how many files were actually
            ' archived.
            MessageBox.Show(MYLanguage.Str_Done, MYLanguage.Btn_FilesMngt, MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


End Class
