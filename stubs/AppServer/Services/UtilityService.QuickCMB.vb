' Stand-in for the application server: UtilityService.QuickCMB, the code tables the client's look-ups list (QuickCMBLoad).
Imports System.Text.RegularExpressions
Imports FendarenServiceRef.RS_UtilityService

Namespace Services

    Partial Public Class UtilityService

        ''' <summary>
        ''' Answers the code table v_sTable names, as the store's _QuickCMB rows define it: table
        ''' "QuickCMB" holds the rows of its store table (all its columns) that match v_sKey and the
        ''' criteria, table "QuickCMBColumn" the fields the look-up shows and their captions. v_sKey
        ''' is a LIKE pattern on the code or the name ("%%" for all; a trailing "%" is implied).
        ''' v_sCriteria is the parent value where the code table has a ParamField (the country of
        ''' STATESDF; "%%" for any) and it is a plain value, else a condition on the table's columns
        ''' (a broker look-up gets either, its code or "qCPCode='...'"); a part of a condition the store
        ''' can't evaluate (a sub-query, a GROUP BY or ORDER BY) is left out. An unknown code answers no rows.
        ''' </summary>
        Public Function QuickCMB(ByVal v_sTable As String, ByVal v_sKey As String, ByVal v_sCriteria As String, ByVal v_sCol As String) As DataSet Implements IUtilityService.QuickCMB
            Dim DS As New DataSet("QuickCMB")
            Dim DTCol As DataTable = DS.Tables.Add("QuickCMBColumn")
            DTCol.Columns.Add("FieldName")
            DTCol.Columns.Add("Caption")

            Dim arrDef() As DataRow = Store.Table("_QuickCMB").Rows.Cast(Of DataRow).Where(Function(r) Store.Same(r("Code"), Trim(v_sTable))).ToArray()
            If arrDef.Length = 0 Then
                Dim DTNone As DataTable = DS.Tables.Add("QuickCMB")
                DTNone.Columns.Add("Code")
                DTNone.Columns.Add("Description")
                DTCol.Rows.Add("Code", "Code")
                DTCol.Rows.Add("Description", "Description")
                Return DS
            End If

            Dim drDef As DataRow = arrDef(0)
            Dim DTSource As DataTable = Store.Table(drDef("TableName").ToString)
            Dim arrField() As String = drDef("FieldList").ToString.Split("|"c)
            Dim arrCaption() As String = drDef("CaptionList").ToString.Split("|"c)
            For i As Integer = 0 To arrField.Length - 1
                DTCol.Rows.Add(arrField(i), If(i < arrCaption.Length, arrCaption(i), arrField(i)))
            Next

            ' The table's own filter, then the caller's parent value or condition.
            Dim lstFilter As New List(Of String)
            If drDef("BaseCriteria").ToString <> "" Then lstFilter.Add(drDef("BaseCriteria").ToString)
            If v_sCriteria <> "" Then
                If drDef("ParamField").ToString <> "" AndAlso Not Regex.IsMatch(v_sCriteria, "[=<>]|\s(like|in|is)\s", RegexOptions.IgnoreCase) Then
                    ' A parent value of only "%" (any) filters nothing.
                    If v_sCriteria.Trim("%"c) <> "" Then lstFilter.Add(drDef("ParamField").ToString & " = '" & Replace(v_sCriteria, "'", "''") & "'")
                Else
                    Dim sCriteria As String = StoreCriteria(v_sCriteria)
                    If sCriteria <> "" Then lstFilter.Add(sCriteria)
                End If
            End If

            ' The rows come in the order of their code.
            Dim sSort As String = If(DTSource.Columns.Contains(arrField(0)), arrField(0), "")
            Dim arrRow() As DataRow
            Try
                arrRow = DTSource.Select(String.Join(" AND ", lstFilter.Select(Function(s) "(" & s & ")")), sSort)
            Catch ex As Exception
                ' A condition the store can't evaluate filters nothing.
                arrRow = DTSource.Select(drDef("BaseCriteria").ToString, sSort)
            End Try

            Dim DTResult As DataTable = DTSource.Clone()
            DTResult.TableName = "QuickCMB"
            Dim oKey As Regex = Nothing
            If v_sKey <> "" Then oKey = New Regex("^" & Regex.Escape(v_sKey.Trim & "%").Replace("%", ".*").Replace("_", ".") & "$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            For Each DR As DataRow In arrRow
                If oKey Is Nothing OrElse arrField.Take(2).Any(Function(f) DTSource.Columns.Contains(f) AndAlso oKey.IsMatch(DR(f).ToString)) Then DTResult.ImportRow(DR)
            Next

            ' A field written "A= Row_Number() Over (...)" is a row number.
            If v_sCol <> "" Then
                For Each sCol As String In v_sCol.Split("|"c)
                    If sCol.Contains("=") Then
                        Dim sName As String = Trim(Left(sCol, sCol.IndexOf("=")))
                        If Not DTResult.Columns.Contains(sName) Then
                            DTResult.Columns.Add(sName, GetType(Integer))
                            For i As Integer = 0 To DTResult.Rows.Count - 1
                                DTResult.Rows(i)(sName) = i + 1
                            Next
                        End If
                    End If
                Next
            End If

            DTResult.AcceptChanges()
            DS.Tables.Add(DTResult)
            Return DS
        End Function

        ''' <summary>
        ''' A caller's SQL condition in the form the store's Select takes: table prefixes ("B.") and a
        ''' trailing GROUP BY or ORDER BY go, an IN (SELECT ...) sub-query counts as true, and a leading AND goes.
        ''' </summary>
        Private Shared Function StoreCriteria(ByVal v_sCriteria As String) As String
            Dim sCriteria As String = Regex.Replace(v_sCriteria, "\s+(group|order)\s+by\s+.*$", "", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            sCriteria = Regex.Replace(sCriteria, "[A-Za-z_0-9]+\s+IN\s*\(\s*SELECT\b.*?\)\s*(AS\s+\w+\s*)?\)", "1 = 1", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            sCriteria = Regex.Replace(sCriteria, "(?<![\w'])[A-Za-z]\.(?=[A-Za-z_])", "")
            sCriteria = Regex.Replace(sCriteria, "^\s*AND\s+", "", RegexOptions.IgnoreCase)
            Return sCriteria.Trim
        End Function

    End Class

End Namespace
