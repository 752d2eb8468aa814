' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.GridControl: shows its MainView's columns over the data source in a DataGridView.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid
    Public Class GridControl
        Inherits UserControl
        Implements ISupportInitialize, DevExpress.XtraPrinting.IBasePrintable

        Public Const InvalidRowHandle As Integer = -2147483648
        Public Const NewItemRowHandle As Integer = -2147483647

        Friend ReadOnly Grid As New DataGridView()
        Friend ReadOnly FooterLabel As New Label()
        Private m_MainView As BaseView
        Private m_DataSource As Object
        Private m_DataMember As String = ""

        Public Sub New()
            Grid.Dock = DockStyle.Fill
            Grid.VirtualMode = True
            Grid.AllowUserToAddRows = False
            Grid.AllowUserToDeleteRows = False
            Grid.AutoGenerateColumns = False
            Grid.RowHeadersWidth = 24
            Grid.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            Grid.BackgroundColor = System.Drawing.SystemColors.Window
            FooterLabel.Dock = DockStyle.Bottom
            FooterLabel.AutoSize = False
            FooterLabel.Height = 18
            FooterLabel.Visible = False
            Controls.Add(Grid)
            Controls.Add(FooterLabel)
            AddHandler Grid.DoubleClick, Sub(s, e)
                                             If View IsNot Nothing Then View.RaiseDoubleClick(e)
                                             OnDoubleClick(e)
                                         End Sub
            AddHandler Grid.Click, Sub(s, e)
                                       If View IsNot Nothing Then View.RaiseClick(e)
                                       OnClick(e)
                                   End Sub
            AddHandler Grid.KeyDown, Sub(s, e)
                                         RaiseEvent ProcessGridKey(Me, e)
                                         If View IsNot Nothing Then View.RaiseKeyDown(e)
                                         OnKeyDown(e)
                                     End Sub
            AddHandler Grid.KeyUp, Sub(s, e)
                                       If View IsNot Nothing Then View.RaiseKeyUp(e)
                                       OnKeyUp(e)
                                   End Sub
            AddHandler Grid.KeyPress, Sub(s, e)
                                          If View IsNot Nothing Then View.RaiseKeyPress(e)
                                          OnKeyPress(e)
                                      End Sub
            AddHandler Grid.MouseDown, Sub(s, e)
                                           Dim m As MouseEventArgs = TranslateMouse(e)
                                           If View IsNot Nothing Then View.RaiseMouseDown(m)
                                           OnMouseDown(m)
                                       End Sub
            AddHandler Grid.MouseUp, Sub(s, e)
                                         Dim m As MouseEventArgs = TranslateMouse(e)
                                         If View IsNot Nothing Then
                                             View.RaiseMouseUp(m)
                                             View.Grid_MouseUp(m)
                                         End If
                                         OnMouseUp(m)
                                     End Sub
            AddHandler Grid.MouseMove, Sub(s, e)
                                           Dim m As MouseEventArgs = TranslateMouse(e)
                                           If View IsNot Nothing Then View.RaiseMouseMove(m)
                                           OnMouseMove(m)
                                       End Sub
            AddHandler Grid.GotFocus, Sub(s, e) If View IsNot Nothing Then View.RaiseGotFocus(e)
            AddHandler Grid.LostFocus, Sub(s, e) If View IsNot Nothing Then View.RaiseLostFocus(e)
            AddHandler Grid.CellValueNeeded, Sub(s, e) If View IsNot Nothing Then View.Grid_CellValueNeeded(e)
            AddHandler Grid.CellValuePushed, Sub(s, e) If View IsNot Nothing Then View.Grid_CellValuePushed(e)
            AddHandler Grid.CellValidating, Sub(s, e) If View IsNot Nothing Then View.Grid_CellValidating(e)
            AddHandler Grid.CellBeginEdit, Sub(s, e) If View IsNot Nothing Then View.Grid_CellBeginEdit(e)
            AddHandler Grid.CellEndEdit, Sub(s, e) If View IsNot Nothing Then View.Grid_CellEndEdit(e)
            AddHandler Grid.EditingControlShowing, Sub(s, e) If View IsNot Nothing Then View.Grid_EditingControlShowing(e)
            AddHandler Grid.CurrentCellDirtyStateChanged, Sub(s, e) If View IsNot Nothing Then View.Grid_CurrentCellDirtyStateChanged()
            AddHandler Grid.RowValidating, Sub(s, e) If View IsNot Nothing Then View.Grid_RowValidating(e)
            AddHandler Grid.CurrentCellChanged, Sub(s, e) If View IsNot Nothing Then View.SyncFocusFromGrid()
            AddHandler Grid.SelectionChanged, Sub(s, e) If View IsNot Nothing Then View.Grid_SelectionChanged()
            AddHandler Grid.CellMouseClick, Sub(s, e) If View IsNot Nothing Then View.Grid_CellMouseClick(e)
            AddHandler Grid.ColumnHeaderMouseClick, Sub(s, e) If View IsNot Nothing Then View.Grid_ColumnHeaderMouseClick(e)
            AddHandler Grid.CellParsing, Sub(s, e) If View IsNot Nothing Then View.Grid_CellParsing(e)
            AddHandler Grid.CellFormatting, Sub(s, e) If View IsNot Nothing Then View.Grid_CellFormatting(e)
            AddHandler Grid.CellPainting, Sub(s, e) If View IsNot Nothing Then View.Grid_CellPainting(e)
            AddHandler Grid.CellErrorTextNeeded, Sub(s, e) If View IsNot Nothing Then View.Grid_CellErrorTextNeeded(e)
            AddHandler HandleCreated, Sub(s, e) If View IsNot Nothing Then View.UpdateFooter()
            AddHandler Grid.DataError, Sub(s, e)
                                           e.ThrowException = False
                                           If View IsNot Nothing Then View.Grid_DataError(e)
                                       End Sub
            AddHandler Grid.ColumnWidthChanged, Sub(s, e)
                                                    Dim c As DevExpress.XtraGrid.Columns.GridColumn = TryCast(e.Column.Tag, DevExpress.XtraGrid.Columns.GridColumn)
                                                    ' a width the grid works out to fill its own width is not the column's
                                                    If c IsNot Nothing AndAlso Grid.AutoSizeColumnsMode <> DataGridViewAutoSizeColumnsMode.Fill Then c.WidthRaw = e.Column.Width
                                                End Sub
        End Sub

        ''' The shown view, when it is a column view.
        Private ReadOnly Property View As ColumnView
            Get
                Return TryCast(m_MainView, ColumnView)
            End Get
        End Property

        Private Function TranslateMouse(e As MouseEventArgs) As MouseEventArgs
            Return New MouseEventArgs(e.Button, e.Clicks, e.X + Grid.Left, e.Y + Grid.Top, e.Delta)
        End Function

        Public ReadOnly Property ViewCollection As New List(Of BaseView)
        Public ReadOnly Property LevelTree As New GridLevelNode()
        Public ReadOnly Property RepositoryItems As New List(Of DevExpress.XtraEditors.Repository.RepositoryItem)
        Public ReadOnly Property EmbeddedNavigator As New GridEmbeddedNavigator()
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel()

        Public Property MenuManager As Object
        Public Property ToolTipController As DevExpress.Utils.ToolTipController

        Public ReadOnly Property IsFocused As Boolean
            Get
                Return ContainsFocus
            End Get
        End Property

        ''' <summary>
        ''' Returns MainView whatever the point is, unlike DevExpress, which returns the view under
        ''' the point (a detail view, or nothing where no view is shown).
        ''' </summary>
        Public Function GetViewAt(pt As System.Drawing.Point) As BaseView
            Return m_MainView
        End Function

        Public Property MainView As BaseView
            Get
                Return m_MainView
            End Get
            Set(value As BaseView)
                If m_MainView Is value Then Return
                m_MainView = value
                If value IsNot Nothing Then
                    If Not ViewCollection.Contains(value) Then ViewCollection.Add(value)
                    value.SetGridControl(Me)
                    value.DataChanged()
                End If
            End Set
        End Property

        Public ReadOnly Property DefaultView As BaseView
            Get
                Return m_MainView
            End Get
        End Property

        ''' <summary>
        ''' Always reads as MainView, and the setter drops its value; in DevExpress, FocusedView can
        ''' be a detail view, and setting it focuses that view.
        ''' </summary>
        Public Property FocusedView As BaseView
            Get
                Return m_MainView
            End Get
            Set(value As BaseView)
            End Set
        End Property

        Public Property DataSource As Object
            Get
                Return m_DataSource
            End Get
            Set(value As Object)
                ' The source the grid already has, assigned again, changes nothing (its rows stay selected).
                If value Is m_DataSource Then Return
                m_DataSource = value
                If m_MainView IsNot Nothing Then m_MainView.DataChanged()
                OnDataSourceChanged(EventArgs.Empty)
            End Set
        End Property

        Public Property DataMember As String
            Get
                Return m_DataMember
            End Get
            Set(value As String)
                m_DataMember = If(value, "")
                If m_MainView IsNot Nothing Then m_MainView.DataChanged()
            End Set
        End Property

        Public Event DataSourceChanged As EventHandler
        Public Event ProcessGridKey As KeyEventHandler

        Protected Overridable Sub OnDataSourceChanged(e As EventArgs)
            RaiseEvent DataSourceChanged(Me, e)
        End Sub

        ''' The list the view shows: a DataView for tables, otherwise the list itself.
        Friend Function ResolveList() As IList
            Dim src As Object = m_DataSource
            If src Is Nothing Then Return Nothing
            If TypeOf src Is DataSet Then
                Dim ds As DataSet = DirectCast(src, DataSet)
                Dim member As String = m_DataMember
                If member = "" AndAlso ds.Tables.Count > 0 Then member = ds.Tables(0).TableName
                If member.Contains(".") Then member = member.Substring(0, member.IndexOf("."c))
                If Not ds.Tables.Contains(member) Then Return Nothing
                src = ds.Tables(member)
            End If
            If TypeOf src Is BindingSource Then
                Return DirectCast(src, BindingSource).List
            End If
            If TypeOf src Is DataTable Then Return DirectCast(src, DataTable).DefaultView
            If TypeOf src Is IListSource Then Return DirectCast(src, IListSource).GetList()
            If TypeOf src Is IList Then Return DirectCast(src, IList)
            If TypeOf src Is IEnumerable Then
                Dim l As New ArrayList()
                For Each o In DirectCast(src, IEnumerable)
                    l.Add(o)
                Next
                Return l
            End If
            Return Nothing
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If m_MainView IsNot Nothing Then m_MainView.DataChanged()
        End Sub

        ''' <summary>
        ''' Does nothing in this stub, so nothing is held back until EndUpdate. In DevExpress,
        ''' BeginUpdate locks the control against redrawing and updating until the matching
        ''' EndUpdate.
        ''' </summary>
        Public Sub BeginUpdate()
        End Sub

        Public Sub EndUpdate()
            If m_MainView IsNot Nothing Then m_MainView.RefreshData()
        End Sub

        Public Sub RefreshDataSource()
            If m_MainView IsNot Nothing Then m_MainView.RefreshData()
        End Sub

        ''' <summary>
        ''' Does nothing in this stub; in DevExpress, ForceInitialize makes the control finish its
        ''' initialization at once.
        ''' </summary>
        Public Sub ForceInitialize()
        End Sub

        Public Sub ExportToXlsx(filePath As String)
            If m_MainView IsNot Nothing Then m_MainView.ExportToXlsx(filePath)
        End Sub

        Public Sub ExportToXlsx(stream As IO.Stream, options As DevExpress.XtraPrinting.XlsxExportOptionsEx)
            Dim v As ColumnView = View
            If v IsNot Nothing Then v.ExportToXlsx(stream, options)
        End Sub

        Public Sub ExportToXls(filePath As String)
            If m_MainView IsNot Nothing Then m_MainView.ExportToXls(filePath)
        End Sub

        Public Sub ExportToCsv(filePath As String)
            If m_MainView IsNot Nothing Then m_MainView.ExportToCsv(filePath)
        End Sub

        Public Sub ExportToPdf(filePath As String)
            If m_MainView IsNot Nothing Then m_MainView.ExportToPdf(filePath)
        End Sub

        Public Sub Print()
            If m_MainView IsNot Nothing Then m_MainView.Print()
        End Sub

        Public Sub ShowPrintPreview()
            If m_MainView IsNot Nothing Then m_MainView.ShowPrintPreview()
        End Sub

    End Class
End Namespace
