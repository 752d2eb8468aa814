Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection

' Drives the program's windows as a user would: finds controls by name, shows a form modally while
' a step runs on it, and answers the message boxes the code shows (recording what they said).
Public Module UiDriver

    Public ReadOnly Messages As New List(Of String)

    ''' <summary>What the next message boxes are answered with (a box with no answer queued is closed).</summary>
    Public ReadOnly Answers As New Queue(Of DialogResult)

    Private m_ServerPort As Integer

    ''' <summary>What a WhenShown step threw.</summary>
    Private m_ShownFailure As Exception

    ''' <summary>The windows RunModal shows now (one inside another's step), and the WhenShown watches not done.</summary>
    Private m_ModalDepth As Integer
    Private ReadOnly m_Watches As New List(Of Timer)



    ''' <summary>The message boxes answered (two timers may see one box before it closes).</summary>
    Private ReadOnly m_Answered As New HashSet(Of Form)

    ''' <summary>Starts the application server stand-in once, on a free port, and returns its address.</summary>
    Public Function ServerAddress() As String
        If m_ServerPort = 0 Then
            Dim listener As New TcpListener(IPAddress.Loopback, 0)
            listener.Start()
            m_ServerPort = CType(listener.LocalEndpoint, IPEndPoint).Port
            listener.Stop()
            ' Opened on a thread of its own, so that no window's synchronization context carries its calls
            ' (a call from that window's thread would wait for itself).
            Dim opener As New Threading.Thread(Sub() AppServer.Host.Start(m_ServerPort, IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data")))
            opener.Start()
            opener.Join()
        End If
        Return "http://localhost:" & m_ServerPort & "/"
    End Function

    ''' <summary>Signs in as the sample user the way Sub Main does (MainMdl.Authenticate with FormLogin
    ''' filled in as the user would), once per run.</summary>
    Public Sub SignIn()
        If FendarenServiceRef.FendarenServices.SecurityManager.CurrentUser IsNot Nothing Then Return
        ProgramThread()
        Dim address As String = ServerAddress()
        Dim fill As New Timer With {.Interval = 100}
        Dim filled As Boolean = False
        AddHandler fill.Tick, Sub()
                                  AnswerMessageBoxes()
                                  Dim login As ObreRo.FormLogin = Application.OpenForms.OfType(Of ObreRo.FormLogin)().FirstOrDefault()
                                  If filled OrElse login Is Nothing OrElse Not login.Visible Then Return
                                  filled = True
                                  Find(Of DevExpress.XtraEditors.TextEdit)(login, "TxtWebService").Text = address
                                  Find(Of DevExpress.XtraEditors.TextEdit)(login, "TxtUsername").Text = "admin"
                                  Find(Of DevExpress.XtraEditors.TextEdit)(login, "TxtPassword").Text = "Admin@2026"
                                  login.BeginInvoke(New Action(Sub() Press(login, "BtnLogin")))
                              End Sub
        fill.Start()
        ' Message boxes shown outside RunModal (a screen's constructor) are answered too, from here on.
        Dim answerAlways As New Timer With {.Interval = 250}
        AddHandler answerAlways.Tick, Sub() AnswerMessageBoxes()
        answerAlways.Start()
        Dim authenticate As MethodInfo = GetType(ObreRo.FormLogin).Assembly.GetType("ObreRo.MainMdl").GetMethod("Authenticate", BindingFlags.NonPublic Or BindingFlags.Static)
        Dim signedIn As Boolean = CBool(authenticate.Invoke(Nothing, Nothing))
        fill.Stop()
        If Not signedIn Then Throw New InvalidOperationException("The sample user did not sign in: " & String.Join("; ", Messages))
    End Sub

    ''' <summary>Opens a screen as its ribbon handler does (FormRadarPortFolioMain.AddUC in a tab), shows the
    ''' tab host while the step runs, and returns when it closes.</summary>
    Public Sub OpenTab(ByVal screen As Control, ByVal title As String, ByVal stepOnScreen As Action)
        SignIn()
        Dim host As New ObreRo.FormRadarPortFolioMain
        host.AddUC(screen, title)
        Try
            RunModal(host, stepOnScreen)
        Finally
            StopDashboard(host)
        End Try
    End Sub

    ''' <summary>OpenTab; message boxes the screen shows while it loads (before the tab host is shown) are
    ''' closed and recorded too, and fail the step.</summary>
    Public Sub OpenTabCheckingLoad(ByVal screen As Control, ByVal title As String, ByVal stepOnScreen As Action)
        Dim loading As Boolean = True
        Dim closer As New Timer With {.Interval = 100}
        Dim early As New List(Of String)
        AddHandler closer.Tick, Sub()
                                    If Not loading Then Return
                                    For Each open As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                        If open.GetType().Name.Contains("MessageBox") Then
                                            Dim field As Reflection.FieldInfo = open.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                            early.Add(If(field IsNot Nothing, CStr(field.GetValue(open)), open.Text))
                                            open.Close()
                                        End If
                                    Next
                                End Sub
        closer.Start()
        Dim failure As Exception = Nothing
        Try
            OpenTab(screen, title, Sub()
                                       loading = False
                                       Try
                                           Assert.Empty(early)
                                           stepOnScreen()
                                       Catch ex As Exception
                                           ' A failed step closes the tab host, then fails the test.
                                           failure = ex
                                           screen.FindForm().BeginInvoke(New Action(AddressOf screen.FindForm().Close))
                                       End Try
                                   End Sub)
        Finally
            closer.Stop()
        End Try
        If failure IsNot Nothing Then Throw New Exception(failure.Message & " (messages: " & String.Join(" | ", Messages) & ")", failure)
    End Sub

    ''' <summary>The wizard's command button that shows the given text.</summary>
    Public Function WizardButton(ByVal wizard As DevExpress.XtraWizard.WizardControl, ByVal text As String) As Button
        Dim found As Button = AllControls(wizard).OfType(Of Button)().FirstOrDefault(Function(b) b.Visible AndAlso b.Text = text)
        Assert.True(found IsNot Nothing, "no button " & text & " on page " & wizard.SelectedPage.Name & " (messages: " & String.Join(" | ", Messages) & ")")
        Return found
    End Function

    ''' <summary>The home tab of a closed window refreshes its dashboard from a worker every 5 minutes,
    ''' on controls gone by then: its loop is ended (the worker leaves when it next wakes).</summary>
    Public Sub StopDashboard(ByVal window As Control)
        For Each home As ObreRo.UcRPMain In AllControls(window).OfType(Of ObreRo.UcRPMain)()
            GetType(ObreRo.UcRPMain).GetField("iBgWLoop", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(home, 0)
        Next
    End Sub

    ''' <summary>The control and all the controls inside it, at any depth.</summary>
    Public Function AllControls(ByVal root As Control) As IEnumerable(Of Control)
        Return root.Controls.Cast(Of Control)().SelectMany(Function(c) (New Control() {c}).Concat(AllControls(c)))
    End Function

    ''' <summary>The menu item of that name among the items or their drop-downs, at any depth (Nothing when none).</summary>
    Public Function MenuItemOf(ByVal items As ToolStripItemCollection, ByVal name As String) As ToolStripMenuItem
        For Each item As ToolStripMenuItem In items.OfType(Of ToolStripMenuItem)()
            If item.Name = name Then Return item
            Dim found As ToolStripMenuItem = MenuItemOf(item.DropDownItems, name)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    ''' <summary>Answers the next file dialog (Mono's file chooser, a window of Windows Forms itself) with that path.</summary>
    Public Sub ChooseFile(ByVal path As String)
        Dim poll As New Timer With {.Interval = 50}
        AddHandler poll.Tick, Sub()
                                  For Each open As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                      If Not open.Visible OrElse open.GetType().Assembly IsNot GetType(Form).Assembly Then Continue For
                                      Dim nameBox As ComboBox = AllControls(open).OfType(Of ComboBox)().FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                                      Dim okButton As Button = AllControls(open).OfType(Of Button)().FirstOrDefault(Function(b) {"Save", "Open"}.Contains(b.Text.Replace("&", "")))
                                      If nameBox Is Nothing OrElse okButton Is Nothing Then Continue For
                                      ' The chooser lists its folder, then makes thumbnails of the images there on a thread that
                                      ' holds a lock while it waits for this window's thread; closed then, it waits for that lock
                                      ' for ever. So the choice is made once the folder is listed, holding that lock.
                                      Dim view As Control = AllControls(open).First(Function(c) c.GetType().Name = "MWFFileView")
                                      Dim thumbnails As Object = view.GetType().GetField("thumbCreator", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(view)
                                      If thumbnails Is Nothing Then Continue For
                                      Dim busy As Object = thumbnails.GetType().GetField("lockobject", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(thumbnails)
                                      If Not Threading.Monitor.TryEnter(busy) Then Continue For
                                      poll.Stop()
                                      Try
                                          ' A full path, so that the folder the chooser remembers for the next one is one too.
                                          nameBox.Text = IO.Path.GetFullPath(path)
                                          okButton.PerformClick()
                                      Finally
                                          Threading.Monitor.Exit(busy)
                                      End Try
                                      Return
                                  Next
                              End Sub
        poll.Start()
    End Sub

    ''' <summary>Leaves the editor as the user does: its Validated handlers run.</summary>
    Public Sub Leave(ByVal editor As Control)
        GetType(Control).GetMethod("OnValidated", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(editor, {EventArgs.Empty})
    End Sub

    ''' <summary>Answers the next folder dialog (Mono's folder browser, a window of Windows Forms itself) with that folder.</summary>
    Public Sub ChooseFolder(ByVal folder As String)
        Dim poll As New Timer With {.Interval = 50}
        AddHandler poll.Tick, Sub()
                                  For Each open As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                      If Not open.Visible OrElse open.GetType().Assembly IsNot GetType(Form).Assembly Then Continue For
                                      Dim tree As TreeView = AllControls(open).OfType(Of TreeView)().FirstOrDefault()
                                      Dim okButton As Button = AllControls(open).OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = "OK")
                                      If tree Is Nothing OrElse okButton Is Nothing Then Continue For
                                      poll.Stop()
                                      Dim dialog = CType(tree.GetType().GetField("parentDialog", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(tree), FolderBrowserDialog)
                                      dialog.SelectedPath = folder
                                      okButton.PerformClick()
                                      Return
                                  Next
                              End Sub
        poll.Start()
    End Sub

    ''' <summary>Shows a dialog as its ribbon handler does (ShowDialog), signed in, while the step runs.</summary>
    Public Sub OpenDialog(ByVal dialog As Form, ByVal stepOnDialog As Action)
        SignIn()
        RunModal(dialog, stepOnDialog)
    End Sub

    ''' <summary>Runs the step once on the first shown window of type T (a dialog the screen opens with
    ''' ShowDialog; of those, the first that isIt accepts when given), then closes it if the step left it open.</summary>
    Public Sub WhenShown(Of T As Form)(ByVal stepOnForm As Action(Of T), Optional ByVal isIt As Func(Of T, Boolean) = Nothing)
        Dim watch As New Timer With {.Interval = 100}
        m_Watches.Add(watch)
        AddHandler watch.Tick, Sub()
                                   Dim shown As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible AndAlso (isIt Is Nothing OrElse isIt(f)))
                                   If shown Is Nothing Then Return
                                   watch.Stop()
                                   Try
                                       stepOnForm(shown)
                                   Catch ex As Exception
                                       ' carried to the end of RunModal, as a failure of its own step
                                       If m_ShownFailure Is Nothing Then m_ShownFailure = ex
                                   End Try
                                   If shown.Visible Then shown.Close()
                               End Sub
        watch.Start()
    End Sub

    Public Function Find(Of T As Control)(ByVal root As Control, ByVal name As String) As T
        For Each child As Control In root.Controls
            If String.Equals(child.Name, name, StringComparison.OrdinalIgnoreCase) AndAlso TypeOf child Is T Then Return CType(child, T)
            Dim found As T = Find(Of T)(child, name)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    ''' <summary>Shows the form modally, runs the step once it is up, and returns when it closes
    ''' (the step or the code closes it; a form still open after the step is closed).</summary>
    Public Sub RunModal(ByVal form As Form, ByVal stepOnForm As Action)
        ProgramThread()
        Messages.Clear()
        Dim failure As Exception = Nothing
        Dim answer As New Timer With {.Interval = 100}
        AddHandler answer.Tick, Sub() AnswerMessageBoxes()
        AddHandler form.Shown, Sub()
                                   form.BeginInvoke(New Action(Sub()
                                                                   Try
                                                                       stepOnForm()
                                                                   Catch ex As Exception
                                                                       failure = ex
                                                                   End Try
                                                                   If form.Visible Then form.BeginInvoke(New Action(AddressOf form.Close))
                                                               End Sub))
                               End Sub
        answer.Start()
        m_ModalDepth += 1
        Try
            form.ShowDialog()
        Finally
            m_ModalDepth -= 1
        End Try
        answer.Stop()
        If m_ModalDepth = 0 Then
            ' What the test's step queued and no box or window took stays with this test, not the next.
            Answers.Clear()
            m_Watches.ForEach(Sub(w) w.Stop())
            m_Watches.Clear()
        End If
        If failure Is Nothing Then failure = m_ShownFailure
        m_ShownFailure = Nothing
        If failure IsNot Nothing Then Throw New Exception("The step failed: " & failure.Message, failure)
    End Sub

    ''' <summary>Presses a button as the user would.</summary>
    Public Sub Press(ByVal root As Control, ByVal name As String)
        Find(Of Button)(root, name).PerformClick()
    End Sub

    ''' <summary>The test thread runs the windows as the program's main thread does, with no synchronization
    ''' context of the test runner's (a service call between two windows would wait on it for ever).</summary>
    Private Sub ProgramThread()
        If TypeOf Threading.SynchronizationContext.Current IsNot WindowsFormsSynchronizationContext Then
            Threading.SynchronizationContext.SetSynchronizationContext(Nothing)
        End If
    End Sub

    Private Sub AnswerMessageBoxes()
        For Each open As Form In Application.OpenForms.Cast(Of Form).ToArray()
            If open.GetType().Name.Contains("MessageBox") AndAlso open.Visible AndAlso Not open.Disposing AndAlso Not open.IsDisposed Then
                ' a box answered already and still up is closed again, keeping its answer
                If Not m_Answered.Add(open) Then
                    open.Close()
                    Continue For
                End If
                Dim textField As FieldInfo = open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Messages.Add(If(textField IsNot Nothing, CStr(textField.GetValue(open)), open.Text))
                Dim answerButton As Button = Nothing
                If Answers.Count > 0 Then
                    Dim wanted As DialogResult = Answers.Peek()
                    answerButton = open.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.DialogResult = wanted OrElse b.Text.Replace("&", "") = wanted.ToString())
                    If answerButton IsNot Nothing Then Answers.Dequeue()
                End If
                If answerButton IsNot Nothing Then answerButton.PerformClick() Else open.Close()
            End If
        Next
    End Sub

    ''' <summary>Double-clicks the grid's rows as the user would.</summary>
    Public Sub DoubleClickGrid(ByVal grid As DevExpress.XtraGrid.GridControl)
        Dim rows As Control = CType(GetType(DevExpress.XtraGrid.GridControl).GetField("Grid", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(grid), Control)
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(rows, {EventArgs.Empty})
    End Sub

    ''' <summary>Double-clicks the tree's node as the user would.</summary>
    Public Sub DoubleClickNode(ByVal tree As TreeView, ByVal node As TreeNode)
        GetType(TreeView).GetMethod("OnNodeMouseDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(tree, {New TreeNodeMouseClickEventArgs(node, MouseButtons.Left, 2, 0, 0)})
    End Sub

    ''' <summary>The values of that column in the rows the grid lists (deleted rows left out), from a table or a view.</summary>
    Public Function ListedIn(ByVal grid As DevExpress.XtraGrid.GridControl, ByVal column As String) As List(Of String)
        Dim table As DataTable = TryCast(grid.DataSource, DataTable)
        If table Is Nothing AndAlso TypeOf grid.DataSource Is DataView Then table = CType(grid.DataSource, DataView).ToTable()
        Assert.NotNull(table)
        Return table.Rows.Cast(Of DataRow).Where(Function(r) r.RowState <> DataRowState.Deleted).Select(Function(r) Convert.ToString(r(column))).ToList()
    End Function

    ''' <summary>The main view of the grid of that name.</summary>
    Public Function ViewOf(ByVal root As Control, ByVal gridName As String) As DevExpress.XtraGrid.Views.Grid.GridView
        Return CType(Find(Of DevExpress.XtraGrid.GridControl)(root, gridName).MainView, DevExpress.XtraGrid.Views.Grid.GridView)
    End Function

    ''' <summary>Clicks the view's cell of that row and column with the left mouse button, x pixels from the
    ''' cell's left edge (mid height), as the grid reports a click.</summary>
    Public Sub ClickCell(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, ByVal rowHandle As Integer, ByVal column As DevExpress.XtraGrid.Columns.GridColumn, ByVal x As Integer)
        Dim table As DataGridView = view.GridControl.Controls.OfType(Of DataGridView)().First()
        Dim cell As DataGridViewColumn = table.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.Tag Is column)
        Dim e As New DataGridViewCellMouseEventArgs(cell.Index, rowHandle, x, table.Rows(rowHandle).Height \ 2, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        GetType(DataGridView).GetMethod("OnCellMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(table, {e})
        ' the cell's button runs once the grid's click is done
        Application.DoEvents()
    End Sub

    ''' <summary>The values of the field in the rows the view shows, in its order, as text.</summary>
    Public Function ShownIn(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, ByVal field As String) As List(Of String)
        Dim values As New List(Of String)
        For i As Integer = 0 To view.RowCount - 1
            values.Add(Convert.ToString(view.GetRowCellValue(i, field)))
        Next
        Return values
    End Function

    ''' <summary>Whether a button, drawn at the size it has, shows text inside its border (dark pixels, as its caption
    ''' is drawn; Mono draws none in a button lower than its font's height and 9 px).</summary>
    Public Function ShowsCaption(ByVal button As Control) As Boolean
        Dim shot As New System.Drawing.Bitmap(button.Width, button.Height)
        button.DrawToBitmap(shot, New System.Drawing.Rectangle(0, 0, button.Width, button.Height))
        Return Enumerable.Range(4, button.Width - 8).Any(Function(x) Enumerable.Range(3, button.Height - 6).Any(Function(y) shot.GetPixel(x, y).GetBrightness() < 0.3F))
    End Function

    ''' <summary>Loads a look-up's list with its button (Ellipsis unless told) and picks the value.</summary>
    Public Sub PickFromList(ByVal root As Control, ByVal name As String, ByVal value As Object, Optional ByVal kind As DevExpress.XtraEditors.Controls.ButtonPredefines = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)
        Dim combo = Find(Of DevExpress.XtraEditors.LookUpEdit)(root, name)
        combo.PerformClick(combo.Properties.Buttons.Cast(Of DevExpress.XtraEditors.Controls.EditorButton)().First(Function(b) b.Kind = kind))
        combo.ClosePopup()
        combo.EditValue = value
    End Sub

    ''' <summary>
    ''' Runs the step while the sample placements PLSNOM01-03 (BoCshPositionMstHst) mature on the business date, which
    ''' follows the clock, as Non-Omnibus Placement's Load Maturity offers those maturing that day; their maturity is put back after.
    ''' </summary>
    Public Sub WhileSamplePlacementsMatureToday(ByVal stepWhile As Action)
        Dim placements As DataRow() = AppServer.Store.Table("BoCshPositionMstHst").Select("qMasterID IN ('PLSNOM01', 'PLSNOM02', 'PLSNOM03')")
        Dim sample As Object() = placements.Select(Function(r) r("MaturityDate")).ToArray()
        Try
            For Each placement As DataRow In placements
                placement("MaturityDate") = AppServer.Store.Text(AppServer.Calendar.BizDate(0, 0))
            Next
            stepWhile()
        Finally
            For i As Integer = 0 To placements.Length - 1
                placements(i)("MaturityDate") = sample(i)
            Next
        End Try
    End Sub
End Module
