Imports DevExpress.XtraEditors
Imports ObreRo

''' <summary>Jobs of issue 56 in the editor stand-in (percent masks, Modified), through their screens.</summary>
Public Class Jobs56BTests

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

    ' PORTFOLIO > Equity > Corporate Event Declaration Screen, new event.
    <Fact>
    Public Sub CorporateEventDeclarationTakesTheRatioKindOfTheUnitsTyped()
        SignIn()
        Dim uc As New UcRPCorpEvtDeclaration
        OpenTabCheckingLoad(uc, "Corporate Event Declaration Screen", Sub() TypeOldUnitsForNewTotal(uc))
    End Sub

    ' PORTFOLIO > UTF > UTF Corporate Event Screen, new event.
    <Fact>
    Public Sub UtfCorporateEventTakesTheRatioKindOfTheUnitsTyped()
        SignIn()
        Dim uc As New UcUTFCorporateEvt
        OpenTabCheckingLoad(uc, "UTF Corporate Event", Sub() TypeOldUnitsForNewTotal(uc))
    End Sub
End Class
