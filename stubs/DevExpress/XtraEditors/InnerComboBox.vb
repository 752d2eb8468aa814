' Stand-in for the DevExpress WinForms suite: the ComboBox inside a combo or look-up editor (part of the stand-in, not a suite type); it asks the editor before the mouse wheel changes the value.
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors
    Friend Class InnerComboBox
        Inherits ComboBox

        Private Const WM_MOUSEWHEEL As Integer = &H20A

        ' Returns True when the wheel step was taken by a Spin handler.
        Friend Property WheelHandler As Func(Of Boolean, Boolean)

        Private Function TakeWheel(delta As Integer) As Boolean
            If DroppedDown OrElse WheelHandler Is Nothing Then Return False
            Return WheelHandler(delta > 0)
        End Function

        Protected Overrides Sub WndProc(ByRef m As Message)
            If m.Msg = WM_MOUSEWHEEL AndAlso Type.GetType("Mono.Runtime") Is Nothing Then
                Dim delta As Integer = CShort((m.WParam.ToInt64() >> 16) And &HFFFF)
                If TakeWheel(delta) Then Return
            End If
            MyBase.WndProc(m)
        End Sub

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso TakeWheel(e.Delta) Then
                Dim h As HandledMouseEventArgs = TryCast(e, HandledMouseEventArgs)
                If h IsNot Nothing Then h.Handled = True
                Return
            End If
            MyBase.OnMouseWheel(e)
        End Sub
    End Class
End Namespace
