' Switches the deal-entry control between front-office and back-office presentation. Set_Flag only
' stores the mode in bFO and does not touch the UI, so HandleAppearance must run afterward for
' control visibility, column order and the mode label to match. bImport and bWSFlag decide which
' column set is renumbered and whether the captions change.
Partial Public Class UcRPFXDealEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public Sub Set_Flag(ByVal v_bFO As Boolean)
        bFO = v_bFO
    End Sub

    Private Sub HandleAppearance()
        ' vis is the inverse of bFO and drives the back-office objects.
        Dim vis As Boolean

        If bFO = True Then
            vis = False
        Else
            vis = True
        End If

        Dim o As Object

        Dim vi As Integer

        ' Items are late-bound Object, so visible and visibleindex are resolved at run time.
        For Each o In objFO
            o.visible = bFO
        Next

        For Each o In objBO
            o.visible = vis
        Next

        For Each o In objAll
            o.visible = False
        Next

        ' Only one of the import, WS or normal sets is walked, numbered from 0 in collection
        ' order, so three items get 0, 1 and 2.
        vi = 0

        If bImport Then
            For Each o In objImport
                o.visible = False
                o.visibleindex = vi
                vi = vi + 1
            Next
        Else
            If bWSFlag = True Then
                For Each o In objWS
                    o.visible = False
                    o.visibleindex = vi
                    vi = vi + 1

                Next
            Else
                For Each o In objNormal
                    o.visible = False
                    o.visibleindex = vi
                    vi = vi + 1
                Next
            End If
        End If

        ' Import mode appends a suffix to the office label and resets both retail amount captions.
        If bFO = True Then
            If bImport Then
                lblFOBOIndicator.Text = MYLanguage.Str_FrontOffice & " (Import Mode)"
                GcRetailAmt.Caption = MYLanguage.Col_Amount
                GcRetailSettledAmt.Caption = MYLanguage.Col_SettleAmount
            Else
                lblFOBOIndicator.Text = MYLanguage.Str_FrontOffice
            End If
        Else
            If bImport Then
                lblFOBOIndicator.Text = MYLanguage.Str_BackOffice & " (Import Mode)"
                GcRetailAmt.Caption = MYLanguage.Col_Amount
                GcRetailSettledAmt.Caption = MYLanguage.Col_SettleAmount
            Else
                lblFOBOIndicator.Text = MYLanguage.Str_BackOffice
            End If
        End If
    End Sub

End Class
