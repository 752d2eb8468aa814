' Drives the signed-in main window through the same setup Sub Main performs, and checks its ribbon
' strip, its status captions, its warning box and its commands. StartMainWindow builds the window
' and puts it, together with a hidden waiting form, into the main module's shared fields by
' reflection. RunMainWindow then runs the window modally around one test step, while a timer
' records and dismisses the warning boxes. Each test reads control state inside its step, while
' the window still exists, and asserts afterwards. The Answers queue and the Messages list are
' shared between tests, so RunMainWindow clears Answers before and after each run.
Imports System.Reflection
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports ObreRo

' The main window as Sub Main starts it after sign-in (FormWait, FormMainInstance, Application.Run):
' its status bar, the warning message the company settings ask for, Add To Quick Access from a
' right-click on a ribbon item, and Log Out with its confirmation.
Public Class MainWindowTests

    ''' <summary>
    ''' The module is looked up by name in the assembly that holds FormLogin. A VB module's fields
    ''' are shared, which is why each SetValue below passes Nothing as the target.
    ''' </summary>
    Private Shared ReadOnly s_MainModule As Type = GetType(FormLogin).Assembly.GetType("ObreRo.MainMdl")

    ''' <summary>What Sub Main does once Authenticate returns True, up to Application.Run.</summary>
    Friend Shared Function StartMainWindow() As FormOnePortFolioMain
        SignIn()
        ' Showing the form and then setting Visible to False creates the waiting form once while
        ' keeping it out of view, so FormWait holds a form that already has its window.
        Dim wait As New FormWaiting
        wait.Show()
        wait.Visible = False
        s_MainModule.GetField("FormWait").SetValue(Nothing, wait)
        ' The window is stored in FormMainInstance before it runs, so code that reaches the main
        ' window through the module finds this instance.
        Dim main As New FormOnePortFolioMain
        s_MainModule.GetField("FormMainInstance").SetValue(Nothing, main)
        Return main
    End Function

    ''' <summary>Runs the main window while the step runs; the warning message it shows on Load is read (with the
    ''' caption its OK button shows) and closed.</summary>
    Friend Shared Function RunMainWindow(ByVal main As FormOnePortFolioMain, ByVal stepOnMain As Action) As List(Of String)
        Dim warnings As New List(Of String)
        ' The timer ticks every 100 ms on the window's thread, so the Tick handler runs between
        ' messages of the modal loop and can close a warning that Load opened.
        Dim closeWarning As New Timer With {.Interval = 100}
        AddHandler closeWarning.Tick, Sub()
                                          ' The open forms are copied with ToArray first, because
                                          ' clicking OK closes a form and changes
                                          ' Application.OpenForms while the loop is still going
                                          ' through it.
                                          For Each warning As FormWarningMessage In Application.OpenForms.OfType(Of FormWarningMessage)().ToArray()
                                              If Not warning.Visible Then Continue For
                                              ' Each entry is subtitle|message|button caption,
                                              ' such as "Title|Body|OK". When ShowsCaption is
                                              ' False for the button, the entry ends in a bare
                                              ' "|", so a hidden caption shows up in the
                                              ' assertion.
                                              warnings.Add(warning.LbSubTitle.Text & "|" & warning.mmMessage.Text & "|" & If(ShowsCaption(warning.BtnOK), warning.BtnOK.Text, ""))
                                              warning.BtnOK.PerformClick()
                                          Next
                                      End Sub
        closeWarning.Start()
        ' Answers an earlier test queued for boxes that never came are not this window's.
        Answers.Clear()
        ' A single Yes waits in the freshly cleared queue for the first question raised while this
        ' window runs.
        Answers.Enqueue(DialogResult.Yes)
        RunModal(main, stepOnMain)
        ' StopDashboard runs after the modal run returns and before the timer stops, and the queue
        ' is cleared last so that a leftover Yes cannot answer a later test's box.
        StopDashboard(main)
        closeWarning.Stop()
        Answers.Clear()
        Return warnings
    End Function

    Private Shared Function Caption(ByVal main As FormOnePortFolioMain, ByVal itemName As String) As String
        ' Single throws if no ribbon item, or more than one, carries the name, so a renamed or
        ' duplicated item fails the test here.
        Return main.RibbonControl.Items.Cast(Of BarItem)().Single(Function(i) i.Name = itemName).Caption
    End Function

    <Fact>
    Public Sub TheMainWindowOpensWithTheUserTheServerAndTheHomeTab()
        Dim main = StartMainWindow()
        Dim homeTab As String = Nothing
        RunMainWindow(main, Sub()
                                ' The home tab is read inside the step because the MDI children
                                ' are looked up on the live window. After RunMainWindow returns,
                                ' only the captured name is used.
                                Dim tabs = Find(Of DevExpress.XtraTab.XtraTabControl)(main.MdiChildren.Single(Function(f) f.Name = "FormRadarPortFolioMain"), "XtcPortFolio")
                                homeTab = tabs.TabPages(0).Name
                            End Sub)
        Assert.Equal("User: admin", Caption(main, "BSTCurrentUser"))
        Assert.StartsWith("Server: ", Caption(main, "BSTServer"))
        ' Together with StartsWith, this rules out a caption whose server part is empty.
        Assert.NotEqual("Server: ", Caption(main, "BSTServer"))
        Assert.StartsWith("Last Login: ", Caption(main, "BSTLastLogin"))
        Assert.Equal("RadarPortFolioHome", homeTab)
    End Sub

    ' The user menu and Help carry no caption and a blank image, yet stand framed on the ribbon's strip,
    ' and the caption-bar items Server and Last Login stay on it too (the strip wraps); Last Login is
    ' the time of the sign-in before this one.
    <Fact>
    Public Sub TheUserMenuHelpAndLastLoginStandOnTheRibbonStrip()
        Dim main = StartMainWindow()
        Dim strip As MenuStrip = Nothing
        Dim items As New Dictionary(Of String, ToolStripItem)
        Dim placed As New List(Of String)
        RunMainWindow(main, Sub()
                                strip = main.RibbonControl.Controls.OfType(Of MenuStrip)().Single()
                                For Each name In {"BSTUserMenu", "BSTHelp", "BSTServer", "BSTLastLogin"}
                                    Dim item = strip.Items.Cast(Of ToolStripItem)().Single(Function(i) i.Name = name)
                                    items(name) = item
                                    ' An item counts as placed only if it is visible, at least 16
                                    ' px wide, ends within the strip's width and lies within the
                                    ' ribbon's height. An item wrapped below the ribbon or clipped
                                    ' off the right edge is left out, and the order of the four
                                    ' names has to match as well.
                                    If item.Visible AndAlso item.Width >= 16 AndAlso item.Bounds.Right <= strip.Width AndAlso item.Bounds.Bottom <= main.RibbonControl.Height Then placed.Add(name)
                                Next
                            End Sub)
        Assert.Equal({"BSTUserMenu", "BSTHelp", "BSTServer", "BSTLastLogin"}, placed)
        For Each name In {"BSTUserMenu", "BSTHelp"}
            Dim glyph = CType(items(name).Image, System.Drawing.Bitmap)
            ' A glyph whose corner pixel and centre pixel differ is not one flat colour. This is
            ' how the test tells the blank-looking image apart from an empty fill.
            Assert.NotEqual(glyph.GetPixel(0, 0).ToArgb(), glyph.GetPixel(glyph.Width \ 2, glyph.Height \ 2).ToArgb())
        Next
        Assert.NotNull(MenuItemOf(CType(items("BSTUserMenu"), ToolStripMenuItem).DropDownItems, "BtnChangePassword"))
        Assert.NotNull(MenuItemOf(CType(items("BSTUserMenu"), ToolStripMenuItem).DropDownItems, "BtnLogOut"))
        Dim logins = AppServer.Store.Table("_UserAuthenticationLog").Select("U_ID = 'admin' AND Event_Type = 'Login'", "Event_Time DESC")
        ' The rows are sorted by Event_Time descending, so row 0 is the sign-in this test just
        ' made and row 1 is the one before it. This needs at least two admin logins in the store.
        Dim previous = CDate(logins(1)("Event_Time"))
        Assert.Equal("Last Login: " & previous.ToShortDateString & " " & previous.ToLongTimeString, Caption(main, "BSTLastLogin"))
    End Sub

    ' As the program ends, Mono stops the home tab's dashboard worker in its sleep; its error handling
    ' then makes no server call and shows nothing, so the worker, and the process, end.
    <Fact>
    Public Sub TheDashboardWorkerStoppedAsTheProgramEndsEndsQuietly()
        SignIn()
        Dim home As New UcRPMain
        ' The handler is private, so it is fetched by reflection and called with two Nothing
        ' arguments in place of sender and event args.
        Dim doWork = GetType(UcRPMain).GetMethod("BgWDashBoard_DoWork", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim worker As New Threading.Thread(Sub()
                                                Try
                                                    ' Any exception from Invoke, including one wrapping
                                                    ' the abort, is swallowed, so the thread ends
                                                    ' without an unhandled exception.
                                                    doWork.Invoke(home, New Object() {Nothing, Nothing})
                                                Catch ex As Exception
                                                End Try
                                            End Sub) With {.IsBackground = True}
        ' Reading Handle creates the control's window on this thread, so the worker's Invoke calls
        ' have a thread to marshal to.
        Dim handle = home.Handle
        ' Messages is cleared after setup, so the assertions below see only what the worker phase
        ' produced.
        Messages.Clear()
        worker.Start()
        ' the window's thread answers the worker's refresh (Invoke), then the worker sleeps
        Dim refreshed = Now.AddSeconds(10)
        ' For 10 s this thread pumps messages in 50 ms steps, which lets it answer the worker's
        ' Invoke before the worker reaches its sleep.
        Do While Now < refreshed
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop
        worker.Abort()
        Dim ended = Now.AddSeconds(30)
        ' The loop waits up to 30 s for the worker, 50 ms per Join, and keeps pumping so that a
        ' worker blocked on Invoke can still finish.
        Do Until worker.Join(50) OrElse Now > ended
            Application.DoEvents()
        Loop
        Assert.False(worker.IsAlive, String.Join(" | ", Messages))
        ' Any message mentioning "abort" would mean the error handling reported the stop, and that
        ' is ruled out here.
        Assert.DoesNotContain(Messages, Function(m) m.Contains("abort"))
    End Sub

    <Fact>
    Public Sub TheWarningMessageShowsTheCompanysTitleAndContent()
        Dim main = StartMainWindow()
        Dim warnings = RunMainWindow(main, Sub()
                                           End Sub)
        ' The failure text lists every message seen, so an extra or missing warning can be
        ' diagnosed from the output.
        Assert.True(warnings.Count = 1, "messages: " & String.Join(" | ", Messages))
        ' Its OK button, 19 px high at the form's scaling, shows its caption.
        Assert.Equal("Test system|This is a test system holding sample data only.|OK", warnings(0))
    End Sub

    <Fact>
    Public Sub AddToQuickAccessPutsTheRibbonItemOnTheHomeTab()
        Dim main = StartMainWindow()
        Dim tiles As DataTable = Nothing
        RunMainWindow(main, Sub()
                                Dim strip = main.RibbonControl.Controls.OfType(Of MenuStrip)().Single()
                                Dim holiday = MenuItemOf(strip.Items, "BtnRPSetSysHoliday")
                                ' the user right-clicks the item (the ribbon's right-click on one of its items)
                                GetType(RibbonControl).GetMethod("OnItemRightClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main.RibbonControl, {holiday.Tag})
                                ' The right-click adds a menu item to the ribbon's items, and the
                                ' test finds it by its caption rather than by its name.
                                Dim addItem = main.RibbonControl.Items.Cast(Of BarItem)().Single(Function(i) i.Caption = "Add To Quick Access")
                                addItem.PerformClick()
                                Dim home = main.MdiChildren.Single(Function(f) f.Name = "FormRadarPortFolioMain")
                                ' The dashboard grid's DataTable is captured while the home child
                                ' is still open, and after the run only its rows are checked for
                                ' the new tile.
                                tiles = CType(Find(Of DevExpress.XtraGrid.GridControl)(home, "GrdDashboard").DataSource, DataTable)
                            End Sub)
        Assert.Contains(tiles.Rows.Cast(Of DataRow)(), Function(r) CStr(r("ButtonName")) = "BtnRPSetSysHoliday")
    End Sub

    <Fact>
    Public Sub LogOutAsksAndClosesTheWindow()
        Dim main = StartMainWindow()
        RunMainWindow(main, Sub()
                                ' This Yes joins the one RunMainWindow already queued, so the Log
                                ' Out confirmation and any later question each have an answer.
                                Answers.Enqueue(DialogResult.Yes)
                                main.RibbonControl.Items.Cast(Of BarItem)().Single(Function(i) i.Name = "BtnLogOut").PerformClick()
                            End Sub)
        Assert.Contains("Confirm Logout?", Messages)
        ' The window passes if it is either disposed or merely hidden after Log Out.
        Assert.True(main.IsDisposed OrElse Not main.Visible)
    End Sub

    ' Help hands the manual's address to the help viewer (under Mono, with none installed, its own
    ' message names the address it was given).
    <Fact>
    Public Sub HelpHandsTheManualsAddressToTheHelpViewer()
        Dim main = StartMainWindow()
        RunMainWindow(main, Sub() main.RibbonControl.Items.Cast(Of BarItem)().Single(Function(i) i.Name = "BSTHelp").PerformClick())
        ' The address is found only inside the viewer's own message text, so the assertion matches
        ' it as a substring of a message.
        Assert.Contains(Messages, Function(m) m.Contains("http://docs.vendor.example/UserManual/OnePortfolio.chm"))
    End Sub

    <Fact>
    Public Sub ChangePasswordOpensTheSignedInUsersDialogWhichRefusesTheCurrentAndARestrictedPassword()
        Dim main = StartMainWindow()
        Dim userOfDialog As String = Nothing
        RunMainWindow(main, Sub()
                                ' The handler is registered before the click that opens the
                                ' dialog, so it runs once the password form is shown during
                                ' PerformClick.
                                WhenShown(Of FormUserChangePassword)(Sub(change)
                                                                         ' The dialog's user comes from its private m_UserID
                                                                         ' field, read by reflection, and shows whose
                                                                         ' password the dialog changes.
                                                                         userOfDialog = CStr(GetType(FormUserChangePassword).GetField("m_UserID", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(change))
                                                                         Find(Of DevExpress.XtraEditors.TextEdit)(change, "TxtCurrentPw").Text = "Admin@2026"
                                                                         Find(Of DevExpress.XtraEditors.TextEdit)(change, "TxtNewPass").Text = "Admin@2026"
                                                                         Find(Of DevExpress.XtraEditors.TextEdit)(change, "TxtNewPass2").Text = "Admin@2026"
                                                                         ' The first save uses a new password equal to the
                                                                         ' current one. The second uses a different password
                                                                         ' that the system restricts.
                                                                         Press(change, "BtnSave")
                                                                         Find(Of DevExpress.XtraEditors.TextEdit)(change, "TxtNewPass").Text = "Password@1"
                                                                         Find(Of DevExpress.XtraEditors.TextEdit)(change, "TxtNewPass2").Text = "Password@1"
                                                                         Press(change, "BtnSave")
                                                                     End Sub)
                                main.RibbonControl.Items.Cast(Of BarItem)().Single(Function(i) i.Name = "BtnChangePassword").PerformClick()
                            End Sub)
        Assert.Equal("admin", userOfDialog)
        ' Only the messages starting with "Password" are kept, in the order raised, so the two
        ' saves must each yield exactly one such message, in that sequence.
        Assert.Equal({"Password are used before and restricted by system.", "Password Restricted"}, Messages.Where(Function(m) m.StartsWith("Password")).ToArray())
    End Sub

    <Fact>
    Public Sub TheAllocationButtonsOfTheBrokerPagesOpenTheAllocationScreen()
        Dim main = StartMainWindow()
        Dim titles As New List(Of String)
        RunMainWindow(main, Sub()
                                Dim tabs = Find(Of DevExpress.XtraTab.XtraTabControl)(main.MdiChildren.Single(Function(f) f.Name = "FormRadarPortFolioMain"), "XtcPortFolio")
                                For Each name As String In {"BtnRPBEQTAllocation", "BtnRPBDISAllocation"}
                                    main.RibbonControl.Items.Cast(Of BarItem)().Single(Function(i) i.Name = name).PerformClick()
                                    ' Each click is expected to select a tab in the portfolio tab
                                    ' control. The page's title and its first control's type are
                                    ' recorded as "Title:TypeName".
                                    Dim page = tabs.SelectedTabPage
                                    titles.Add(page.Text & ":" & page.Controls(0).GetType().Name)
                                Next
                            End Sub)
        Assert.Equal({"EQT Allocation:UcRSAllocation", "Discretionary Allocation:UcRSAllocation"}, titles)
    End Sub
End Class
