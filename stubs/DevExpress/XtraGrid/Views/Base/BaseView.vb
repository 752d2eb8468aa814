' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Base.BaseView (a view shown by a GridControl).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraGrid.Views.Base
    Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Private m_GridControl As DevExpress.XtraGrid.GridControl

        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property ViewCaption As String = ""
        Public Property SourceRowHandle As Integer = DevExpress.XtraGrid.GridControl.InvalidRowHandle

        Public Event Click As EventHandler
        Public Event DoubleClick As EventHandler
        Public Event KeyDown As KeyEventHandler
        Public Event KeyUp As KeyEventHandler
        Public Event KeyPress As KeyPressEventHandler
        Public Event MouseDown As MouseEventHandler
        Public Event MouseUp As MouseEventHandler
        Public Event MouseMove As MouseEventHandler
        Public Event GotFocus As EventHandler
        Public Event LostFocus As EventHandler
        Public Event DataSourceChanged As EventHandler

        Public Property GridControl As DevExpress.XtraGrid.GridControl
            Get
                Return m_GridControl
            End Get
            Set(value As DevExpress.XtraGrid.GridControl)
                SetGridControl(value)
            End Set
        End Property

        Friend Overridable Sub SetGridControl(value As DevExpress.XtraGrid.GridControl)
            If m_GridControl Is value Then Return
            m_GridControl = value
            Attach()
        End Sub

        ''' True when this view is the one its grid shows.
        Friend ReadOnly Property IsShown As Boolean
            Get
                Return m_GridControl IsNot Nothing AndAlso m_GridControl.MainView Is Me
            End Get
        End Property

        ' The list the view shows: for a table or data set bound to the grid, the view of its rows
        ' (a DataView of DataRowView items), as the callers enumerate and convert it.
        Public ReadOnly Property DataSource As Object
            Get
                If m_GridControl Is Nothing Then Return Nothing
                Dim source As Object = m_GridControl.DataSource
                If TypeOf source Is IListSource Then Return ListBindingHelper.GetList(source, m_GridControl.DataMember)
                Return source
            End Get
        End Property

        Public Overridable Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
            LayoutChanged()
        End Sub

        Friend Overridable Sub Attach()
        End Sub

        ''' The grid's data source or member changed.
        Friend Overridable Sub DataChanged()
        End Sub

        Public Overridable Sub RefreshData()
        End Sub

        Public Overridable Sub LayoutChanged()
        End Sub

        Public Sub Invalidate()
            If m_GridControl IsNot Nothing Then m_GridControl.Grid.Invalidate()
        End Sub

        ''' <summary>
        ''' In this stub BeginUpdate does nothing, so the view keeps repainting between it and
        ''' EndUpdate, which only refreshes the data; in DevExpress, BeginUpdate holds back
        ''' repainting until the matching EndUpdate.
        ''' </summary>
        Public Sub BeginUpdate()
        End Sub

        Public Sub EndUpdate()
            RefreshData()
        End Sub

        Public Sub BeginDataUpdate()
        End Sub

        Public Sub EndDataUpdate()
            RefreshData()
        End Sub

        Public Sub Focus()
            If m_GridControl IsNot Nothing Then m_GridControl.Focus()
        End Sub

        Public Overridable Sub CloseEditor()
        End Sub

        Public Overridable Function PostEditor() As Boolean
            Return True
        End Function

        ''' <summary>
        ''' In this stub, the base export, print and preview methods do nothing unless a subclass
        ''' overrides them; in DevExpress, a view writes the file or prints.
        ''' </summary>
        Public Overridable Sub ExportToXlsx(filePath As String)
        End Sub

        Public Overridable Sub ExportToXls(filePath As String)
        End Sub

        Public Overridable Sub ExportToCsv(filePath As String)
        End Sub

        Public Overridable Sub ExportToPdf(filePath As String)
        End Sub

        Public Overridable Sub Print()
        End Sub

        Public Overridable Sub ShowPrintPreview()
        End Sub

        Protected Friend Sub RaiseClick(e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub

        Protected Friend Sub RaiseDoubleClick(e As EventArgs)
            RaiseEvent DoubleClick(Me, e)
        End Sub

        Protected Friend Sub RaiseKeyDown(e As KeyEventArgs)
            RaiseEvent KeyDown(Me, e)
        End Sub

        Protected Friend Sub RaiseKeyUp(e As KeyEventArgs)
            RaiseEvent KeyUp(Me, e)
        End Sub

        Protected Friend Sub RaiseKeyPress(e As KeyPressEventArgs)
            RaiseEvent KeyPress(Me, e)
        End Sub

        Protected Friend Sub RaiseMouseDown(e As MouseEventArgs)
            RaiseEvent MouseDown(Me, e)
        End Sub

        Protected Friend Sub RaiseMouseUp(e As MouseEventArgs)
            RaiseEvent MouseUp(Me, e)
        End Sub

        Protected Friend Sub RaiseMouseMove(e As MouseEventArgs)
            RaiseEvent MouseMove(Me, e)
        End Sub

        Protected Friend Sub RaiseGotFocus(e As EventArgs)
            RaiseEvent GotFocus(Me, e)
        End Sub

        Protected Friend Sub RaiseLostFocus(e As EventArgs)
            RaiseEvent LostFocus(Me, e)
        End Sub

        Protected Friend Sub RaiseDataSourceChanged()
            RaiseEvent DataSourceChanged(Me, EventArgs.Empty)
        End Sub
    End Class
End Namespace
