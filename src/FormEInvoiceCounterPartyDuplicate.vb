' Duplicates an e-invoice counterparty record under a new code and name through a two-page wizard.
' The caller passes the source code and name to SetSourceCPCode before the user reaches Finish. On
' the first page the user enters the new code and name, and leaving the code box asks the
' portfolio service whether that code is free. Next moves straight to the last page, and only when
' the validation provider passes. Finish reads the source record again, copies its details into a
' new row with the new code and name plus a key-in stamp, and saves that row inside a transaction
' scope.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraWizard
Imports FendarenServiceRef.RS_RadarPortFolio.DsProGenGST
Imports FendarenServiceRef
Imports System.Transactions
Imports FendarenControls

Public Class FormEInvoiceCounterPartyDuplicate
    Private i As Integer = 0

    ''' <summary>
    ''' The two values are only displayed here. Finish later reads the source record back by the
    ''' code held in TxtDupOriCode, so this must be called before Finish is clicked.
    ''' </summary>
    Public Sub SetSourceCPCode(v_strSourceCPCode As String, v_strSourceCPName As String)
        TxtDupOriCode.Text = v_strSourceCPCode
        TxtDupOriName.Text = v_strSourceCPName
    End Sub

    ''' <summary>
    ''' The UI text is applied after InitializeComponent because the controls it labels exist only
    ''' after that call. The Back button is hidden, so the wizard only moves forward.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ApplyUIText()

        Wizard.ShowBackButton = False
    End Sub

    ''' <summary>
    ''' Every caption, page text and super tip comes from MainMdl.MYLanguage. A label change belongs
    ''' in that resource, not in the designer.
    ''' </summary>
    Private Sub ApplyUIText()
        gcDupOrigin.Text = MainMdl.MYLanguage.Hdr_SourceCPInfo
        gcDupNew.Text = MainMdl.MYLanguage.Hdr_NewCPInfo
        LblDupOriCode.Text = MainMdl.MYLanguage.Lbl_CounterPartyCode
        LblDupOriName.Text = MainMdl.MYLanguage.Lbl_CounterPartyName
        LblDupNewCode.Text = MainMdl.MYLanguage.Lbl_CounterPartyCode
        LblDupNewName.Text = MainMdl.MYLanguage.Lbl_CounterPartyName

        PageDuplicate.Text = MainMdl.MYLanguage.Str_DuplicateCP
        Me.Text = MainMdl.MYLanguage.Str_EInvoiceCPWizard

        CompletionWizardPage1.Text = MainMdl.MYLanguage.Str_CompletingTheWizard
        CompletionWizardPage1.FinishText = MainMdl.MYLanguage.Str_Youhavesuccessfullycompletedthecounterpartywizrad
        CompletionWizardPage1.ProceedText = MainMdl.MYLanguage.Str_Tosavethechangesclickfinish

        TxtDupNewCode.SuperTip = (ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_CounterPartyCode, MainMdl.MYLanguage.Stc_CounterPartyCode))
        TxtDupNewName.SuperTip = (ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_CounterPartyName, MainMdl.MYLanguage.Stc_CounterPartyName))

    End Sub

    ''' <summary>
    ''' Builds a one-row table for the new counterparty. The code and name come from the new-info
    ''' boxes, and each other listed column is copied from row 0 of the lookup by source code.
    ''' KeyInDate comes from the service clock and KeyInBy from the current user. If the lookup
    ''' returns no rows, the row-0 access throws and the exception reaches the outer Catch.
    ''' </summary>
    Private Sub Wizard_FinishClick(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles Wizard.FinishClick
        'Data Sent to DB
        Try
            Dim p_aaAAAEInvoiceCounterPartyTable As New aaAAAEInvoiceCounterPartySdfDataTable
            Dim aRowCounterParty As aaAAAEInvoiceCounterPartySdfRow
            Dim p_aaAAAEInvoiceCounterPartyOriTable As New aaAAAEInvoiceCounterPartySdfDataTable

            p_aaAAAEInvoiceCounterPartyOriTable = FendarenServices.RadarPortFolioService.GetEInvoiceCPByCPCode(TxtDupOriCode.Text)

            ' The new row has the table's schema but is not yet part of the table. It is added
            ' only after every column is filled.
            aRowCounterParty = p_aaAAAEInvoiceCounterPartyTable.NewaaAAAEInvoiceCounterPartySdfRow


            aRowCounterParty.CounterPartyCode = TxtDupNewCode.Text
            aRowCounterParty.CounterPartyName = TxtDupNewName.Text
            ' Reading the source columns through the string indexer returns DBNull as a plain
            ' value, where a typed property getter would throw, so empty source fields copy across
            ' as empty.
            aRowCounterParty("TIN") = p_aaAAAEInvoiceCounterPartyOriTable(0)("TIN")
            aRowCounterParty("RegistrationNo") = p_aaAAAEInvoiceCounterPartyOriTable(0)("RegistrationNo")
            aRowCounterParty("SSTNo") = p_aaAAAEInvoiceCounterPartyOriTable(0)("SSTNo")
            aRowCounterParty("Email") = p_aaAAAEInvoiceCounterPartyOriTable(0)("Email")
            aRowCounterParty("Address") = p_aaAAAEInvoiceCounterPartyOriTable(0)("Address")
            aRowCounterParty("Address1") = p_aaAAAEInvoiceCounterPartyOriTable(0)("Address1")
            aRowCounterParty("Address2") = p_aaAAAEInvoiceCounterPartyOriTable(0)("Address2")
            aRowCounterParty("PostalCode") = p_aaAAAEInvoiceCounterPartyOriTable(0)("PostalCode")
            aRowCounterParty("City") = p_aaAAAEInvoiceCounterPartyOriTable(0)("City")
            aRowCounterParty("State") = p_aaAAAEInvoiceCounterPartyOriTable(0)("State")
            aRowCounterParty("Country") = p_aaAAAEInvoiceCounterPartyOriTable(0)("Country")
            aRowCounterParty("Tel") = p_aaAAAEInvoiceCounterPartyOriTable(0)("Tel")
            aRowCounterParty("MSICCode") = p_aaAAAEInvoiceCounterPartyOriTable(0)("MSICCode")
            aRowCounterParty("ClassficationCode") = p_aaAAAEInvoiceCounterPartyOriTable(0)("ClassficationCode")
            aRowCounterParty("TaxType") = p_aaAAAEInvoiceCounterPartyOriTable(0)("TaxType")
            aRowCounterParty("IdentityType") = p_aaAAAEInvoiceCounterPartyOriTable(0)("IdentityType")
            aRowCounterParty("qBankAccNo") = p_aaAAAEInvoiceCounterPartyOriTable(0)("qBankAccNo")
            aRowCounterParty("EinvoiceFlag") = p_aaAAAEInvoiceCounterPartyOriTable(0)("EinvoiceFlag")
            aRowCounterParty.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
            aRowCounterParty.KeyInBy = SecurityManager.CurrentUser.U_ID

            p_aaAAAEInvoiceCounterPartyTable.Rows.Add(aRowCounterParty)

            ' The service call runs inside an ambient TransactionScope, so any work it enlists is
            ' rolled back unless Complete is reached.
            Dim scope0 As New TransactionScope()

            Using scope0
                Try
                    FendarenServices.RadarPortFolioService.UpdateEInvoiceCP(p_aaAAAEInvoiceCounterPartyTable)

                    ' Complete is called only after the service call succeeds, and the scope is
                    ' disposed before the message is shown. Any exception before it leaves the
                    ' scope uncompleted.
                    scope0.Complete()
                    scope0.Dispose()

                    MessageBox.Show(MYLanguage.Str_CPChangesSaveSuccessfully, MYLanguage.Str_SuccessfullySaved, MessageBoxButtons.OK, MessageBoxIcon.Information)

                    Me.Close()
                Catch ex As Exception
                    ' On failure the scope is disposed without Complete, and the presentation
                    ' policy decides whether the exception is rethrown.
                    scope0.Dispose()
                    If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
                End Try
            End Using
        Catch ex As Exception
            ' This handles failures that happen before the save, such as the source lookup or
            ' filling the row.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Next skips the normal page order. When validation passes it selects the last page, the
    ''' completion page. When validation fails, setting Handled keeps the wizard where it is. The
    ''' availability label is hidden first so an old status is not left showing.
    ''' </summary>
    Private Sub Wizard_NextClick(sender As Object, e As DevExpress.XtraWizard.WizardCommandButtonClickEventArgs) Handles Wizard.NextClick
        Try
            lblDupNewCodeStatus.Visible = False


            If DxValidationProvider1.Validate Then
                Wizard.SelectedPage = Wizard.Pages(Wizard.Pages.Count - 1)
            Else
                e.Handled = True
            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub Wizard_CancelClick(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Wizard.CancelClick
        Me.Close()
    End Sub

    ''' <summary>
    ''' Load only runs Init, which keeps the availability label hidden until a code has been
    ''' checked.
    ''' </summary>
    Private Sub FormCounterParty_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Init()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs after the new-code box passes validation and loses focus. If the lookup returns any
    ''' row, the code is taken: it is shown in red with the "no" indicator and focus goes back to
    ''' the box. An empty result shows the code in green as available. The label only informs the
    ''' user; Next depends on DxValidationProvider1, not on this result.
    ''' </summary>
    Private Sub TxtDupNewCode_Validated(sender As System.Object, e As System.EventArgs) Handles TxtDupNewCode.Validated
        Try
            lblDupNewCodeStatus.Visible = True

            Dim p_aaAAAEInvoiceCounterPartyTable As New aaAAAEInvoiceCounterPartySdfDataTable

            p_aaAAAEInvoiceCounterPartyTable = FendarenServices.RadarPortFolioService.GetEInvoiceCPByCPCode(TxtDupNewCode.Text)

            If p_aaAAAEInvoiceCounterPartyTable.Rows.Count > 0 Then
                lblDupNewCodeStatus.Text = MYLanguage.Str_NotAvailable
                lblDupNewCodeStatus.ForeColor = Color.Red
                lblDupNewCodeStatus.Appearance.Image = My.Resources.Fendaren_Indicator_No
                TxtDupNewCode.Focus()
            Else
                lblDupNewCodeStatus.Text = MYLanguage.Str_Available
                lblDupNewCodeStatus.ForeColor = Color.Green
                lblDupNewCodeStatus.Appearance.Image = My.Resources.Fendaren_Indicator_Yes
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Sub Init()
        Try
            ' The label stays hidden until TxtDupNewCode_Validated makes it visible with a fresh
            ' result.
            lblDupNewCodeStatus.Visible = False

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

End Class
