' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit (settings of a check box editor).
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Private m_caption As String = ""
        Public Property Caption As String
            Get
                Return m_caption
            End Get
            Set(value As String)
                m_caption = value
                OnPropertiesChanged()
            End Set
        End Property
        Public Property ValueChecked As Object = True
        Public Property ValueUnchecked As Object = False
        Public Property ValueGrayed As Object
        Public Property AllowGrayed As Boolean
        Public Property CheckStyle As DevExpress.XtraEditors.Controls.CheckStyles
        Public Property NullStyle As DevExpress.XtraEditors.Controls.StyleIndeterminate
        Public Property GlyphAlignment As DevExpress.Utils.HorzAlignment
        Public Property GlyphVAlignment As DevExpress.Utils.VertAlignment
        Public Property RadioGroupIndex As Integer = -1
        Public Property FullFocusRect As Boolean
        Public ReadOnly Property CheckBoxOptions As New CheckBoxOptions()
        Public ReadOnly Property ImageOptions As New CheckEditImageOptions()
        Public Property HtmlImages As Object
        Public Property AutoWidth As Boolean
        Public Property DisplayValueChecked As String = ""
        Public Property DisplayValueUnchecked As String = ""
        Public Property DisplayValueGrayed As String = ""
        Public Property ImageIndexChecked As Integer
            Get
                Return ImageOptions.ImageIndexChecked
            End Get
            Set(value As Integer)
                ImageOptions.ImageIndexChecked = value
            End Set
        End Property
        Public Property ImageIndexUnchecked As Integer
            Get
                Return ImageOptions.ImageIndexUnchecked
            End Get
            Set(value As Integer)
                ImageOptions.ImageIndexUnchecked = value
            End Set
        End Property
        Public Property ImageIndexGrayed As Integer
            Get
                Return ImageOptions.ImageIndexGrayed
            End Get
            Set(value As Integer)
                ImageOptions.ImageIndexGrayed = value
            End Set
        End Property
        Public Function CreateViewInfo() As DevExpress.XtraEditors.ViewInfo.CheckEditViewInfo
            Return New DevExpress.XtraEditors.ViewInfo.CheckEditViewInfo(Me)
        End Function
        Public Function CreatePainter() As DevExpress.XtraEditors.Drawing.CheckEditPainter
            Return New DevExpress.XtraEditors.Drawing.CheckEditPainter()
        End Function
        Public Event CheckedChanged As EventHandler
        Public Event CheckStateChanged As EventHandler
        ''' <summary>
        ''' This stub always raises CheckStateChanged together with CheckedChanged, so it never
        ''' fires on its own. In DevExpress, a change between unchecked and grayed raises
        ''' CheckStateChanged alone, because Checked stays False.
        ''' </summary>
        Friend Sub RaiseCheckedChanged(sender As Object, e As EventArgs)
            RaiseEvent CheckedChanged(sender, e)
            RaiseEvent CheckStateChanged(sender, e)
        End Sub
        ''' <summary>The text a check cell shows: the display value of its state, else Checked, Unchecked or Indeterminate.</summary>
        Public Overrides Function GetDisplayText(format As DevExpress.Utils.FormatInfo, editValue As Object) As String
            If editValue Is Nothing OrElse IsDBNull(editValue) Then Return ""
            If SameValue(editValue, ValueChecked) Then Return If(DisplayValueChecked <> "", DisplayValueChecked, "Checked")
            If SameValue(editValue, ValueUnchecked) Then Return If(DisplayValueUnchecked <> "", DisplayValueUnchecked, "Unchecked")
            Return If(DisplayValueGrayed <> "", DisplayValueGrayed, "Indeterminate")
        End Function

        Private Shared Function SameValue(value As Object, stateValue As Object) As Boolean
            Return Object.Equals(value, stateValue) OrElse (stateValue IsNot Nothing AndAlso String.Equals(value.ToString(), stateValue.ToString(), StringComparison.OrdinalIgnoreCase))
        End Function
    End Class
End Namespace
