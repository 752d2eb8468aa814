' Keeps a set of "other" free-text boxes in step with their combo boxes, and fills date-of-birth
' editors from identity numbers. Each combo handler enables and tints its paired box when one list
' position is chosen. Otherwise it disables, clears and greys the box, so no typed text survives a
' change of choice. The two identity routines read the first six characters as year, month and
' day, pick a century by comparing with today's two-digit year, check the parts and then write the
' date. Every handler passes exceptions to ExceptionPolicy under "PresentationPolicy" and rethrows
' only when the policy returns True.
Imports FendarenCommonLib
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository


Partial Public Class FormFundPrincipal
    Inherits DevExpress.XtraEditors.XtraForm


#Region " Methods "


#Region "Basic Details"
    ''' <summary>
    ''' SelectedIndex is zero-based, so index 3 is the fourth status item. With nothing chosen the
    ''' index is -1, which falls to the Else branch and keeps the box disabled.
    ''' </summary>
    Private Sub cmbCorpStatus_EditValueChanged(sender As Object, e As EventArgs) Handles CmbCorpStatus.EditValueChanged
        Try
            Dim intIndex = CmbCorpStatus.SelectedIndex
            If intIndex = 3 Then
                TxtOtherStatus.Enabled = True
                TxtOtherStatus.BackColor = Color.LightGoldenrodYellow
            Else
                TxtOtherStatus.Enabled = False
                ' Clearing here means that leaving the "other" choice discards what was typed, so
                ' that text is not kept alongside a listed status.
                TxtOtherStatus.Text = ""
                TxtOtherStatus.BackColor = Color.LightGray
            End If
        Catch ex As Exception
            ' When the policy returns True, the bare Throw rethrows the same exception with its
            ' original stack; otherwise the error stops here and the form carries on.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Follows the same enable, clear and grey pattern, keyed on index 2, the third marital status
    ''' item.
    ''' </summary>
    Private Sub cmbMaritalStatus_EditValueChanged(sender As Object, e As EventArgs) Handles CmbMaritalStatus.EditValueChanged
        Try
            Dim intIndex = CmbMaritalStatus.SelectedIndex
            If intIndex = 2 Then
                TxtOtherMaritalStatus.Enabled = True
                TxtOtherMaritalStatus.BackColor = Color.LightGoldenrodYellow
            Else
                TxtOtherMaritalStatus.Enabled = False
                TxtOtherMaritalStatus.Text = ""
                TxtOtherMaritalStatus.BackColor = Color.LightGray
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Race uses index 3, the fourth list item, as its trigger.
    ''' </summary>
    Private Sub cmbRace_EditValueChanged(sender As Object, e As EventArgs) Handles CmbRace.EditValueChanged
        Try
            Dim intIndex = CmbRace.SelectedIndex
            If intIndex = 3 Then
                TxtOtherRace.Enabled = True
                TxtOtherRace.BackColor = Color.LightGoldenrodYellow
            Else
                TxtOtherRace.Enabled = False
                TxtOtherRace.Text = ""
                TxtOtherRace.BackColor = Color.LightGray
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Unlike the index-based handlers, nationality is matched on the text of its value, so any
    ''' entry whose value begins with "Other" enables the box, wherever it sits in the list.
    ''' </summary>
    Private Sub cmbNationality_EditValueChanged(sender As Object, e As EventArgs) Handles CMBNationality.EditValueChanged
        Try
            ' AndAlso short-circuits, so ToString runs only on a non-empty value. StartsWith is
            ' case-sensitive here, so a value beginning with "other" does not match.
            If Not String.IsNullOrEmpty(CMBNationality.EditValue) AndAlso CMBNationality.EditValue.ToString().StartsWith("Other") Then
                CmbOtherNationality.Enabled = True
                CmbOtherNationality.BackColor = Color.LightGoldenrodYellow
            Else
                CmbOtherNationality.Enabled = False
                CmbOtherNationality.Text = ""
                CmbOtherNationality.BackColor = Color.LightGray
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

#Region "Income Details"
    ''' <summary>
    ''' Source of income uses index 5, the sixth list item; the joint applicant handler below uses
    ''' the same position.
    ''' </summary>
    Private Sub cmbSourceOfIncome_EditValueChanged(sender As Object, e As EventArgs) Handles cmbSourceIncome.EditValueChanged
        Try
            Dim intSelectedIndex = cmbSourceIncome.SelectedIndex
            If intSelectedIndex = 5 Then
                TxtOtherSourceOfIncome.Enabled = True
                TxtOtherSourceOfIncome.BackColor = Color.LightGoldenrodYellow
            Else
                TxtOtherSourceOfIncome.Enabled = False
                TxtOtherSourceOfIncome.Text = ""
                TxtOtherSourceOfIncome.BackColor = Color.LightGray
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Occupation uses index 10, the eleventh list item.
    ''' </summary>
    Private Sub cmbOccupation_EditValueChanged(sender As Object, e As EventArgs) Handles CmbOccupation.EditValueChanged
        Try
            Dim intIndex = CmbOccupation.SelectedIndex
            If intIndex = 10 Then
                TxtOtherOccupation.Enabled = True
                TxtOtherOccupation.BackColor = Color.LightGoldenrodYellow
            Else
                TxtOtherOccupation.Enabled = False
                TxtOtherOccupation.Text = ""
                TxtOtherOccupation.BackColor = Color.LightGray
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Employer business details use index 2, the third list item.
    ''' </summary>
    Private Sub cmbBusinessDetails_EditValueChanged(sender As Object, e As EventArgs) Handles CmbEmployerBusinessDetails.EditValueChanged
        Try
            Dim intIndex = CmbEmployerBusinessDetails.SelectedIndex
            If intIndex = 2 Then
                TxtOtherBusinessDetails.Enabled = True
                TxtOtherBusinessDetails.BackColor = Color.LightGoldenrodYellow
            Else
                TxtOtherBusinessDetails.Enabled = False
                TxtOtherBusinessDetails.Text = ""
                TxtOtherBusinessDetails.BackColor = Color.LightGray
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

#Region "Related Business/Shareholder/Associate Information"
    ''' <summary>
    ''' Relationship uses index 3, the fourth list item.
    ''' </summary>
    Private Sub cmbRelatedRelationship_EditValueChanged(sender As Object, e As EventArgs) Handles CmbRelatedRelationship.EditValueChanged
        Try
            Dim intIndex = CmbRelatedRelationship.SelectedIndex
            If intIndex = 3 Then
                TxtOtherRelation.Enabled = True
                TxtOtherRelation.BackColor = Color.LightGoldenrodYellow
            Else
                TxtOtherRelation.Enabled = False
                TxtOtherRelation.Text = ""
                TxtOtherRelation.BackColor = Color.LightGray
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors the applicant's source-of-income handler, with the same index 5 trigger, but acts on
    ''' the joint applicant's controls.
    ''' </summary>
    Private Sub cmbJASourceOfIncome_EditValueChanged(sender As Object, e As EventArgs) Handles CmbJointApplicantSourceOfIncome.EditValueChanged
        Try
            Dim intSelectedIndex = CmbJointApplicantSourceOfIncome.SelectedIndex
            If intSelectedIndex = 5 Then
                TxtOtherJASourceOfIncome.Enabled = True
                TxtOtherJASourceOfIncome.BackColor = Color.LightGoldenrodYellow
            Else
                TxtOtherJASourceOfIncome.Enabled = False
                TxtOtherJASourceOfIncome.Text = ""
                TxtOtherJASourceOfIncome.BackColor = Color.LightGray
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Reads the first six characters of the IC/passport text as yymmdd to set dtDOB. Any part that
    ''' fails a check leaves dtDOB unchanged.
    ''' </summary>
    Private Sub TxtICNumber_EditChanged(sender As Object, e As EventArgs)
        Try
            ' Only texts of exactly 12 or 14 characters are read; any other length leaves the date
            ' untouched.
            If (TxtICPassport.Text.Length = 12) Or (TxtICPassport.Text.Length = 14) Then
                Dim strDOB = TxtICPassport.EditValue.ToString.Substring(0, 6)

                Dim strYear As String = strDOB.ToString.Substring(0, 2)
                Dim intYear As Integer = (DateTime.Today.ToString("yyMMdd").Substring(0, 2))
                Dim intYear1 As Integer
                Dim intYear2 As Integer

                If IsNumeric(strYear) = False Then
                    Exit Sub
                ElseIf intYear - CDbl(strYear) < 0 Then
                    intYear1 = "19" & strYear
                    intYear2 = intYear1
                Else
                    intYear1 = "20" & strYear
                    intYear2 = intYear1
                End If

                Dim strMonth = strDOB.Substring(2, 2)
                Dim intMonth As Integer
                ' The implicit string-to-Integer conversion throws on a non-numeric pair, so such
                ' input reaches the Catch block before the IsNumeric test below.
                intMonth = strMonth
                If IsNumeric(intMonth) = False Then
                    Exit Sub
                End If

                Dim strDay = strDOB.Substring(4, 2)
                Dim intDay As Integer
                intDay = strDay
                If IsNumeric(intDay) = False Then
                    Exit Sub
                End If

                ' Day is checked only against 31, so text such as "850231" passes here. The
                ' DateTime constructor then throws, and the Catch block handles it.
                If intYear2 < 1753 Or intYear2 > 9999 Or intMonth < 1 Or intMonth > 12 Or intDay < 1 Or intDay > 31 Then
                    Exit Sub
                End If

                ' Assigning DateTime replaces any date already shown in dtDOB.
                dtDOB.DateTime = New DateTime(intYear2, intMonth, intDay)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same parsing as the applicant routine, but is wired to Leave, so it runs when focus
    ''' leaves the joint applicant's identity box and writes into dtJointApplicantDOB.
    ''' </summary>
    Private Sub TxtICNumberJointApplicant_EditChanged(sender As Object, e As EventArgs) Handles TxtJointApplicantICPassport.Leave
        Try
            If (TxtJointApplicantICPassport.Text.Length = 12) Or (TxtJointApplicantICPassport.Text.Length = 14) Then
                Dim strDOB = TxtJointApplicantICPassport.EditValue.ToString.Substring(0, 6)

                Dim strYear As String = strDOB.ToString.Substring(0, 2)
                Dim intYear As Integer = (DateTime.Today.ToString("yyMMdd").Substring(0, 2))
                Dim intYear1 As Integer
                Dim intYear2 As Integer

                If IsNumeric(strYear) = False Then
                    Exit Sub
                ElseIf intYear - CDbl(strYear) < 0 Then
                    intYear1 = "19" & strYear
                    intYear2 = intYear1
                Else
                    intYear1 = "20" & strYear
                    intYear2 = intYear1
                End If

                Dim strMonth = strDOB.Substring(2, 2)
                Dim intMonth As Integer
                ' Non-numeric month or day text throws during this conversion, and the handler's
                ' Catch passes it to the policy.
                intMonth = strMonth
                If IsNumeric(intMonth) = False Then
                    Exit Sub
                End If

                Dim strDay = strDOB.Substring(4, 2)
                Dim intDay As Integer
                intDay = strDay
                If IsNumeric(intDay) = False Then
                    Exit Sub
                End If

                If intYear2 < 1753 Or intYear2 > 9999 Or intMonth < 1 Or intMonth > 12 Or intDay < 1 Or intDay > 31 Then
                    Exit Sub
                End If

                ' Runs only after every range check has passed. A day that does not exist in its
                ' month, such as 30 February, throws here and leaves the editor unchanged.
                dtJointApplicantDOB.DateTime = New DateTime(intYear2, intMonth, intDay)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

#End Region

End Class
