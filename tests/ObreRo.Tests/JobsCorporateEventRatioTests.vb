Imports DevExpress.XtraEditors
Imports ObreRo

''' <summary>Corporate event jobs in the editor stand-in (percent masks, Modified), through their screens; the ratio kind
''' kept when the declaration is opened again.</summary>
Public Class JobsCorporateEventRatioTests

    ' Types text into an editor as the user does: into its own text box, which has the focus.
    Friend Shared Sub TypeAsUser(ByVal editor As BaseEdit, ByVal text As String)
        Dim box As TextBox = editor.Controls.OfType(Of TextBox)().Single()
        box.Focus()
        box.Text = text
    End Sub

    ' Typing 2 old units for a new total of 3 and moving on to the ratio picks the ratio kind
    ' (new total - old) / old, and the ratio (3 - 2) / 2 = 0.5 is worked out; the ratio the screen
    ' writes there does not count as the user's own.
    Private Shared Sub TypeOldUnitsForNewTotal(ByVal screen As Control)
        Find(Of CheckEdit)(screen, "ChkNewEvt").Checked = True
        TypeAsUser(Find(Of TextEdit)(screen, "txtOldUnit2"), "2")
        TypeAsUser(Find(Of TextEdit)(screen, "txtTotalUnit1"), "3")
        Find(Of TextEdit)(screen, "txtRatio").Focus()
        Assert.Equal(1, Find(Of RadioGroup)(screen, "RadioGroupRatio").SelectedIndex)
        Assert.Equal("0.5", Find(Of TextEdit)(screen, "txtRatio").Text)
    End Sub

    ' The declaration saved (remarks as given), found by its ID typed into the look-up and opened again,
    ' keeps that ratio kind (the radio index the screen sends, read back stored 1-based); not generated now.
    Private Shared Function SavedAndReopened(ByVal screen As Control, ByVal remark As String, ByVal table As String, ByVal idColumn As String) As Integer
        Find(Of MemoEdit)(screen, "MemoEditRemarks").Text = remark
        Answers.Enqueue(DialogResult.OK)
        Answers.Enqueue(DialogResult.No)
        Find(Of Button)(screen, "BtnCorpSave").PerformClick()
        Dim declareID = Find(Of FendarenControls.FendarenLookUpEdit)(screen, "CmbEvtDeclareID")
        Dim id As String = Convert.ToString(AppServer.Store.Table(table).Select().Single(Function(r) Convert.ToString(r("Remarks")) = remark)(idColumn))
        declareID.Controls.OfType(Of ComboBox)().First().Text = id
        GetType(LookUpEditBase).GetMethod("CommitText", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(declareID, Nothing)
        Assert.Contains(id, CType(declareID.Properties.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) Convert.ToString(r("qEvtDeclareID"))))
        declareID.SetMyValue(id)
        GetType(Control).GetMethod("OnValidated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(declareID, {EventArgs.Empty})
        Return Find(Of RadioGroup)(screen, "RadioGroupRatio").SelectedIndex
    End Function

    ' PORTFOLIO > Equity > Corporate Event Declaration Screen, new event: a bonus issue of Tenaga.
    <Fact>
    Public Sub CorporateEventDeclarationTakesTheRatioKindOfTheUnitsTyped()
        SignIn()
        Dim uc As New UcRPCorpEvtDeclaration
        Dim reopened As Integer = -1
        OpenTabCheckingLoad(uc, "Corporate Event Declaration Screen", Sub()
                                                                          TypeOldUnitsForNewTotal(uc)
                                                                          Find(Of FendarenControls.FendarenLookUpEdit)(uc, "CmbStock").SetMyValue("5347")
                                                                          Find(Of FendarenControls.FendarenLookUpEdit)(uc, "CmbTranCode").SetMyValue("SB")
                                                                          reopened = SavedAndReopened(uc, "J56B bonus " & Guid.NewGuid().ToString("N").Substring(0, 8), "BoEqtEvtDeclareTrn", "qEvtDeclareID")
                                                                      End Sub)
        Assert.Equal(1, reopened)
    End Sub

    ' PORTFOLIO > UTF > UTF Corporate Event Screen, new event: a bonus issue of UTF001, its code picked from
    ' the unit trust event codes offered with their descriptions.
    <Fact>
    Public Sub UtfCorporateEventTakesTheRatioKindOfTheUnitsTyped()
        SignIn()
        Dim uc As New UcUTFCorporateEvt
        Dim codes As String() = Nothing
        Dim reopened As Integer = -1
        OpenTabCheckingLoad(uc, "UTF Corporate Event", Sub()
                                                           TypeOldUnitsForNewTotal(uc)
                                                           Find(Of FendarenControls.FendarenLookUpEdit)(uc, "CmbStock").SetMyValue("UTF001")
                                                           ' "U" typed as the code offers the unit trust event codes; UB is chosen.
                                                           Dim tranCode = Find(Of FendarenControls.FendarenLookUpEdit)(uc, "CmbTranCode")
                                                           tranCode.Controls.OfType(Of ComboBox)().First().Text = "U"
                                                           GetType(LookUpEditBase).GetMethod("CommitText", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(tranCode, Nothing)
                                                           codes = CType(tranCode.Properties.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) Convert.ToString(r("qTrnCode")) & " " & Convert.ToString(r("TrnDesc"))).ToArray()
                                                           tranCode.EditValue = "UB"
                                                           reopened = SavedAndReopened(uc, "J56B UTF bonus " & Guid.NewGuid().ToString("N").Substring(0, 8), "aaUTFCorporateEvent", "qUTFDeclareID")
                                                       End Sub)
        Assert.Equal({"UB UTF Bonus Issue", "UL UTF Unit Split"}, codes)
        Assert.Equal(1, reopened)
    End Sub
End Class
