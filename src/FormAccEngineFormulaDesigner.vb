' Provides a dialog for composing a formula from parameter and function lists, which are filled
' from lookup rows filtered by field name and ordered by Sequence. The caller passes the starting
' formula and a pipe-separated field list to PRE_SET, shows the form, then reads the results back
' through GrabFormula and GrabFormulaFields. On a validated save, each known field that the
' formula text actually references is collected into sFields. Double-clicking a parameter inserts
' it at the caret and adds it to arrFields, so that save can detect it.
Imports FendarenServiceRef.FendarenServices
Public Class FormAccEngineFormulaDesigner
    Public sFormula As String
    Public arrFields As String()
    Public sFields As String
    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        ApplyUIText()
        Initialise()
        Me.StartPosition = FormStartPosition.CenterScreen
    End Sub
    ''' <summary>
    ''' Called at construction and by the Clear button; it resets the formula text and its
    ''' validation error and reloads both lists, but it leaves arrFields and sFields as they are.
    ''' </summary>
    Private Sub Initialise()
        mmFormula.Text = ""
        dvpFormula.RemoveControlError(mmFormula)
        ListParams()
        ListFunctions()

    End Sub
    Private Sub ApplyUIText()
        Me.Text = "Accrual Engine Formula Generator"
        LblParam.Text = "Parameters:"
        LblFunction.Text = "Functions:"
        LblFormula.Text = "Formula:"
        BtnClear.Text = MYLanguage.Btn_Clear
        BtnSave.Text = MYLanguage.Btn_Save

        BtnSave.SuperTip = GetSuperTips("", "")
        BtnClear.SuperTip = GetSuperTips("", "")
    End Sub
    Private Sub ListParams()
        ListParam.Items.Clear()
        Dim dt As New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
        dt = UtilityService.GetLookUpData(CStr("qValidGroup|Description"), "aaAAAGrpValidationSdf", Nothing, "qFieldName = 'AccEngineParam'", Nothing, "Sequence")

        For i = 0 To dt.Rows.Count - 1
            ' Parameters are shown with a leading "@", and that same string is what gets inserted
            ' into the formula and tracked in arrFields.
            ListParam.Items.Add("@" + dt.Rows(i).Item("qValidGroup"))
        Next

    End Sub
    Private Sub ListFunctions()
        ListFunction.Items.Clear()
        Dim dt As New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
        dt = UtilityService.GetLookUpData(CStr("qValidGroup|Description"), "aaAAAGrpValidationSdf", Nothing, "qFieldName = 'AccEngineFunction'", Nothing, "Sequence")

        For i = 0 To dt.Rows.Count - 1
            ListFunction.Items.Add(dt.Rows(i).Item("qValidGroup"))
        Next

    End Sub
    Public Sub PRE_SET(ByVal v_sFormula As String, ByVal v_sFields As String)
        Try
            sFormula = v_sFormula
            ' arrFields is set only here, so PRE_SET must run before Save or a parameter
            ' double-click uses it. An empty v_sFields splits into a single empty element.
            arrFields = v_sFields.Split("|")


            mmFormula.Text = sFormula
        Catch ex As Exception
            ' HandleException returning True means the policy wants the exception rethrown;
            ' otherwise it is swallowed and the method simply returns.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Try

            ' Nothing is recorded and the form stays open unless the validation provider passes.
            If dvpFormula.Validate Then
                sFormula = mmFormula.Text
                For i = 0 To arrFields.Count - 1
                    If Not arrFields(i) Is Nothing Or arrFields(i) <> "" Then
                        If FormulaHasField(sFormula, arrFields(i)) Then
                            ' sFields starts as Nothing, which VB compares equal to "", so the
                            ' first match is assigned directly and later matches are appended with
                            ' "|" only if not already present.
                            If sFields = "" Then
                                sFields = arrFields(i)
                            Else
                                If Not sFields.Split("|"c).Contains(arrFields(i)) Then
                                    sFields = sFields + "|" + arrFields(i)
                                End If

                            End If
                        End If
                    End If
                Next

                Me.Close()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Function FormulaHasField(ByVal sText As String, ByVal sField As String) As Boolean
        If String.IsNullOrEmpty(sField) Then Return False
        ' The lookarounds reject a match that sits inside a longer word or follows "@". For
        ' example, "@Rate" matches in "x+@Rate" but not in "x+@Rate2", and "Amt" does not match
        ' inside "Amount".
        Return System.Text.RegularExpressions.Regex.IsMatch(sText, "(?<![\w@])" & System.Text.RegularExpressions.Regex.Escape(sField) & "(?!\w)")
    End Function

    Public Function GrabFormula() As String
        Try
            ' Returns the formula as last set by PRE_SET or by a validated save; text edited but
            ' not saved is not returned.
            GrabFormula = sFormula
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function
    Public Function GrabFormulaFields() As String
        Try
            GrabFormulaFields = sFields
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function
    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        Try
            Initialise()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ListParam_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListParam.DoubleClick
        Try
            Dim sParam As String = ListParam.SelectedItem
            If sParam IsNot Nothing Then
                mmFormula.SelectedText = sParam
                If Not arrFields.Contains(sParam) Then
                    ' Grows the array by one. A length of 3 becomes 4, and the new parameter goes
                    ' into index 3.
                    ReDim Preserve arrFields(arrFields.Length)
                    arrFields(arrFields.Length - 1) = sParam
                End If

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ListFunction_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListFunction.DoubleClick
        Try
            Dim sFunction As String = ListFunction.SelectedItem
            ' Keeps the text up to and including the first "(", so "ROUND(x,2)" inserts "ROUND(".
            ' A "(" in the first position, or no selection (InStr returns 0), leaves the item
            ' unchanged.
            If InStr(1, sFunction, "(", CompareMethod.Text) > 1 Then
                sFunction = Strings.Left(sFunction, InStr(1, sFunction, "(", CompareMethod.Text))

            End If
            If sFunction IsNot Nothing Then
                mmFormula.SelectedText = sFunction
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
