''' <summary>
''' Shows a stored report: its layout and rows are loaded by name, as XtraReport1 loads them for
''' the designer, and the rows are listed under the ribbon.
''' </summary>
Public Class FormRRDxReportViewer
    Private m_sRptName As String = ""

    Public Sub New(ByVal v_sRptName As String, ByVal v_sTitle As String)
        InitializeComponent()
        m_sRptName = v_sRptName
        Me.Text = v_sTitle
        WindowState = FormWindowState.Maximized
    End Sub

    Private Sub FormRRDxReportViewer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim rp As New XtraReport1
            rp.LoadReport(m_sRptName)
            Grid_Data.DataSource = rp.DataSource
            Grid_Data.DataMember = rp.DataMember
            GridView1.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
