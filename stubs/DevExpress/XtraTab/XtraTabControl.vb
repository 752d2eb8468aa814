' Stand-in for the DevExpress WinForms suite: DevExpress.XtraTab.XtraTabControl on a TabControl. Hidden pages are kept
' out of the headers; a right click (Close) or middle click on a tab header raises CloseButtonClick for that page.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.XtraTab
    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize

        Private m_Syncing As Boolean
        Private m_PrevPage As XtraTabPage
        Private m_Initializing As Boolean

        Public Sub New()
            TabPages = New XtraTabPageCollection(Me)
        End Sub

        Public Shadows ReadOnly Property TabPages As XtraTabPageCollection
        Private m_CloseMode As ClosePageButtonShowMode = ClosePageButtonShowMode.Default

        ' With close buttons shown, each closable tab header draws a close mark at its right end.
        Public Property ClosePageButtonShowMode As ClosePageButtonShowMode
            Get
                Return m_CloseMode
            End Get
            Set(value As ClosePageButtonShowMode)
                m_CloseMode = value
                If value <> ClosePageButtonShowMode.Default Then
                    DrawMode = TabDrawMode.OwnerDrawFixed
                    Padding = New Point(18, 3)
                End If
            End Set
        End Property
        Public Property HeaderButtons As TabButtons = TabButtons.Default
        ''' <summary>
        ''' HeaderButtonsShowMode, HeaderLocation, HeaderOrientation, TabPageWidth, ShowToolTips and
        ''' the Appearance, AppearancePage and LookAndFeel objects are only stored in this stub,
        ''' while DevExpress arranges and paints its headers by them, for example placing the
        ''' headers on the left for TabHeaderLocation.Left.
        ''' </summary>
        Public Property HeaderButtonsShowMode As TabButtonShowMode = TabButtonShowMode.Default
        Public Property HeaderLocation As TabHeaderLocation = TabHeaderLocation.Top
        Public Property HeaderOrientation As TabOrientation = TabOrientation.Default
        Public Property TabPageWidth As Integer
        Public Shadows Property ShowToolTips As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Shadows ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property AppearancePage As New PageAppearance()
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel()

        Public Event SelectedPageChanged As TabPageChangedEventHandler
        Public Event SelectedPageChanging As TabPageChangingEventHandler
        Public Event CloseButtonClick As EventHandler

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                If value IsNot Nothing AndAlso MyBase.TabPages.Contains(value) Then SelectedTab = value
            End Set
        End Property

        Public Property SelectedTabPageIndex As Integer
            Get
                Return TabPages.IndexOf(SelectedTabPage)
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < TabPages.Count Then SelectedTabPage = TabPages(value)
            End Set
        End Property

        ' Makes the headers show the pages of TabPages that are visible and not disposed, in order.
        Friend Sub SyncPages()
            If m_Syncing Then Return
            m_Syncing = True
            Try
                Dim wanted As New List(Of TabPage)
                For Each p In TabPages
                    If p.PageVisible AndAlso Not p.IsDisposed Then wanted.Add(p)
                Next
                For i = MyBase.TabPages.Count - 1 To 0 Step -1
                    If Not wanted.Contains(MyBase.TabPages(i)) Then MyBase.TabPages.RemoveAt(i)
                Next
                For i = 0 To wanted.Count - 1
                    If i < MyBase.TabPages.Count AndAlso MyBase.TabPages(i) Is wanted(i) Then Continue For
                    If MyBase.TabPages.Contains(wanted(i)) Then MyBase.TabPages.Remove(wanted(i))
                    MyBase.TabPages.Insert(i, wanted(i))
                Next
            Finally
                m_Syncing = False
            End Try
            ' Mono keeps the selected index when the selected header is taken out, without showing the page now at it.
            If SelectedTab IsNot Nothing AndAlso Not SelectedTab.Visible Then SelectedTab.Show()
            CheckSelection()
        End Sub

        ' Between BeginInit and EndInit (the designer's set-up) the selection is followed without events.
        Private Sub CheckSelection()
            If IsDisposed Then Return
            If m_Initializing Then
                m_PrevPage = SelectedTabPage
                Return
            End If
            If SelectedTabPage IsNot m_PrevPage Then
                m_PrevPage = SelectedTabPage
                RaiseEvent SelectedPageChanged(Me, New TabPageChangedEventArgs(m_PrevPage))
            End If
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            Dim page As XtraTabPage = TryCast(e.Control, XtraTabPage)
            If Not m_Syncing AndAlso page IsNot Nothing AndAlso Not TabPages.Contains(page) Then TabPages.AppendPage(page)
        End Sub

        ' A page taken out other than by hiding (disposed or removed from Controls) leaves TabPages too.
        Protected Overrides Sub OnControlRemoved(e As ControlEventArgs)
            MyBase.OnControlRemoved(e)
            Dim page As XtraTabPage = TryCast(e.Control, XtraTabPage)
            If Not m_Syncing AndAlso page IsNot Nothing Then
                TabPages.ForgetPage(page)
                If page.TabControl Is Me Then page.TabControl = Nothing
                BeginInvokeCheck()
            End If
        End Sub

        Private Sub BeginInvokeCheck()
            If Disposing OrElse IsDisposed Then Return
            If IsHandleCreated Then BeginInvoke(New MethodInvoker(AddressOf CheckSelection)) Else CheckSelection()
        End Sub

        Protected Overrides Sub OnSelecting(e As TabControlCancelEventArgs)
            MyBase.OnSelecting(e)
            If m_Syncing OrElse m_Initializing OrElse e.Cancel Then Return
            Dim args As New TabPageChangingEventArgs(TryCast(e.TabPage, XtraTabPage))
            RaiseEvent SelectedPageChanging(Me, args)
            e.Cancel = args.Cancel
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If Not m_Syncing Then CheckSelection()
        End Sub

        ''' <summary>
        ''' Every mode other than Default puts a close mark on each closable page header here,
        ''' whereas in DevExpress InActiveTabPageHeader shows it only on the active page and
        ''' InTabControlHeader shows a single button in the header area.
        ''' </summary>
        Private Function CanClose(page As XtraTabPage) As Boolean
            If page Is Nothing Then Return False
            If page.ShowCloseButton = DevExpress.Utils.DefaultBoolean.True Then Return True
            If page.ShowCloseButton = DevExpress.Utils.DefaultBoolean.False Then Return False
            Return m_CloseMode <> ClosePageButtonShowMode.Default OrElse (HeaderButtons And TabButtons.Close) = TabButtons.Close
        End Function

        Private Function PageAt(pt As Point) As XtraTabPage
            For i = 0 To MyBase.TabPages.Count - 1
                If GetTabRect(i).Contains(pt) Then Return TryCast(MyBase.TabPages(i), XtraTabPage)
            Next
            Return Nothing
        End Function

        Private Function CloseMarkRect(index As Integer) As Rectangle
            Dim r As Rectangle = GetTabRect(index)
            Return New Rectangle(r.Right - 16, r.Top + (r.Height - 12) \ 2, 12, 12)
        End Function

        ''' <summary>
        ''' Headers show only the page text and the close mark; a page's Image and ImageOptions are
        ''' never drawn, unlike DevExpress, which shows them in the header.
        ''' </summary>
        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            MyBase.OnDrawItem(e)
            If e.Index < 0 OrElse e.Index >= MyBase.TabPages.Count Then Return
            Dim page As TabPage = MyBase.TabPages(e.Index)
            Dim r As Rectangle = e.Bounds
            TextRenderer.DrawText(e.Graphics, page.Text, Font, New Rectangle(r.Left + 4, r.Top, r.Width - 20, r.Height), If(page.Enabled, SystemColors.ControlText, SystemColors.GrayText), TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
            If CanClose(TryCast(page, XtraTabPage)) Then
                Dim m As Rectangle = CloseMarkRect(e.Index)
                Using pen As New Pen(SystemColors.ControlDarkDark, 1.6F)
                    e.Graphics.DrawLine(pen, m.Left + 2, m.Top + 2, m.Right - 2, m.Bottom - 2)
                    e.Graphics.DrawLine(pen, m.Right - 2, m.Top + 2, m.Left + 2, m.Bottom - 2)
                End Using
            End If
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            Dim page As XtraTabPage = PageAt(e.Location)
            If Not CanClose(page) Then Return
            If e.Button = MouseButtons.Left AndAlso CloseMarkRect(MyBase.TabPages.IndexOf(page)).Contains(e.Location) Then
                RaiseClose(page)
            ElseIf e.Button = MouseButtons.Middle Then
                RaiseClose(page)
            ElseIf e.Button = MouseButtons.Right AndAlso ContextMenuStrip Is Nothing Then
                Dim menu As New ContextMenuStrip()
                menu.Items.Add("Close", Nothing, Sub(s, a) RaiseClose(page))
                menu.Show(Me, e.Location)
            End If
        End Sub

        Private Sub RaiseClose(page As XtraTabPage)
            SelectedTabPage = page
            RaiseEvent CloseButtonClick(Me, New ViewInfo.ClosePageButtonEventArgs(page))
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            m_Initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            m_Initializing = False
            m_PrevPage = SelectedTabPage
        End Sub
    End Class
End Namespace
