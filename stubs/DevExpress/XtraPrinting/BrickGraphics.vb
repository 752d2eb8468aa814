' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPrinting.BrickGraphics.
Namespace DevExpress.XtraPrinting
    Public Class BrickGraphics
        Private ReadOnly m_PrintingSystem As PrintingSystemBase

        Friend Sub New(ps As PrintingSystemBase)
            m_PrintingSystem = ps
        End Sub

        Public ReadOnly Property PrintingSystem As PrintingSystemBase
            Get
                Return m_PrintingSystem
            End Get
        End Property

        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property Font As Font
        Public Property StringFormat As BrickStringFormat
        Public Property BorderColor As Color
        Public Property BorderWidth As Single

        Public ReadOnly Property ClientPageSize As SizeF
            Get
                Return If(m_PrintingSystem.PageSettings.Landscape, New SizeF(1069, 777), New SizeF(777, 1069))
            End Get
        End Property

        ''' <summary>Adds the text to the document as its own row.</summary>
        Public Function DrawString(text As String, foreColor As Color, rect As RectangleF, sides As BorderSide) As TextBrick
            Dim b As New TextBrick() With {.Text = text, .Font = Font, .StringFormat = StringFormat}
            m_PrintingSystem.Rows.Add(New String() {text})
            Return b
        End Function

        Public Function DrawString(text As String, rect As RectangleF) As TextBrick
            Return DrawString(text, ForeColor, rect, BorderSide.None)
        End Function

        Public Function DrawPageInfo(info As PageInfo, format As String, foreColor As Color, rect As RectangleF, sides As BorderSide) As PageInfoBrick
            Return New PageInfoBrick()
        End Function

        Public Function DrawImage(image As Image, rect As RectangleF, sides As BorderSide, backColor As Color) As ImageBrick
            Return New ImageBrick() With {.Image = image}
        End Function

        Public Function DrawImage(image As Image, rect As RectangleF) As ImageBrick
            Return New ImageBrick() With {.Image = image}
        End Function

        Public Function DrawBrick(brick As Brick) As Brick
            Return DrawBrick(brick, brick.Rect)
        End Function

        Public Function DrawBrick(brick As Brick, rect As RectangleF) As Brick
            Dim tb As TextBrick = TryCast(brick, TextBrick)
            If tb IsNot Nothing AndAlso tb.Text IsNot Nothing Then m_PrintingSystem.Rows.Add(New String() {tb.Text})
            Return brick
        End Function
    End Class
End Namespace
