Imports DevExpress.XtraGrid.Views.Grid
Imports ObreRo

' Lists that stayed empty on good input, each driven through its screen
' as the ribbon handler creates it.
Public Class StoppedJobsSodEodAdHocProcessTests

    ' PORTFOLIO > Transaction > Others > Ad Hoc SOD EOD Process: the process type picked from its list
    ' lists its scripts, and Run runs them; a script list made in the process type's setting (the
    ' look-up's Redo button, editing opened with Ctrl+S) from the end of day scripts offered is saved
    ' and listed for that type.
    <Fact>
    Public Sub AdHocProcessListsAndRunsTheScriptsOfItsType()
        SignIn()
        Dim uc As New UcRPSODEODScr("ADHOC") With {.Name = "UcRPSODEODScr"}
        Dim listed As List(Of String) = Nothing, completed As List(Of String) = Nothing, madeList As List(Of String) = Nothing, offered As List(Of String) = Nothing
        AppServer.Store.Delete("pBoAAASODEODAdHocSdf", "qProcessTypeID", "PT02")
        OpenTab(uc, "Ad Hoc SOD EOD",
                Sub()
                    PickFromList(uc, "CmbProcessTypeID", "PT01")
                    listed = ListedIn(uc.GridSeq, "qScriptID")
                    Press(uc, "BtnRun")
                    completed = CType(uc.GridSeq.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) Convert.ToString(r("Col_Completed"))).ToList()

                    WhenShown(Of FormSODEODAdHocSdf)(Sub(f)
                                                          Dim type As FendarenControls.FendarenLookUpEdit = Find(Of FendarenControls.FendarenLookUpEdit)(f, "cmbProcessTypeID")
                                                          PickFromList(f, "cmbProcessTypeID", "PT02")
                                                          GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(type, {New KeyEventArgs(Keys.Control Or Keys.S)})
                                                          offered = ListedIn(Find(Of DevExpress.XtraGrid.GridControl)(f, "gcScriptList"), "qScriptID")
                                                          Dim scripts As GridView = CType(Find(Of DevExpress.XtraGrid.GridControl)(f, "gcScriptList").MainView, GridView)
                                                          scripts.FocusedRowHandle = ListedIn(Find(Of DevExpress.XtraGrid.GridControl)(f, "gcScriptList"), "qScriptID").IndexOf("P12EOD01")
                                                          Press(f, "btnAdd")
                                                          Press(f, "btnSave")
                                                          f.Close()
                                                      End Sub)
                    PickFromList(uc, "CmbProcessTypeID", "PT02", DevExpress.XtraEditors.Controls.ButtonPredefines.Redo)
                    madeList = ListedIn(uc.GridSeq, "qScriptID")
                End Sub)
        Assert.Equal({"P12EOD01"}, listed.ToArray())
        Assert.Equal({"True"}, completed.ToArray())
        Assert.Contains("ADHOC SODOED Completed", Messages)
        ' the setting offers the end of day scripts only
        Assert.Contains("P12EOD01", offered)
        Assert.Contains("SCRIPT02", offered)
        Assert.DoesNotContain(offered, Function(id) {"SCRIPT01", "P12SOD01", "P12SOD02"}.Contains(id))
        Assert.Equal({"P12EOD01"}, madeList.ToArray())
        Dim saved As DataRow = Assert.Single(AppServer.Store.Table("pBoAAASODEODAdHocSdf").Select("qProcessTypeID = 'PT02'"))
        Assert.Equal(1, CInt(saved("Sequence")))
    End Sub

End Class
