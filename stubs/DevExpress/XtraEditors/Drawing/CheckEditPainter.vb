' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Drawing.CheckEditPainter (draws a check box from its view info).
Namespace DevExpress.XtraEditors.Drawing
    ''' <summary>
    ''' Draws a plain ControlPaint check box of at most 13 pixels, centred in the bounds, not a
    ''' skinned glyph as in DevExpress.
    ''' </summary>
    Public Class CheckEditPainter
        Public Sub Draw(info As ControlGraphicsInfoArgs)
            Dim vi As DevExpress.XtraEditors.ViewInfo.CheckEditViewInfo = TryCast(info.ViewInfo, DevExpress.XtraEditors.ViewInfo.CheckEditViewInfo)
            If vi Is Nothing Then Return
            Dim r As System.Drawing.Rectangle = vi.Bounds
            Dim size As Integer = Math.Min(13, Math.Min(r.Width, r.Height))
            If size <= 0 Then Return
            Dim box As New System.Drawing.Rectangle(r.X + (r.Width - size) \ 2, r.Y + (r.Height - size) \ 2, size, size)
            Dim state As System.Windows.Forms.ButtonState = System.Windows.Forms.ButtonState.Normal
            Select Case vi.CheckState
                Case System.Windows.Forms.CheckState.Checked : state = System.Windows.Forms.ButtonState.Checked
                Case System.Windows.Forms.CheckState.Indeterminate : state = System.Windows.Forms.ButtonState.Checked Or System.Windows.Forms.ButtonState.Inactive
            End Select
            If Not vi.Editable Then state = state Or System.Windows.Forms.ButtonState.Inactive
            System.Windows.Forms.ControlPaint.DrawCheckBox(info.Cache.Graphics, box, state)
        End Sub
    End Class
End Namespace
