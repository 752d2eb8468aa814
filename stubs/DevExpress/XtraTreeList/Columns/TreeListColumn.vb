' Stand-in for the DevExpress WinForms suite: DevExpress.XtraTreeList.Columns.TreeListColumn.
Namespace DevExpress.XtraTreeList.Columns
    Public Class TreeListColumn
        Private m_Visible As Boolean = True
        Private m_VisibleIndex As Integer
        Friend Property Owner As DevExpress.XtraTreeList.TreeList
        Public Property Name As String
        Public Property FieldName As String
        Public Property Caption As String

        Public Property Visible As Boolean
            Get
                Return m_Visible
            End Get
            Set(value As Boolean)
                m_Visible = value
                If Owner IsNot Nothing Then Owner.RefreshTexts()
            End Set
        End Property

        Public Property VisibleIndex As Integer
            Get
                Return m_VisibleIndex
            End Get
            Set(value As Integer)
                m_VisibleIndex = value
                If Owner IsNot Nothing Then Owner.RefreshTexts()
            End Set
        End Property
        ''' <summary>
        ''' Width, MinWidth, ColumnEdit, the appearance objects, OptionsColumn and Format are only
        ''' stored here, whereas DevExpress sizes, edits and formats cells by them.
        ''' </summary>
        Public Property Width As Integer
        Public Property MinWidth As Integer
        Public Property ColumnEdit As Object
        Public ReadOnly Property AppearanceCell As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property AppearanceHeader As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property OptionsColumn As New TreeListOptionsColumn()
        Public ReadOnly Property Format As New DevExpress.Utils.FormatInfo()
    End Class
End Namespace
