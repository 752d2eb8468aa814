' A dialog form that reads a last done price, keeps it once it parses as a Double, and returns it
' through Get_Result; ProductType, set before the form loads, can switch the captions to
' market-yield wording.
Imports FendarenMultilingual
Public Class FormInstructionLastDonePrice

    Private m_dLastDonePrice As Double
    Private m_sProductType As String


    Private Sub ApplyUIText()
        Me.GrpLastDonePrice.Text = MYLanguage.Hdr_LastDonePrice
        Me.lblLastDonePrice.Text = MYLanguage.Lbl_LastDonePrice
        Me.BtnOk.Text = MYLanguage.Btn_OK

    End Sub
    Sub New()
        InitializeComponent()
        ApplyUIText()
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        ' On unparsable text TryParse sets the field to 0 and the form stays open.
        If Not Double.TryParse(txtLastDonePrice.Text, m_dLastDonePrice) Then Exit Sub
        Me.Close()
    End Sub

    Public Function Get_Result() As Double
        ' Yields 0 if no parseable value was ever accepted.
        Get_Result = m_dLastDonePrice
    End Function

    Public WriteOnly Property ProductType() As String
        Set(ByVal v_sProductType As String)
            m_sProductType = v_sProductType
        End Set
    End Property
    Private Sub FormInstructionLastDonePrice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Only an exact, case-sensitive "DCI" replaces the captions from ApplyUIText.
            If m_sProductType = "DCI" Then
                Me.lblLastDonePrice.Text = MYLanguage.Lbl_CurrentMarketYield
                Me.GrpLastDonePrice.Text = MYLanguage.Col_CurrentMktYield
            End If

        Catch ex As Exception
            ' The policy's return value decides between rethrowing and swallowing the exception.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
