' Lets the user browse a tree of Excel report templates the current user may open, fetch the
' chosen template and its .xla add-ins into a local folder, and open it in Excel. On Load,
' FillSDFTree asks the report service for the permitted tree and builds it through
' CreateSDFTreeNode, storing each node's AWT_AW_ID in its Tag. A double-click passes that Tag to
' GetReportWizardRecord to get the file name, copies or downloads the files, then starts Excel
' with auto-open macros. btnDownloadAll force-refreshes every add-in and every report reachable
' from the tree. Both paths report progress in ListBoxActionLog and use the same local report
' directory and the fixed add-in folder.
Imports DevExpress.XtraEditors
Imports Ionic.Zip
Imports Microsoft.Office.Interop
Imports FendarenServiceRef
Imports System.IO
Imports FendarenMultilingual
Imports Fendaren_Common_Lib

Public Class UCRRExcelMain

    ''' <summary>
    ''' Fixed local folder for the add-in files and their zip. It is used both when a single report
    ''' is opened and by the bulk download, and it is also named in the confirmation prompt and the
    ''' log messages.
    ''' </summary>
    Private Const xllAddinDirectoryPath As String = "C:\xllAddin"

#Region "Controls Events"

    ''' <summary>
    ''' Fills TreeSDF with the root rows (parent id -1) and recurses into each one. Every call works
    ''' on the one DefaultView of the same table, so its RowFilter is shared state that each level
    ''' must restore after descending.
    ''' </summary>
    Private Sub FillSDFTree()
        Try
            Dim DT As New RS_RadarReport.dsClReportWizard._ReportWizardTreeDataTable
            Dim NewNode As TreeNode
            Dim i As Integer

            DT = FendarenServices.RadarReportService.GetReportWizardTreeWithPermission(SecurityManager.CurrentUser.U_ID)
            ' A parent id of -1 marks a root row. For example, rows with AWT_AWT_ID -1 become the
            ' top-level nodes.
            DT.DefaultView.RowFilter = "AWT_AWT_ID=-1"

            For i = 0 To (DT.DefaultView.Count - 1)
                NewNode = New TreeNode
                NewNode.Text = DT.DefaultView(i)("AWT_Title").ToString
                NewNode.ImageIndex = DT.DefaultView(i)("AWT_Icon")
                NewNode.SelectedImageIndex = DT.DefaultView(i)("AWT_Icon")
                NewNode.Tag = DT.DefaultView(i)("AWT_AW_ID")
                NewNode.ToolTipText = DT.DefaultView(i)("AWT_ToolTip").ToString

                TreeSDF.Nodes.Add(NewNode)
                ' The recursive call leaves the view filtered to this node's children. The next
                ' line puts the root filter back so that DefaultView(i) on the next pass indexes
                ' the root rows again and not a child list.
                CreateSDFTreeNode(DT, NewNode, DT.DefaultView(i)("AWT_ID"))
                DT.DefaultView.RowFilter = "AWT_AWT_ID=-1"
            Next
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Adds the rows whose parent id equals ParentID under Node, and recurses depth-first. For
    ''' example, ParentID 5 adds every row with AWT_AWT_ID=5, then the children of each of those
    ''' rows. Recursion stops when the filter matches no rows.
    ''' </summary>
    Private Sub CreateSDFTreeNode(ByVal DT As RS_RadarReport.dsClReportWizard._ReportWizardTreeDataTable, ByRef Node As TreeNode, ByVal ParentID As Integer)
        Try
            Dim NewNode As TreeNode
            Dim i As Integer

            ' The filter is a string, so ParentID must be numeric for the expression to match
            ' AWT_AWT_ID.
            DT.DefaultView.RowFilter = "AWT_AWT_ID=" & ParentID

            For i = 0 To (DT.DefaultView.Count - 1)
                NewNode = New TreeNode
                NewNode.Text = DT.DefaultView(i)("AWT_Title").ToString
                NewNode.ImageIndex = DT.DefaultView(i)("AWT_Icon")
                NewNode.SelectedImageIndex = DT.DefaultView(i)("AWT_Icon")
                NewNode.Tag = DT.DefaultView(i)("AWT_AW_ID")
                NewNode.ToolTipText = DT.DefaultView(i)("AWT_ToolTip").ToString

                Node.Nodes.Add(NewNode)
                CreateSDFTreeNode(DT, NewNode, DT.DefaultView(i)("AWT_ID"))
                ' Restores this level's filter after the deeper call changed it, so index i keeps
                ' pointing into this level's child list.
                DT.DefaultView.RowFilter = "AWT_AWT_ID=" & ParentID
            Next
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Opens the report behind the double-clicked node. It reads the report record, makes sure the
    ''' local report directory exists and is writable, brings the template and add-ins up to date,
    ''' then opens the workbook in a new visible Excel instance. Any exception not handled inside
    ''' ends in the message box at the bottom of the method.
    ''' </summary>
    Private Sub TreeSDF_NodeMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles TreeSDF.NodeMouseDoubleClick
        Try
            ' A Tag of "0" gets no action, so a double-click on such a node does nothing.
            If e.Node.Tag.ToString <> "0" Then
                '(1) read

                Dim DT As New RS_RadarReport.dsSDFGeneral.aaAAARepWizSdfDataTable
                DT = FendarenServices.RadarReportService.GetReportWizardRecord(e.Node.Tag.ToString)
                ' No record for this id shows the generic failure message below instead of opening
                ' anything.
                If DT.Rows.Count > 0 Then

                    Dim rptFilename As String = DT(0).RptPath '(2)

                    '(3) create local report download path 
                    Dim sCrysRepDwnLoadPath As String = MainMdl.getLocalReportDirectory()
                    Try
                        ' Only a folder that did not exist is probed. Creating and deleting
                        ' create.txt proves that files can be written there. Any failure in the
                        ' probe ends the handler with a write-access message.
                        If Not Directory.Exists(sCrysRepDwnLoadPath) Then
                            Directory.CreateDirectory(sCrysRepDwnLoadPath)
                            Using fs As FileStream = File.Create(Path.Combine(sCrysRepDwnLoadPath, "create.txt"))
                            End Using
                            File.Delete(sCrysRepDwnLoadPath & "\create.txt")
                        End If
                    Catch EX As Exception
                        XtraMessageBox.Show("Does not have write access in " & sCrysRepDwnLoadPath, "Error")
                        Exit Sub
                    End Try

                    '(4) download excel template file to local download path
                    Dim localReportFullPath As String = Path.Combine(sCrysRepDwnLoadPath, rptFilename)
                    ' Rejects a stored file name that would resolve outside the download folder.
                    ' For example, "..\x.xlsm" resolves to the parent folder, and Path.Combine
                    ' returns a rooted name such as "D:\x.xlsm" unchanged, so both fail this
                    ' check.
                    If Not IsPathInsideDirectory(sCrysRepDwnLoadPath, localReportFullPath) Then
                        XtraMessageBox.Show("Invalid report file path: " & rptFilename, MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                    ' This company setting picks how files reach the PC. Null, empty, "0" or
                    ' "True" (any case) copy from the shared CrystalReportPath folder, while any
                    ' other value, such as "1", downloads through the utility service.
                    Dim sCopyExcelFromSharefolder As String = FendarenServices.UtilityService.GetCompanySetting("ExcelCopyFromShareFolder")

                    If String.IsNullOrEmpty(sCopyExcelFromSharefolder) OrElse sCopyExcelFromSharefolder = "0" OrElse sCopyExcelFromSharefolder.Equals("True", StringComparison.OrdinalIgnoreCase) Then

                        ' Copies the main add-in when it is missing locally or when its local
                        ' write time is older than the shared copy's.
                        If Not File.Exists(sCrysRepDwnLoadPath & "\Fendaren.xla") Then
                            File.Copy(FendarenServices.UtilityService.GetCompanySetting("CrystalReportPath") & "Fendaren.xla", sCrysRepDwnLoadPath & "\Fendaren.xla", True)
                        Else
                            If (File.GetLastWriteTime(sCrysRepDwnLoadPath & "\Fendaren.xla") < File.GetLastWriteTime(FendarenServices.UtilityService.GetCompanySetting("CrystalReportPath") & "\Fendaren.xla")) Then
                                File.Copy(FendarenServices.UtilityService.GetCompanySetting("CrystalReportPath") & "Fendaren.xla", sCrysRepDwnLoadPath & "\Fendaren.xla", True)
                            End If
                        End If

                        ' Copy Source To Destination '
                        Dim CrtRptPath As String = FendarenServices.UtilityService.GetCompanySetting("CrystalReportPath") & rptFilename
                        ' TestFile is False when the shared template cannot be opened exclusively,
                        ' whether it is missing, locked or unreachable. Giving up needs this and
                        ' no local copy as well, so an existing local file can still be used.
                        If TestFile(CrtRptPath) = False AndAlso Not File.Exists(localReportFullPath) Then
                            XtraMessageBox.Show(rptFilename + " cannot be found in " & FendarenServices.UtilityService.GetCompanySetting("CrystalReportPath"), MYLanguage.Str_FileNotExits, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Exit Sub
                        End If

                        ' A missing local template is copied straight away. An existing one is
                        ' replaced only when it is older than the shared one.
                        If Not File.Exists(localReportFullPath) Then
                            File.Copy(FendarenServices.UtilityService.GetCompanySetting("CrystalReportPath") & rptFilename, localReportFullPath, True)
                        Else
                            'check latest release version
                            If (File.GetLastWriteTime(localReportFullPath) < File.GetLastWriteTime(FendarenServices.UtilityService.GetCompanySetting("CrystalReportPath") & rptFilename)) Then
                                ' Overwriting needs the local file to be free. TestFile opens it
                                ' with FileShare.None, so a workbook already open in Excel makes
                                ' it return False and the handler stops.
                                If TestFile(localReportFullPath) = False Then
                                    XtraMessageBox.Show(rptFilename + " is already open. Please close the file before reopen.")
                                    Exit Sub
                                Else
                                    File.Copy(FendarenServices.UtilityService.GetCompanySetting("CrystalReportPath") & rptFilename, localReportFullPath, True)
                                End If
                            Else
                                ' Even when no copy is needed, a local file that is still open
                                ' stops the handler instead of opening the workbook a second time.
                                If TestFile(localReportFullPath) = False Then
                                    XtraMessageBox.Show(rptFilename + " is already open. Please close the file before reopen.")
                                    Exit Sub
                                End If
                            End If
                        End If

                        ' Mirrors the top-level files of the share's xllAddin folder into the
                        ' fixed local add-in folder on every open, overwriting existing copies.
                        Dim dirInfo As New DirectoryInfo(FendarenServices.UtilityService.GetCompanySetting("CrystalReportPath") & "\xllAddin")
                        Dim listOfFiles As IEnumerable(Of DirectoryInfo) = dirInfo.GetDirectories
                        Dim fri As FileInfo

                        If Not Directory.Exists(xllAddinDirectoryPath) Then
                            Directory.CreateDirectory(xllAddinDirectoryPath)
                        End If

                        Dim fiArr As FileInfo() = dirInfo.GetFiles()
                        For Each fri In fiArr
                            Dim SourceFile As String = Path.Combine(xllAddinDirectoryPath, fri.Name)
                            Try
                                ' A file that cannot be overwritten is skipped, so one locked or
                                ' read-only add-in does not stop the report from opening.
                                fri.CopyTo(SourceFile, True)
                            Catch ex As Exception
                                '--file is readonly, do nth
                            End Try
                        Next

                        ' The second add-in gets the same rule as the main one: copy it if
                        ' missing, replace it if older.
                        If Not File.Exists(sCrysRepDwnLoadPath & "\newFendaren.xla") Then
                            File.Copy(FendarenServices.UtilityService.GetCompanySetting("CrystalReportPath") & "\newFendaren.xla", sCrysRepDwnLoadPath & "\newFendaren.xla", True)
                        Else
                            If (File.GetLastWriteTime(sCrysRepDwnLoadPath & "\newFendaren.xla") < File.GetLastWriteTime(FendarenServices.UtilityService.GetCompanySetting("CrystalReportPath") & "\newFendaren.xla")) Then
                                File.Copy(FendarenServices.UtilityService.GetCompanySetting("CrystalReportPath") & "\newFendaren.xla", sCrysRepDwnLoadPath & "\newFendaren.xla", True)
                            End If
                        End If
                    Else
                        ' Service download branch. Each file is streamed from the utility service
                        ' in 2048-byte chunks until Read returns 0.
                        Dim StreamFile As Stream
                        Dim bytBuffer As Byte()
                        Dim iBytesRead As Integer
                        bytBuffer = New Byte(2048 - 1) {}

                        ' The template is downloaded only when no local copy exists.
                        ' FileMode.CreateNew would fail on an existing file, and this check avoids
                        ' that.
                        If Not File.Exists(Path.Combine(sCrysRepDwnLoadPath, rptFilename)) Then
                            StreamFile = FendarenServices.UtilityService.DownloadFile("ExcelReport", rptFilename)
                            bytBuffer = New Byte(2048 - 1) {}
                            Using locFile As FileStream = New FileStream(Path.Combine(sCrysRepDwnLoadPath, rptFilename), FileMode.CreateNew, FileAccess.ReadWrite)
                                Do
                                    iBytesRead = StreamFile.Read(bytBuffer, 0, 2048)
                                    If iBytesRead = 0 Then
                                        Exit Do
                                    End If

                                    locFile.Write(bytBuffer, 0, iBytesRead)
                                Loop

                                locFile.Close()
                                StreamFile.Close()
                                ListBoxActionLog.Items.Add(rptFilename & " downloaded to " & Path.Combine(sCrysRepDwnLoadPath, rptFilename))
                                ListBoxActionLog.Update()
                            End Using
                        Else
                            Dim fiLocalFile As FileInfo = New FileInfo(localReportFullPath)
                            Dim sServerFile As String = FendarenServices.UtilityService.GetCompanySetting("CrystalReportPath") & rptFilename
                            Dim fiServerFile As FileInfo = New FileInfo(sServerFile)

                            ' An existing local template is compared with the shared
                            ' CrystalReportPath copy, even in this branch. Replacing it needs the
                            ' user's Yes, and declining keeps the local file.
                            If (fiLocalFile.LastWriteTime < fiServerFile.LastWriteTime) Then
                                Dim dlg As DialogResult = XtraMessageBox.Show(
                                    $"A newer version of '{rptFilename}' exists on the server.{vbNewLine}{vbNewLine}Local file last modified : {fiLocalFile.LastWriteTime:dd MMM yyyy, HH:mm:ss}{vbNewLine}Server file last modified: {fiServerFile.LastWriteTime:dd MMM yyyy, HH:mm:ss}{vbNewLine}{vbNewLine}Do you want to overwrite your local file?",
                                    "Confirm Overwrite",
                                    MessageBoxButtons.YesNo,
                                    MessageBoxIcon.Question)

                                If dlg = DialogResult.Yes Then
                                    File.Copy(sServerFile, localReportFullPath, True)
                                    ListBoxActionLog.Items.Add("New version of " & rptFilename & " overwritten to " & Path.Combine(sCrysRepDwnLoadPath, rptFilename))
                                    ListBoxActionLog.Update()
                                End If
                            End If

                        End If

                        ' In this branch both add-ins are fetched only when absent. An existing
                        ' local add-in is kept whatever its age.
                        If Not File.Exists(Path.Combine(sCrysRepDwnLoadPath, "Fendaren.xla")) Then
                            Dim streamMainFendarenXla As Stream = FendarenServices.UtilityService.DownloadFile("ExcelReport", "Fendaren.xla")
                            Dim farrBuffer As Byte() = New Byte(2048 - 1) {}
                            Using locFile As FileStream = New FileStream(Path.Combine(sCrysRepDwnLoadPath, "Fendaren.xla"), FileMode.CreateNew, FileAccess.ReadWrite)
                                Do
                                    iBytesRead = streamMainFendarenXla.Read(farrBuffer, 0, 2048)
                                    If iBytesRead = 0 Then
                                        Exit Do
                                    End If

                                    locFile.Write(farrBuffer, 0, iBytesRead)
                                Loop

                                locFile.Close()
                                ListBoxActionLog.Items.Add("Fendaren.xla downloaded to " & Path.Combine(sCrysRepDwnLoadPath, "Fendaren.xla"))
                                ListBoxActionLog.Update()
                            End Using
                        End If

                        If Not File.Exists(Path.Combine(sCrysRepDwnLoadPath, "newFendaren.xla")) Then
                            Dim streamNewFendarenXla As Stream = FendarenServices.UtilityService.DownloadFile("ExcelReport", "newFendaren.xla")
                            Dim farrBuffer As Byte() = New Byte(2048 - 1) {}
                            Using locFile As FileStream = New FileStream(Path.Combine(sCrysRepDwnLoadPath, "newFendaren.xla"), FileMode.CreateNew, FileAccess.ReadWrite)
                                Do
                                    iBytesRead = streamNewFendarenXla.Read(farrBuffer, 0, 2048)
                                    If iBytesRead = 0 Then
                                        Exit Do
                                    End If

                                    locFile.Write(farrBuffer, 0, iBytesRead)
                                Loop

                                locFile.Close()
                                ListBoxActionLog.Items.Add("newFendaren.xla downloaded to " & Path.Combine(sCrysRepDwnLoadPath, "newFendaren.xla"))
                                ListBoxActionLog.TopIndex = ListBoxActionLog.Items.Count - 1
                                ListBoxActionLog.Update()
                            End Using
                        End If

                        ' The add-in zip is fetched and unpacked only when the fixed folder does
                        ' not exist yet. Once it exists, this branch leaves it alone.
                        If Not Directory.Exists(xllAddinDirectoryPath) Then
                            Directory.CreateDirectory(xllAddinDirectoryPath)
                            ListBoxActionLog.Update()

                            Dim streamXllAddin As Stream = FendarenServices.UtilityService.DownloadFile("ExcelReport.zip", "xllAddin")

                            ' The folder was just created, so this listing finds no files. The
                            ' delete loop matters only if something appeared in between.
                            Dim files As String() = Directory.GetFiles(xllAddinDirectoryPath, "*.*", SearchOption.TopDirectoryOnly)
                            For Each fileName As String In files
                                'delete readonly file
                                File.SetAttributes(fileName, FileAttributes.Normal)
                                File.Delete(fileName)
                                ListBoxActionLog.Items.Add(fileName & " file deleted. ")
                                ListBoxActionLog.TopIndex = ListBoxActionLog.Items.Count - 1
                                ListBoxActionLog.Update()
                            Next

                            '--save xllAddin.zip under C:\xllAddin
                            Dim farrBuffer As Byte() = New Byte(2048 - 1) {}
                            Using locFile As FileStream = New FileStream(Path.Combine(xllAddinDirectoryPath, "xllAddin.zip"), FileMode.CreateNew, FileAccess.ReadWrite)
                                Do
                                    iBytesRead = streamXllAddin.Read(farrBuffer, 0, 2048)
                                    If iBytesRead = 0 Then
                                        Exit Do
                                    End If

                                    locFile.Write(farrBuffer, 0, iBytesRead)
                                Loop

                                locFile.Close()
                                ListBoxActionLog.Items.Add("xllAddin.zip downloaded to " & Path.Combine(xllAddinDirectoryPath, "xllAddin.zip"))
                                ListBoxActionLog.TopIndex = ListBoxActionLog.Items.Count - 1
                                ListBoxActionLog.Update()
                            End Using

                            'unzip 
                            System.IO.Compression.ZipFile.ExtractToDirectory(Path.Combine(xllAddinDirectoryPath, "xllAddin.zip"), xllAddinDirectoryPath)
                            ListBoxActionLog.Items.Add("xllAddin.zip was extracted to C:\xllAddin")
                            ListBoxActionLog.TopIndex = ListBoxActionLog.Items.Count - 1
                            ListBoxActionLog.Update()

                        End If

                    End If

                    '(5) open report after download
                    Dim EXCAPP As New Excel.Application
                    EXCAPP.Visible = True
                    EXCAPP.WindowState = Excel.XlWindowState.xlMaximized

                    Dim xlWb As Excel.Workbook = EXCAPP.Workbooks.Open(localReportFullPath)
                    ' Auto_Open macros do not run when a workbook is opened through automation, so
                    ' they are started explicitly here.
                    xlWb.RunAutoMacros(Excel.XlRunAutoMacro.xlAutoOpen)
                    xlWb.Activate()

                    ListBoxActionLog.Items.Add(localReportFullPath & " file opened. ")
                    ListBoxActionLog.TopIndex = ListBoxActionLog.Items.Count - 1
                    ListBoxActionLog.SelectedIndex = ListBoxActionLog.Items.Count - 1
                    ListBoxActionLog.Update()

                Else

                    XtraMessageBox.Show("Failed! Please try again.", MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If

            End If
        Catch ex As Exception
            ' Matches exception text. A credential failure on the share and an in-use second
            ' add-in each get their own box and return early, so they skip the generic message
            ' below.
            If ex.Message.Contains("The user name or password is incorrect.") Then
                XtraMessageBox.Show("Cannot access to server's folder. Please contact IT.", MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            ElseIf ex.Message.Contains("newFendaren.xla") And ex.Message.Contains("being used by another process") Then
                XtraMessageBox.Show(ex.Message, MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            XtraMessageBox.Show(ex.Message, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' True when candidate resolves to baseDir itself or anything beneath it, compared without
    ''' regard to case. A separator is appended to the root so that "C:\Rep" does not match
    ''' "C:\Reports\a.xls". An empty baseDir means the current directory.
    ''' </summary>
    Private Function IsPathInsideDirectory(ByVal baseDir As String, ByVal candidate As String) As Boolean
        Dim root As String = Path.GetFullPath(If(String.IsNullOrEmpty(baseDir), ".", baseDir))
        If Not root.EndsWith(Path.DirectorySeparatorChar.ToString()) Then
            root &= Path.DirectorySeparatorChar
        End If
        Return Path.GetFullPath(candidate).StartsWith(root, StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>
    ''' Returns True only when the file can be opened for reading with FileShare.None. A missing
    ''' file, a denied access or a handle held by another process all give False. The file is closed
    ''' again at once, and sName is never changed.
    ''' </summary>
    Function TestFile(ByRef sName As String) As Boolean
        Dim tf As Boolean
        Try
            File.Open(sName, FileMode.Open, FileAccess.Read, FileShare.None).Close()
            tf = True
        Catch ex As Exception
            tf = False
        End Try
        Return tf
    End Function

    ''' <summary>
    ''' Builds the tree when the control loads. An exception is rethrown only if the presentation
    ''' policy asks for it.
    ''' </summary>
    Private Sub UCRRExcelMain_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            FillSDFTree()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Clears the nodes before rebuilding, since FillSDFTree only adds and would otherwise append a
    ''' second copy of the tree.
    ''' </summary>
    Private Sub btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click

        If sender Is btnRefresh Then

            TreeSDF.Nodes.Clear()
            FillSDFTree()

        End If

    End Sub

#End Region

    ''' <summary>
    ''' Permission data is refreshed before the designer setup, so it is current by the time Load
    ''' builds the tree.
    ''' </summary>
    Public Sub New()
        FendarenServices.SecurityService.User_Role_ReportPermission_RefreshData()

        ' This call is required by the designer.
        InitializeComponent()

        ApplyUIText()
    End Sub
    Private Sub ApplyUIText()
        ToolStripLabel1.Text = MYLanguage.Str_PressToRefresh
    End Sub

    ''' <summary>
    ''' Overwrites all local add-ins, the add-in folder contents and every report template reachable
    ''' from the tree. It logs each step and stops at the first exception, after logging it.
    ''' </summary>
    Private Sub btnDownloadAll_Click(sender As Object, e As EventArgs) Handles btnDownloadAll.Click

        Dim sCrysRepDwnLoadPath As String = MainMdl.getLocalReportDirectory()

        ' Nothing is touched unless the user answers Yes.
        If XtraMessageBox.Show("Are you sure want to overwrite all OnePortFolio's Excel report files in your local PC?  " & System.Environment.NewLine & _
            "Path affected : " & System.Environment.NewLine & _
                               "- " & sCrysRepDwnLoadPath & System.Environment.NewLine & "- C:\xllAddin" & System.Environment.NewLine & _
                               "*Please make sure you have closed all excel files before proceed.", MYLanguage.Str_Confirm, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            Try
                Try
                    ' The write probe runs only for a folder this handler had to create.
                    If Not Directory.Exists(sCrysRepDwnLoadPath) Then

                        Directory.CreateDirectory(sCrysRepDwnLoadPath)
                        ListBoxActionLog.Items.Add(sCrysRepDwnLoadPath & " directory created. ")
                        ListBoxActionLog.Update()

                        Using fs As FileStream = File.Create(Path.Combine(sCrysRepDwnLoadPath, "create.txt"))
                        End Using
                        File.Delete(sCrysRepDwnLoadPath & "\create.txt")

                    End If

                Catch EX As Exception
                    XtraMessageBox.Show("Does not have write access in " & sCrysRepDwnLoadPath, "Error")
                    Exit Sub
                End Try

                ListBoxActionLog.Items.Add("Download process begin ...")
                ListBoxActionLog.TopIndex = ListBoxActionLog.Items.Count - 1
                ListBoxActionLog.Update()

                ' The server stream is requested before the local file is deleted, so a failed
                ' request leaves the old add-in in place. The read-only attribute is cleared first
                ' because File.Delete fails on read-only files.
                Dim streamMainFendarenXla As Stream = FendarenServices.UtilityService.DownloadFile("ExcelReport", "Fendaren.xla")
                If File.Exists(Path.Combine(sCrysRepDwnLoadPath, "Fendaren.xla")) Then   '//reset file 
                    File.SetAttributes(Path.Combine(sCrysRepDwnLoadPath, "Fendaren.xla"), FileAttributes.Normal)
                    File.Delete(Path.Combine(sCrysRepDwnLoadPath, "Fendaren.xla"))
                    ListBoxActionLog.Items.Add(Path.Combine(sCrysRepDwnLoadPath, "Fendaren.xla") & " file deleted. ")
                    ListBoxActionLog.Update()
                End If
                ' One 2048-byte buffer is reused for every later copy in this handler.
                Dim farrBuffer As Byte() = New Byte(2048 - 1) {}
                Using locFile As FileStream = New FileStream(Path.Combine(sCrysRepDwnLoadPath, "Fendaren.xla"), FileMode.CreateNew, FileAccess.ReadWrite)
                    Do
                        Dim iBytesRead As Integer = streamMainFendarenXla.Read(farrBuffer, 0, 2048)
                        If iBytesRead = 0 Then
                            Exit Do
                        End If

                        locFile.Write(farrBuffer, 0, iBytesRead)
                    Loop

                    locFile.Close()
                    streamMainFendarenXla.Close()
                    ListBoxActionLog.Items.Add("Fendaren.xla downloaded to " & Path.Combine(sCrysRepDwnLoadPath, "Fendaren.xla"))
                    ListBoxActionLog.Update()
                End Using

                Dim streamNewFendarenXla As Stream = FendarenServices.UtilityService.DownloadFile("ExcelReport", "newFendaren.xla")
                If File.Exists(Path.Combine(sCrysRepDwnLoadPath, "newFendaren.xla")) Then   '//reset file 
                    File.SetAttributes(Path.Combine(sCrysRepDwnLoadPath, "newFendaren.xla"), FileAttributes.Normal)
                    File.Delete(Path.Combine(sCrysRepDwnLoadPath, "newFendaren.xla"))
                    ListBoxActionLog.Items.Add(Path.Combine(sCrysRepDwnLoadPath, "newFendaren.xla") & " file deleted. ")
                    ListBoxActionLog.Update()
                End If
                farrBuffer = New Byte(2048 - 1) {}
                Using locFile As FileStream = New FileStream(Path.Combine(sCrysRepDwnLoadPath, "newFendaren.xla"), FileMode.CreateNew, FileAccess.ReadWrite)
                    Do
                        Dim iBytesRead As Integer = streamNewFendarenXla.Read(farrBuffer, 0, 2048)
                        If iBytesRead = 0 Then
                            Exit Do
                        End If

                        locFile.Write(farrBuffer, 0, iBytesRead)
                    Loop

                    locFile.Close()
                    streamNewFendarenXla.Close()
                    ListBoxActionLog.Items.Add("newFendaren.xla downloaded to " & Path.Combine(sCrysRepDwnLoadPath, "newFendaren.xla"))
                    ListBoxActionLog.TopIndex = ListBoxActionLog.Items.Count - 1
                    ListBoxActionLog.Update()
                End Using

                ' MasterSource.xla is handled only here. Opening a single report never fetches it.
                Dim streammasterXla As Stream = FendarenServices.UtilityService.DownloadFile("ExcelReport", "MasterSource.xla")
                If File.Exists(Path.Combine(sCrysRepDwnLoadPath, "MasterSource.xla")) Then
                    File.SetAttributes(Path.Combine(sCrysRepDwnLoadPath, "MasterSource.xla"), FileAttributes.Normal)
                    File.Delete(Path.Combine(sCrysRepDwnLoadPath, "MasterSource.xla"))
                    ListBoxActionLog.Items.Add(Path.Combine(sCrysRepDwnLoadPath, "MasterSource.xla") & " file deleted. ")
                    ListBoxActionLog.Update()
                End If
                farrBuffer = New Byte(2048 - 1) {}
                Using locFile As FileStream = New FileStream(Path.Combine(sCrysRepDwnLoadPath, "MasterSource.xla"), FileMode.CreateNew, FileAccess.ReadWrite)
                    Do
                        Dim iBytesRead As Integer = streammasterXla.Read(farrBuffer, 0, 2048)
                        If iBytesRead = 0 Then
                            Exit Do
                        End If

                        locFile.Write(farrBuffer, 0, iBytesRead)
                    Loop

                    locFile.Close()
                    streammasterXla.Close()
                    ListBoxActionLog.Items.Add("MasterSource.xla downloaded to " & Path.Combine(sCrysRepDwnLoadPath, "MasterSource.xla"))
                    ListBoxActionLog.TopIndex = ListBoxActionLog.Items.Count - 1
                    ListBoxActionLog.Update()
                End Using

                '-- download xllAddin.zip       
                If Not Directory.Exists(xllAddinDirectoryPath) Then

                    Directory.CreateDirectory(xllAddinDirectoryPath)
                    ListBoxActionLog.Update()
                End If

                ' Unlike the open path, this always refreshes the add-in folder, creating it if
                ' needed.
                Dim streamXllAddin As Stream = FendarenServices.UtilityService.DownloadFile("ExcelReport.zip", "xllAddin")

                ' Deletes the top-level files, including a previous xllAddin.zip, since the new
                ' zip is written with FileMode.CreateNew. Subfolders are not touched.
                Dim files As String() = Directory.GetFiles(xllAddinDirectoryPath, "*.*", SearchOption.TopDirectoryOnly)
                For Each fileName As String In files
                    'delete readonly file
                    File.SetAttributes(fileName, FileAttributes.Normal)
                    File.Delete(fileName)
                    ListBoxActionLog.Items.Add(fileName & " file deleted. ")
                    ListBoxActionLog.TopIndex = ListBoxActionLog.Items.Count - 1
                    ListBoxActionLog.Update()
                Next

                '--save xllAddin.zip under C:\xllAddin
                farrBuffer = New Byte(2048 - 1) {}
                Using locFile As FileStream = New FileStream(Path.Combine(xllAddinDirectoryPath, "xllAddin.zip"), FileMode.CreateNew, FileAccess.ReadWrite)
                    Do
                        Dim iBytesRead As Integer = streamXllAddin.Read(farrBuffer, 0, 2048)
                        If iBytesRead = 0 Then
                            Exit Do
                        End If

                        locFile.Write(farrBuffer, 0, iBytesRead)
                    Loop

                    locFile.Close()
                    streamXllAddin.Close()
                    ListBoxActionLog.Items.Add("xllAddin.zip downloaded to " & Path.Combine(xllAddinDirectoryPath, "xllAddin.zip"))
                    ListBoxActionLog.TopIndex = ListBoxActionLog.Items.Count - 1
                    ListBoxActionLog.Update()
                End Using

                'unzip 
                System.IO.Compression.ZipFile.ExtractToDirectory(Path.Combine(xllAddinDirectoryPath, "xllAddin.zip"), xllAddinDirectoryPath)
                ListBoxActionLog.Items.Add("xllAddin.zip was extracted to C:\xllAddin")
                ListBoxActionLog.TopIndex = ListBoxActionLog.Items.Count - 1
                ListBoxActionLog.Update()

                ' Walks the permitted tree two levels deep: each root row (parent -1), then the
                ' rows whose parent is that root. Each child's AWT_AW_ID gives the record that
                ' names its template.
                Dim DT As RS_RadarReport.dsClReportWizard._ReportWizardTreeDataTable
                DT = FendarenServices.RadarReportService.GetReportWizardTreeWithPermission(SecurityManager.CurrentUser.U_ID)

                DT.DefaultView.RowFilter = "AWT_AWT_ID=-1"

                For Each rowview In DT.DefaultView
                    Dim _awID As String = rowview("AWT_ID").ToString
                    ' Replaces the view's filter with this root's children, which is the view the
                    ' inner loop walks.
                    DT.DefaultView.RowFilter = "AWT_AWT_ID=" & _awID

                    For Each _rowview In DT.DefaultView
                        Dim DT2 As RS_RadarReport.dsSDFGeneral.aaAAARepWizSdfDataTable
                        DT2 = FendarenServices.RadarReportService.GetReportWizardRecord(_rowview("AWT_AW_ID").ToString)

                        If DT2.Rows.Count > 0 Then

                            Dim rptFilename As String = DT2(0).RptPath
                            Dim localReportFullPath As String = Path.Combine(sCrysRepDwnLoadPath, rptFilename)

                            ' A name that would escape the download folder is logged and skipped,
                            ' and the loop moves to the next child.
                            If Not IsPathInsideDirectory(sCrysRepDwnLoadPath, localReportFullPath) Then
                                ListBoxActionLog.Items.Add(rptFilename & " is not a valid report file path. Skip download. ")
                                ListBoxActionLog.TopIndex = ListBoxActionLog.Items.Count - 1
                                ListBoxActionLog.Update()
                                Continue For
                            End If

                            Dim streamfileRptcrys As Stream = FendarenServices.UtilityService.DownloadFile("ExcelReport", rptFilename)
                            ' The first chunk is read before anything is deleted. If it is empty,
                            ' the report counts as missing on the server and the existing local
                            ' file is kept.
                            Dim iBytesRead As Integer = streamfileRptcrys.Read(farrBuffer, 0, 2048)

                            If iBytesRead > 0 Then

                                ' A local copy is removed only once the server has returned data.
                                ' Its read-only flag is cleared first so the delete can succeed.
                                If File.Exists(localReportFullPath) Then
                                    File.SetAttributes(localReportFullPath, FileAttributes.Normal)
                                    File.Delete(localReportFullPath)
                                    ListBoxActionLog.Items.Add(localReportFullPath & " file deleted. ")
                                    ListBoxActionLog.TopIndex = ListBoxActionLog.Items.Count - 1
                                    ListBoxActionLog.Update()
                                End If

                                ' The chunk already read is written first, then the rest of the
                                ' stream follows.
                                Using locFile As FileStream = New FileStream(localReportFullPath, FileMode.CreateNew, FileAccess.ReadWrite)
                                    locFile.Write(farrBuffer, 0, iBytesRead)
                                    Do
                                        iBytesRead = streamfileRptcrys.Read(farrBuffer, 0, 2048)
                                        If iBytesRead = 0 Then
                                            Exit Do
                                        End If
                                        locFile.Write(farrBuffer, 0, iBytesRead)
                                    Loop
                                    locFile.Close()
                                End Using

                                ListBoxActionLog.Items.Add(rptFilename & "  downloaded to " & localReportFullPath & ".")
                                ListBoxActionLog.TopIndex = ListBoxActionLog.Items.Count - 1
                                ListBoxActionLog.Update()

                            Else
                                ' For example, an empty stream for report.xls logs this line and
                                ' leaves any existing local report.xls as it was.
                                ListBoxActionLog.Items.Add(rptFilename & " not found in server. Abort download. ")
                                ListBoxActionLog.TopIndex = ListBoxActionLog.Items.Count - 1
                                ListBoxActionLog.Update()
                            End If
                            streamfileRptcrys.Close()

                        End If

                    Next

                Next

                ListBoxActionLog.Items.Add("Download process complete!!!")
                ListBoxActionLog.TopIndex = ListBoxActionLog.Items.Count - 1
                ListBoxActionLog.SelectedIndex = ListBoxActionLog.Items.Count - 1
                ListBoxActionLog.Update()

            Catch ex As Exception
                ' The failure is logged before the exception policy decides whether to rethrow.
                ListBoxActionLog.Items.Add("Download process failed - " & ex.Message)
                ListBoxActionLog.TopIndex = ListBoxActionLog.Items.Count - 1
                ListBoxActionLog.SelectedIndex = ListBoxActionLog.Items.Count - 1
                ListBoxActionLog.Update()

                If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                    Throw
                End If
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Expands a GZip file next to itself, named as the source without its last extension, and
    ''' overwrites any file of that name.
    ''' </summary>
    Private Sub Decompress(ByVal fileToDecompress As FileInfo)
        Using originalFileStream As FileStream = fileToDecompress.OpenRead()
            Dim currentFileName As String = fileToDecompress.FullName
            ' For example, "C:\x\data.csv.gz" with extension ".gz" gives "C:\x\data.csv".
            Dim newFileName As String = currentFileName.Remove(currentFileName.Length - fileToDecompress.Extension.Length)

            Using decompressedFileStream As FileStream = File.Create(newFileName)
                Using decompressionStream As System.IO.Compression.GZipStream = New System.IO.Compression.GZipStream(originalFileStream, System.IO.Compression.CompressionMode.Decompress)
                    decompressionStream.CopyTo(decompressedFileStream)
                End Using
            End Using
        End Using
    End Sub


End Class
