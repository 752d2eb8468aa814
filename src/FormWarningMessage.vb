''' <summary>
''' Warning dialog: setTitleContent stores the subtitle and message, and the Load handler copies
''' them into the controls, so setTitleContent must be called before the form is shown.
''' </summary>
Public Class FormWarningMessage
    Dim m_Title As String
    Dim m_Content As String
    Public Sub setTitleContent(v_sTitle As String, v_sContent As String) ' used for setting messagebox parameter
        m_Title = v_sTitle
        m_Content = v_sContent
    End Sub

    Private Sub ApplyUIText()
        ' set Form Text
        Me.Text = MYLanguage.Hdr_WarningMessage

        ' Set Label Title 
        Me.LbTitle.Text = MYLanguage.Hdr_WarningMessage

    End Sub
    Sub New()
        InitializeComponent()
        ' Runs after InitializeComponent because the controls it sets must exist first.
        ApplyUIText()
    End Sub
    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        Me.Close()
    End Sub

    Private Sub FormWarningMessage_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Values passed to setTitleContent after Load are not displayed.
        Me.LbSubTitle.Text = m_Title
        Me.mmMessage.Text = m_Content
    End Sub
End Class
