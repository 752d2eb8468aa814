Imports DevExpress.XtraEditors
Imports ObreRo

''' <summary>PORTFOLIO > Fund Duplicate: a fund duplicated as the fund list opens it.</summary>
Public Class JobsFundDuplicateTests

    ' FUND01 duplicated (Standard) to a new code: the fields the form clears and the user types are read as their values,
    ' the new fund is stored with the name and prefix typed, and FUND01's equity brokers are copied to it.
    <Fact>
    Public Sub DuplicateOfFund01IsSavedWithItsBrokers()
        Dim stamp As String = DateTime.Now.Ticks.ToString().Substring(10)
        Dim code As String = "D61H" & stamp, prefix As String = "P" & stamp
        Dim brokers = Function(fund As String) AppServer.Store.Table("FoEqtBrokerPdf").Select().Where(Function(r) Convert.ToString(r("qFundCode")) = fund) _
                          .Select(Function(r) Convert.ToString(r("qCPCode")) & "/" & Convert.ToString(r("qExchgCode"))).OrderBy(Function(s) s).ToArray()
        Try
            SignIn()
            Dim form As New FormFundDuplicate
            form.SetSourceFundCode("FUND01", "AGT01")
            OpenDialog(form, Sub()
                                 Find(Of TextEdit)(form, "TxtTarFundCode").Text = code
                                 Find(Of TextEdit)(form, "TxtTarFundPrefix").Text = prefix
                                 Find(Of TextEdit)(form, "TxtTarFundName").Text = "Growth Equity Fund II"
                                 Find(Of TextEdit)(form, "TxtTarFundDesc").Text = "Copy of Growth Equity Fund"
                                 Answers.Enqueue(DialogResult.Yes)
                                 Press(form, "BtnDuplicate")
                             End Sub)
            Dim fund As DataRow = Assert.Single(AppServer.Store.Table("aaAAAFundSdf").Select().Where(Function(r) Convert.ToString(r("qFundCode")) = code))
            Assert.Equal({"Growth Equity Fund II", prefix}, {Convert.ToString(fund("FundName")), Convert.ToString(fund("FundPrefix"))})
            Assert.NotEmpty(brokers("FUND01"))
            Assert.Equal(brokers("FUND01"), brokers(code))
        Finally
            AppServer.Store.Delete("aaAAAFundSdf", "qFundCode", code)
            AppServer.Store.Delete("FoEqtBrokerPdf", "qFundCode", code)
            AppServer.Store.Delete("aaAAAFundGrpSdf", "qFundGrpCode", code)
            AppServer.Store.Delete("aaAAAFundGrpAssignSdf", "qFundCode", code)
            AppServer.Store.Delete("BoAAAFeeAccrualSdf", "qFundCode", code)
        End Try
    End Sub

End Class
