' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.Drawing.ObjectState.
Namespace DevExpress.Utils.Drawing
    <Flags>
    Public Enum ObjectState
        Normal=0
        Hot=1
        Pressed=2
        Disabled=4
        Selected=8
    End Enum
End Namespace
