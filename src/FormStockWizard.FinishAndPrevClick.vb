' Handles the end of the stock setup wizard and its backward navigation. On Finish, the instrument
' type picked in RadioGrpStep1 and the mode in RadioGrpMode select one save or duplicate routine.
' Only a successful result closes the form, and it may then chain into follow-up wizards chosen by
' checkboxes. On Back, Wizard_PrevClick picks a target page and resets the shared counter i;
' Wizard_SelectedPageChanging uses that counter to let one page change through and cancel any
' further one until the next reset. Every handler passes exceptions to the "PresentationPolicy"
' policy and rethrows only when that policy asks for it.
Imports FendarenCommonLib
Imports FendarenCommonInfrastructure

Partial Public Class FormStockWizard
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Private value holder with a string, an index and an enabled flag behind read/write
    ''' properties. It starts as an empty string, 0 and True, so a fresh instance never returns
    ''' Nothing for EditValue.
    ''' </summary>
    Private Class MyObj
        Dim MyValue As String = ""
        Dim iSelectedIndex As Integer = 0
        Dim bEnabled As Boolean = True

        Public Property SelectedIndex() As Integer
            Get
                Return iSelectedIndex
            End Get
            Set(ByVal Value As Integer)
                iSelectedIndex = Value
            End Set
        End Property

        Public Property EditValue() As String
            Get
                Return MyValue
            End Get
            Set(ByVal Value As String)
                MyValue = Value
            End Set
        End Property

        Public Property Enabled() As Boolean
            Get
                Return bEnabled
            End Get
            Set(ByVal Value As Boolean)
                bEnabled = Value
            End Set
        End Property

        ''' <summary>
        ''' Writes the same backing string as the EditValue setter, so the two ways of setting it
        ''' are interchangeable.
        ''' </summary>
        Public Sub SetMyValue(ByVal v_sStr As String)
            MyValue = v_sStr
        End Sub
    End Class


    ''' <summary>
    ''' RadioGrpStep1.SelectedIndex picks the instrument routine. For cases 0, 1, 3, 4 and 8, a
    ''' RadioGrpMode index of 2 routes to the Duplicate routine instead of the Save routine. Each
    ''' routine returns True on success, which sets bSaved and shows the success message; False
    ''' shows the matching failure message and leaves the wizard open. An index with no Case, such
    ''' as -1 or 9 to 17, saves nothing and leaves bSaved False, so the form stays open with no
    ''' message.
    ''' </summary>
    Private Sub Wizard_FinishClick(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Wizard.FinishClick
        Try
            ' Stays False unless a save or duplicate routine reports success. Only then are
            ' follow-up wizards opened and the form closed.
            Dim bSaved As Boolean = False
            Select Case RadioGrpStep1.SelectedIndex
                Case 0
                    If RadioGrpMode.SelectedIndex = 2 Then
                        If DuplicateBond() Then
                            bSaved = True
                            MessageBox.Show(MYLanguage.Str_BondSuccessfulSaved, MYLanguage.Str_SuccessfulSaved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            ' Do not copy stock veto as not CPTY required for veto
                            MsgBox("Stock Veto will not be duplicated, please set up the Stock Veto")
                        Else
                            MessageBox.Show(MYLanguage.Str_BndDupFailed, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    Else
                        If SaveBND() Then
                            bSaved = True
                            MessageBox.Show(MYLanguage.Str_BondSuccessfulSaved, MYLanguage.Str_SuccessfulSaved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            MessageBox.Show(MYLanguage.Str_BndSaveFailed, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    End If
                Case 1
                    If RadioGrpMode.SelectedIndex = 2 Then
                        ' When bCshDupValidate is not True, the cash duplicate is skipped with no
                        ' message and bSaved stays False, so Finish appears to do nothing.
                        If bCshDupValidate = True Then
                            If DuplicateCash() Then
                                bSaved = True
                                MessageBox.Show(MYLanguage.Str_CashSuccessfulSaved, MYLanguage.Str_SuccessfulSaved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                ' Do not copy stock veto as not CPTY required for veto
                                MsgBox("Stock Veto will not be duplicated, please set up the Stock Veto")
                            Else
                                MessageBox.Show(MYLanguage.Str_CshDupFailed, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If
                        End If
                    Else
                        If SaveCSH() Then
                            bSaved = True
                            MessageBox.Show(MYLanguage.Str_CashSuccessfulSaved, MYLanguage.Str_SuccessfulSaved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            MessageBox.Show(MYLanguage.Str_CshSaveFailed, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    End If
                Case 2
                    If SaveFWD() Then
                        bSaved = True
                        MessageBox.Show(MYLanguage.Str_FwdSuccessfulSaved, MYLanguage.Str_SuccessfulSaved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show(MYLanguage.Str_FwdSaveFailed, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Case 3
                    If RadioGrpMode.SelectedIndex = 2 Then
                        If DuplicateDerivative() = True Then
                            bSaved = True
                            MessageBox.Show(MYLanguage.Str_DevSuccessfulSaved, MYLanguage.Str_SuccessfulSaved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            ' Do not copy stock veto as not CPTY required for veto
                            MsgBox("Stock Veto will not be duplicated, please set up the Stock Veto")
                        Else
                            MessageBox.Show(MYLanguage.Str_DevDupFailed, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    Else
                        If SaveDer() Then
                            bSaved = True
                            MessageBox.Show(MYLanguage.Str_DevSuccessfulSaved, MYLanguage.Str_SuccessfulSaved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            MessageBox.Show(MYLanguage.Str_DevSaveFailed, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    End If
                Case 4
                    If RadioGrpMode.SelectedIndex = 2 Then
                        If DuplicateEquity() Then
                            bSaved = True
                            MessageBox.Show(MYLanguage.Str_EqtSuccessfulSaved, MYLanguage.Str_SuccessfulSaved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            ' Do not copy stock veto as not CPTY required for veto
                            MsgBox("Stock Veto will not be duplicated, please set up the Stock Veto")
                        Else
                            MessageBox.Show(MYLanguage.Str_EqtDupFailed, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    Else
                        If SaveEQT() Then
                            bSaved = True
                            MessageBox.Show(MYLanguage.Str_EqtSuccessfulSaved, MYLanguage.Str_SuccessfulSaved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            MessageBox.Show(MYLanguage.Str_EqtSaveFailed, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    End If
                Case 5
                    If SaveFRX() Then
                        bSaved = True
                        MessageBox.Show(MYLanguage.Str_FrxSuccessfulSaved, MYLanguage.Str_SuccessfulSaved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show(MYLanguage.Str_FrxSaveFailed, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Case 6
                    If SaveIRS() Then
                        bSaved = True
                        MessageBox.Show(MYLanguage.Str_IRSSuccessfulSaved, MYLanguage.Str_SuccessfulSaved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show(MYLanguage.Str_IrsSaveFailed, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Case 7
                    If SaveLN() Then
                        bSaved = True
                        MessageBox.Show(MYLanguage.Str_LNSuccessfulSaved, MYLanguage.Str_SuccessfulSaved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show(MYLanguage.Str_LNSaveFailed, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                ' Select Case matches by value, not by position, so placing Case 18 before Case 8
                ' changes nothing. Index 18 runs SaveProperty.
                Case 18
                    If SaveProperty() Then
                        bSaved = True
                        MessageBox.Show(MYLanguage.Str_PropertySuccessfulSaved, MYLanguage.Str_SuccessfulSaved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show(MYLanguage.Str_ProSaveFailed, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Case 8
                    If RadioGrpMode.SelectedIndex = 2 Then
                        If DuplicateUTF() Then
                            bSaved = True
                            MessageBox.Show(MYLanguage.Str_UTFSuccessfulSaved, MYLanguage.Str_SuccessfulSaved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            ' Do not copy stock veto as not CPTY required for veto
                            MsgBox("Stock Veto will not be duplicated, please set up the Stock Veto")
                        Else
                            MessageBox.Show(MYLanguage.Str_UTFDupFailed, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    Else
                        If SaveUTF() Then
                            bSaved = True
                            MessageBox.Show(MYLanguage.Str_UTFSuccessfulSaved, MYLanguage.Str_SuccessfulSaved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            MessageBox.Show(MYLanguage.Str_UTFSaveFailed, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    End If
            End Select
            ' Follow-up wizards open in a fixed order: limit, veto, report attribute, then
            ' FormDevEvtNUnderlyingSdf. Each checked box closes this form and then shows its
            ' wizard modally, disposing it after ShowDialog returns, because a form shown modally
            ' is hidden, not disposed, when closed. With several boxes checked, the user gets
            ' several wizards one after another.
            If bSaved Then
                If chkLimitWiz.CheckState = CheckState.Checked Then
                    Me.Close()
                    Dim oForm As New FormLimitWizard
                    oForm.ShowDialog()
                    oForm.Dispose()
                End If
                If chkVetoWiz.CheckState = CheckState.Checked Then
                    Me.Close()
                    Dim objForm As New FormVetoWizard
                    ' Unlike the other follow-up forms, the veto wizard gets init before
                    ' ShowDialog; keep that order when changing this step.
                    objForm.init()
                    objForm.ShowDialog()
                    objForm.Dispose()
                End If
                If chkRptAttWiz.CheckState = CheckState.Checked Then
                    Me.Close()
                    Dim oForm As New FormReportAttributeWizard
                    oForm.ShowDialog()
                    oForm.Dispose()
                End If

                If chkDevEvtWiz.CheckState = CheckState.Checked Then
                    Me.Close()
                    Dim oForm As New FormDevEvtNUnderlyingSdf
                    oForm.ShowDialog()
                    oForm.Dispose()
                End If
                ' Closes the form even when no follow-up box is checked, so every successful save
                ' ends the wizard.
                Me.Close()
            End If
        Catch ex As System.Exception
            ' HandleException applies the named policy. A True result means the policy wants the
            ' exception rethrown, and a bare Throw keeps the original stack trace.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Resetting i to 0 lets exactly one page change pass Wizard_SelectedPageChanging. From the
    ''' main page of any instrument type, or from the duplicate page, Back jumps straight to page 0
    ''' rather than to the previous page in order. From the completion page, the first set flag in
    ''' the order tested picks the return page; for example, with bNewBond False and bNewCash True
    ''' the target is index 1. With no flag set, or from any other page, no index is set here.
    ''' </summary>
    Private Sub Wizard_PrevClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraWizard.WizardCommandButtonClickEventArgs) Handles Wizard.PrevClick
        Try
            ' Must run before SelectedPageIndex is assigned below. If i were still 1 or more,
            ' Wizard_SelectedPageChanging would cancel the jump.
            i = 0
            If e.Page.Name = "EquityMainPage" _
            Or e.Page.Name = "CashMainPage" _
            Or e.Page.Name = "BondMainPage" _
            Or e.Page.Name = "DerMain" _
            Or e.Page.Name = "ForexMain" _
            Or e.Page.Name = "ForwardMain" _
            Or e.Page.Name = "IRSMain" _
            Or e.Page.Name = "PageDuplicate" _
            Or e.Page.Name = "PageProperty" _
            Or e.Page.Name = "LinkedNoteMain" _
            Or e.Page.Name = "UTFSec" _
            Then
                Wizard.SelectedPageIndex = 0
            ElseIf e.Page.Name = "CompletionWizardPage1" Then
                If bNewBond Then
                    Wizard.SelectedPageIndex = 7
                ElseIf bNewCash Then
                    Wizard.SelectedPageIndex = 1
                ElseIf bNewEQT Then
                    Wizard.SelectedPageIndex = 3
                ElseIf bNewDer Then
                    Wizard.SelectedPageIndex = 9
                ElseIf bNewFrx Then
                    Wizard.SelectedPageIndex = 10
                ElseIf bNewFwd Then
                    Wizard.SelectedPageIndex = 11
                ElseIf bNewIRS Then
                    Wizard.SelectedPageIndex = 12
                ElseIf bNewPro Then
                    Wizard.SelectedPageIndex = 13
                ElseIf bNewLN Then
                    Wizard.SelectedPageIndex = 15
                ElseIf bDupCase Then
                    Wizard.SelectedPageIndex = 14
                ElseIf bNewUTF Then
                    Wizard.SelectedPageIndex = 18
                End If
            End If
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Lets the first page change after each reset of i go through and increments i. While i is 1
    ''' or more, every later change is cancelled. After an explicit jump in Wizard_PrevClick, i is
    ''' 1, so any further change before the next reset, such as one more step back, is cancelled and
    ''' the wizard stays on the chosen page.
    ''' </summary>
    Private Sub Wizard_SelectedPageChanging(ByVal sender As System.Object, ByVal e As DevExpress.XtraWizard.WizardPageChangingEventArgs) Handles Wizard.SelectedPageChanging
        Try
            If i < 1 Then
                i = i + 1
            Else
                e.Cancel = True
            End If
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' These getters expose the m_bCall flags; none of the handlers here change those flags.
    ''' </summary>
    Public Function CallRptAttWiz() As Boolean
        Return Me.m_bCallRptAttWiz
    End Function

    Public Function CallVetoWiz() As Boolean
        Return Me.m_bCallVetoWiz
    End Function

    Public Function CallLimitWiz() As Boolean
        Return Me.m_bCallLimitWiz
    End Function

    ''' <summary>
    ''' Opens the stock mapping list modally and disposes it once the user closes it.
    ''' </summary>
    Private Sub BtnMapStock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMapStock.Click
        Try
            Dim objFormMapping As New FormCTMMapStockList
            objFormMapping.ShowDialog()
            objFormMapping.Dispose()
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub


    Private Sub txtCshStockName_EditValueChanged(sender As Object, e As EventArgs) Handles txtCshStockName.EditValueChanged

    End Sub
End Class
