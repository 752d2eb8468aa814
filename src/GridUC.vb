' A reusable list control that wraps a banded grid and its toolbar. The host form adds columns to
' the first band and sets the title. Every toolbar action except Excel export is passed back as an
' event (new, edit, delete, refresh, duplicate), so the host does the data work and this control
' only reports user requests.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports FendarenControls, FendarenCommonLib, FendarenMultilingual
Public Class GridUC

    ''' <summary>
    ''' The button-to-action mapping here (2 refresh, 3 edit, 4 delete, 5 export, 1 duplicate) must
    ''' match the click handlers below, or tooltips will describe the wrong action.
    ''' </summary>
    Private Sub ApplyUIText()
        BtnNew1.ToolTipText = MainMdl.MYLanguage.Btn_New
        ToolStripButton2.ToolTipText = MainMdl.MYLanguage.Btn_Refresh
        ToolStripButton3.ToolTipText = MainMdl.MYLanguage.Btn_Edit
        ToolStripButton4.ToolTipText = MainMdl.MYLanguage.Btn_Delete
        ToolStripButton5.ToolTipText = MainMdl.MYLanguage.Btn_ExportToExcel
        ToolStripButton1.ToolTipText = MainMdl.MYLanguage.Btn_Duplicate
    End Sub

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Property _Grid() As DevExpress.XtraGrid.GridControl
        Get
            Return GridData
        End Get
        Set(ByVal value As DevExpress.XtraGrid.GridControl)
            GridData = value
        End Set
    End Property

    ''' <summary>
    ''' BandedGridView2 is wired with Handles, so assigning a new view moves the double-click edit
    ''' handling to that view.
    ''' </summary>
    Property _GridView() As BandedGridView
        Get
            Return BandedGridView2
        End Get
        Set(ByVal value As BandedGridView)
            BandedGridView2 = value
        End Set
    End Property

    Property _ToolBar() As ToolStrip
        Get
            Return ToolStripMain
        End Get
        Set(ByVal value As ToolStrip)
            ToolStripMain = value
        End Set
    End Property

    ''' <summary>
    ''' The getter reads only the label, but the setter writes both the label and the caption of
    ''' band 0, so the view must have at least one band before a title is set.
    ''' </summary>
    Property _Title() As String
        Get
            Return LblTitle.Text
        End Get
        Set(ByVal value As String)
            BandedGridView2.Bands(0).Caption() = value
            LblTitle.Text = value

        End Set
    End Property
    ''' <summary>
    ''' FieldName serves as both the binding field and the column Name, so adding the same field
    ''' twice gives duplicate names. Any failure shows a message box and is swallowed rather than
    ''' rethrown.
    ''' </summary>
    Public Sub _AddColumn(Caption As String, FieldName As String, Optional width As Integer = 100, Optional ByVal Visible As Boolean = True)
        Try
            Dim col As New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
            col.Caption = Caption
            col.FieldName = FieldName
            col.Visible = Visible
            col.Name = FieldName
            col.Width = width
            _GridView.Bands(0).Columns.Add(col)
        Catch ex As Exception
            MsgBox("Error! Can't Add the column: " & Caption)
        End Try
    End Sub

    ''' <summary>
    ''' Clicking this button is the only thing that raises _DeleteRecord, so hiding it stops users
    ''' from requesting deletes.
    ''' </summary>
    Public Sub DisableDelete()
        Try
            ToolStripButton4.Visible = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GridData.Print()
    End Sub

    Private Sub BtnNew1_Click(sender As Object, e As EventArgs) Handles BtnNew1.Click
        RaiseEvent _NewRecord()
    End Sub

    Public Event _SearchText(Str As String)

    Public Event _NewRecord()

    ''' <summary>
    ''' Double-click and the edit button both raise _EditRecord, so the host handles editing in one
    ''' place.
    ''' </summary>
    Private Sub BandedGridView2_DoubleClick(sender As Object, e As EventArgs) Handles BandedGridView2.DoubleClick
        RaiseEvent _EditRecord()
    End Sub

    Public Event _EditRecord()

    Private Sub ToolStripButton4_Click(sender As Object, e As EventArgs) Handles ToolStripButton4.Click
        RaiseEvent _DeleteRecord()
    End Sub

    Public Event _DeleteRecord()

    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles ToolStripButton3.Click
        RaiseEvent _EditRecord()
    End Sub

    Private Sub ToolStripButton5_Click(sender As Object, e As EventArgs) Handles ToolStripButton5.Click
        Try

            ' ShowDialog's result is not checked; a cancelled dialog leaves FileName empty, which
            ' is what skips the export. Errors are rethrown only when the policy says so.
            Dim dlg As New SaveFileDialog
            dlg.Filter = "Excel file|*.xls"
            dlg.ShowDialog()
            If dlg.FileName <> "" Then
                GridData.ExportToXls(dlg.FileName)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        RaiseEvent _FillGrid()
    End Sub
    Public Event _FillGrid()

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        RaiseEvent _Duplicate()
    End Sub
    Public Event _Duplicate()
End Class
