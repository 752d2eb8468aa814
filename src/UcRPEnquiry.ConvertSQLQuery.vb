' Turns a filter expression written with function-style operators such as Contains(...),
' Between(...), Starts with and null tests into a SQL-style condition using LIKE, Between ... And,
' IS NULL and IS NOT NULL. The one function splits the text on a single connector kind, rewrites
' each piece through a fixed chain of substring checks, and rejoins the pieces. It re-adds a
' piece's connector only when a rewrite has dropped it. It keeps no state between calls.
Imports System.Windows.Forms
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraCharts
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraReports.UI
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.OleDb

Partial Public Class UcRPEnquiry
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Functions"

    ''' <summary>
    ''' Every rewrite locates the field by the first "[" and "]" and the value by the first "'" and
    ''' ")", so each piece is expected to hold a single bracketed field. All keyword tests are
    ''' case-sensitive substring matches anywhere in the piece.
    ''' </summary>
    Private Function convertSQLQuery(ByVal strQueryMain As String) As String
        Dim lstQuery As New ArrayList
        Dim intOsquareContain As Integer

        ' Only one connector kind is split. When " And " is present, any " Or " text stays inside
        ' the pieces.
        If strQueryMain.Contains(" And ") Then
            lstQuery.AddRange(strQueryMain.Split(New String() {" And "}, StringSplitOptions.None))
            ' Pieces after the first get their connector back as a prefix, so the loop below can
            ' tell which connector preceded them.
            For intCount As Integer = 1 To (lstQuery.Count - 1)
                lstQuery.Item(intCount) = " And " + lstQuery.Item(intCount)
            Next
        ElseIf strQueryMain.Contains(" Or ") Then
            lstQuery.AddRange(strQueryMain.Split(New String() {" Or "}, StringSplitOptions.None))
            For intCount As Integer = 1 To (lstQuery.Count - 1)
                lstQuery.Item(intCount) = " Or " + lstQuery.Item(intCount)
            Next
        Else
            ' Split always yields at least one element, so the list is never empty. An empty input
            ' ends up returned as a single space.
            lstQuery.Add(strQueryMain)
        End If

        Dim strResult As String = ""

        For p = 0 To lstQuery.Count - 1
            ' This records the piece's connector before the rewrites, because most rewrites
            ' rebuild the piece from "[" onward and drop the " And "/" Or " prefix.
            If lstQuery.Item(p).ToString().Contains("And") Then
                intOsquareContain = 1
            ElseIf lstQuery.Item(p).ToString().Contains("Or") Then
                intOsquareContain = 2
            Else
                intOsquareContain = 3
            End If
            ' Only one trailing space is removed.
            If lstQuery.Item(p).EndsWith(" ") Then
                lstQuery.Item(p) = lstQuery.Item(p).ToString().Substring(0, lstQuery.Item(p).ToString().Length() - 1)
            End If
            If lstQuery.Item(p).Contains("Between") Then
                ' The Between arguments are the text between the first "(" and the first ")". They
                ' are split at the first comma.
                Dim strBetweenregion As String = lstQuery.Item(p).Substring(lstQuery.Item(p).IndexOf("(") + 1, (lstQuery.Item(p).IndexOf(")") - lstQuery.Item(p).IndexOf("(")) - 1)
                Dim strFieldstartValue = strBetweenregion.Substring(0, strBetweenregion.IndexOf(",")) + " "
                Dim strFieldendValue = strBetweenregion.Substring(strBetweenregion.IndexOf(",") + 1)
                lstQuery.Item(p) = lstQuery.Item(p).Substring(0, lstQuery.Item(p).IndexOf("(")) + " " + strFieldstartValue + " And " + strFieldendValue
            End If
            ' This runs after the Between rewrite, so it moves Not to just after the bracketed
            ' field and keeps the rest of the already rewritten text.
            If lstQuery.Item(p).Contains("Not") And lstQuery.Item(p).Contains("Between") Then
                lstQuery.Item(p) = lstQuery.Item(p).Substring(lstQuery.Item(p).IndexOf("["), lstQuery.Item(p).IndexOf("]") - lstQuery.Item(p).IndexOf("[") + 1) + " Not " + lstQuery.Item(p).Substring(lstQuery.Item(p).IndexOf("]") + 1)
            End If
            If lstQuery.Item(p).Contains("Contains") And Not lstQuery.Item(p).Contains("Not") Then
                ' The value length subtracts 2 to skip the quote before ")". For "Contains([Name],
                ' 'abc')", the quote is at 17 and ")" is at 22, so this takes 3 characters, "abc",
                ' giving "[Name] Like '%abc%'".
                lstQuery.Item(p) = lstQuery.Item(p).Substring(lstQuery.Item(p).IndexOf("["), lstQuery.Item(p).IndexOf("]") - lstQuery.Item(p).IndexOf("[") + 1) + " Like '%" + lstQuery.Item(p).Substring(lstQuery.Item(p).IndexOf("'") + 1, lstQuery.Item(p).IndexOf(")") - lstQuery.Item(p).IndexOf("'") - 2) + "%'"
            End If
            If lstQuery.Item(p).Contains("Contains") And lstQuery.Item(p).Contains("Not") Then
                lstQuery.Item(p) = lstQuery.Item(p).Substring(lstQuery.Item(p).IndexOf("["), lstQuery.Item(p).IndexOf("]") - lstQuery.Item(p).IndexOf("[") + 1) + " NOT LIKE '%" + lstQuery.Item(p).Substring(lstQuery.Item(p).IndexOf("'") + 1, lstQuery.Item(p).IndexOf(")") - lstQuery.Item(p).IndexOf("'") - 2) + "%'"
            End If
            If lstQuery.Item(p).Contains("Starts with") Then
                lstQuery.Item(p) = lstQuery.Item(p).Substring(lstQuery.Item(p).IndexOf("["), lstQuery.Item(p).IndexOf("]") - lstQuery.Item(p).IndexOf("[") + 1) + " LIKE '" + lstQuery.Item(p).Substring(lstQuery.Item(p).IndexOf("'") + 1, lstQuery.Item(p).IndexOf(")") - lstQuery.Item(p).IndexOf("'") - 2) + "%'"
            End If
            If lstQuery.Item(p).Contains("Ends with") Then
                lstQuery.Item(p) = lstQuery.Item(p).Substring(lstQuery.Item(p).IndexOf("["), lstQuery.Item(p).IndexOf("]") - lstQuery.Item(p).IndexOf("[") + 1) + " LIKE '%" + lstQuery.Item(p).Substring(lstQuery.Item(p).IndexOf("'") + 1, lstQuery.Item(p).IndexOf(")") - lstQuery.Item(p).IndexOf("'") - 2) + "'"
            End If
            If lstQuery.Item(p).Contains("Like") And Not lstQuery.Item(p).Contains("Not") Then
                ' Here the value runs to the end of the piece, less its closing quote. For
                ' example, "[Name] Like 'ab'" becomes "[Name] LIKE '%ab%'".
                lstQuery.Item(p) = lstQuery.Item(p).Substring(lstQuery.Item(p).IndexOf("["), lstQuery.Item(p).IndexOf("]") - lstQuery.Item(p).IndexOf("[") + 1) + " LIKE '%" + lstQuery.Item(p).Substring(lstQuery.Item(p).IndexOf("'") + 1, lstQuery.Item(p).Length() - lstQuery.Item(p).IndexOf("'") - 2) + "%'"
            End If
            If lstQuery.Item(p).Contains("Like") And lstQuery.Item(p).Contains("Not") Then
                lstQuery.Item(p) = lstQuery.Item(p).Substring(lstQuery.Item(p).IndexOf("["), lstQuery.Item(p).IndexOf("]") - lstQuery.Item(p).IndexOf("[") + 1) + " NOT LIKE '%" + lstQuery.Item(p).Substring(lstQuery.Item(p).IndexOf("'") + 1, lstQuery.Item(p).Length() - lstQuery.Item(p).IndexOf("'") - 2) + "%'"
            End If
            If lstQuery.Item(p).Contains("null") And Not lstQuery.Item(p).Contains("Not") Then
                lstQuery.Item(p) = lstQuery.Item(p).Substring(lstQuery.Item(p).IndexOf("["), lstQuery.Item(p).IndexOf("]") - lstQuery.Item(p).IndexOf("[") + 1) + " IS NULL"
            End If
            If lstQuery.Item(p).Contains("Not") And lstQuery.Item(p).Contains("null") Then
                lstQuery.Item(p) = lstQuery.Item(p).Substring(lstQuery.Item(p).IndexOf("["), lstQuery.Item(p).IndexOf("]") - lstQuery.Item(p).IndexOf("[") + 1) + " IS NOT NULL"
            End If
            ' If the rewritten piece still contains And or Or, its connector is assumed to be in
            ' the text already, so only a space is added.
            If lstQuery.Item(p).ToString().Contains("Or") Or lstQuery.Item(p).ToString().Contains("And") Then
                intOsquareContain = 3
            End If

            ' Every piece is appended with a leading space or connector, so the result always
            ' starts with a space. If the first piece contains And or Or, it starts with the
            ' connector instead.
            If intOsquareContain = 1 Then
                strResult = strResult + " And " + lstQuery.Item(p)
            ElseIf intOsquareContain = 2 Then
                strResult = strResult + " Or " + lstQuery.Item(p)
            ElseIf intOsquareContain = 3 Then
                strResult = strResult + " " + lstQuery.Item(p)
            End If
        Next

        Return strResult
    End Function

#End Region

End Class
