' Report jobs that read the files shipped in the program's report folder (src/Report, the company
' setting CrystalReportPath) through the server, each screen created as its ribbon handler creates it,
' against the application server stand-in.
Public Class ShippedReportFilesTests

    ' REPORT > Excel Report, with the company set to download its Excel reports from the server
    ' (ExcelCopyFromShareFolder 1, put back after): Fund Valuation Sheet's template and the two add-ins
    ' come from the server's report folder into the user's report folder, and the workbook is opened.
    <Fact>
    Public Sub ExcelReportDownloadsItsTemplateAndAddInsFromTheServer()
        SignIn()
        Dim localReports As String = ObreRo.MainMdl.getLocalReportDirectory().Replace("\"c, "/"c)
        For Each name As String In {"Fund Valuation Sheet.xlsx", "Fendaren.xla", "newFendaren.xla"}
            If IO.File.Exists(IO.Path.Combine(localReports, name)) Then IO.File.Delete(IO.Path.Combine(localReports, name))
            ' A copy an earlier test downloaded goes too, under the path as the program writes it.
            If IO.File.Exists(IO.Path.Combine(ObreRo.MainMdl.getLocalReportDirectory(), name)) Then IO.File.Delete(IO.Path.Combine(ObreRo.MainMdl.getLocalReportDirectory(), name))
        Next
        ' So is the add-in folder an earlier run made (the program's "C:\xllAddin", a folder C:/xllAddin
        ' under the working folder here), so that the add-ins are downloaded and unpacked too.
        If IO.Directory.Exists("C:/xllAddin") Then IO.Directory.Delete("C:/xllAddin", True)
        Dim setting As DataRow = AppServer.Store.Table("_Setting").Select("S_Name = 'ExcelCopyFromShareFolder'")(0)
        Dim before As Object = setting("S_Value")
        Dim logged As List(Of String) = Nothing
        setting("S_Value") = "1"
        Try
            OpenTab(New ObreRo.UCRRExcelMain, "Excel Report",
                    Sub()
                        Dim screen As Form = Application.OpenForms.OfType(Of ObreRo.FormRadarPortFolioMain)().Last()
                        Dim treeSdf As TreeView = Find(Of TreeView)(screen, "TreeSDF")
                        DoubleClickNode(treeSdf, treeSdf.Nodes(0).Nodes(0))
                        logged = Find(Of ListBox)(screen, "ListBoxActionLog").Items.Cast(Of Object)().Select(Function(i) CStr(i)).ToList()
                    End Sub)
        Finally
            setting("S_Value") = before
        End Try
        Assert.Empty(Messages)
        Assert.Contains("Fund Valuation Sheet.xlsx downloaded to " & IO.Path.Combine(ObreRo.MainMdl.getLocalReportDirectory(), "Fund Valuation Sheet.xlsx"), logged)
        Assert.Contains("newFendaren.xla downloaded to " & IO.Path.Combine(ObreRo.MainMdl.getLocalReportDirectory(), "newFendaren.xla"), logged)
        Assert.Equal(IO.File.ReadAllBytes("Report/Fund Valuation Sheet.xlsx"), IO.File.ReadAllBytes(IO.Path.Combine(localReports, "Fund Valuation Sheet.xlsx")))
        Assert.EndsWith("file opened. ", logged.Last())
    End Sub

End Class
