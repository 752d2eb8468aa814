' Ribbon click handlers for the main portfolio window that open setup, transaction and
' daily-processing screens. Most handlers build a new user control and pass it, with a caption
' string, to FormRadarPortFolioMain.AddUC. The rest open a standalone form, either modeless with
' Show or modal with ShowDialog. Nearly every handler wraps its work in the same Try/Catch, which
' hands any exception to ExceptionPolicy.HandleException under the "PresentationPolicy" name and
' rethrows only when that call returns True. The handlers keep no fields of their own, so each
' click builds its own objects and repeated clicks create repeated instances.
Imports DevExpress.XtraBars
Imports RsAppFramework
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTabbedMdi

Partial Public Class FormOnePortFolioMain
	Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region "IBF"

	''' <summary>
	''' Builds a new ad hoc generation control on every click, with nothing cached, so two clicks
	''' give two separate instances handed to AddUC with the same caption.
	''' </summary>
	Private Sub BtnRPAdHocGen_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPAdHocGen.ItemClick
		Try
			Dim oUC As New UcRPAd_HocGeneration
			FormRadarPortFolioMain.AddUC(oUC, "Ad Hoc Generation")
		Catch ex As Exception
			' HandleException decides the outcome. When it returns True, the bare Throw below
			' rethrows the same exception with its original stack trace. When it returns False,
			' the exception ends here and the click simply finishes. Every handler below except
			' the stock wizard one repeats this pattern.
			If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
				Throw
			End If
		End Try
	End Sub

#End Region

#Region "CashMJE"

#Region "Transaction"

	''' <summary>
	''' Opens the equity contract note control. It is constructed before AddUC is called, so an
	''' exception from its constructor skips AddUC entirely and goes straight to the policy check.
	''' </summary>
	Private Sub BtnRPTranEqtCNEntry_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BtnRPTranEqtCNEntry.ItemClick
		Try
			Dim oUC As New UcRPEQTContractNoteScr
			FormRadarPortFolioMain.AddUC(oUC, "Contract Note")
		Catch ex As Exception
			If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
				Throw
			End If
		End Try
	End Sub

#End Region

#End Region

#Region "Setup"

#Region "System"

	''' <summary>
	''' Shows the security policy form modally. ShowDialog blocks this handler until the form
	''' closes, and the Using block then disposes the form, even if ShowDialog throws.
	''' </summary>
	Private Sub BtnRPSetSysSps_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPSetSysSps.ItemClick
		Try
			Using oForm As New FormSecurityPolicy
			oForm.ShowDialog()
			End Using
		Catch ex As Exception
			If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
				Throw
			End If
		End Try
	End Sub

	''' <summary>
	''' Opens the developer form modelessly. Show returns at once, so this handler finishes while
	''' the form stays open and the main window remains usable.
	''' </summary>
	Private Sub BtnRPDeveloper_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPDeveloper.ItemClick
		Try
			Dim f As New FormDeveloper()
			f.Show()
		Catch ex As Exception
			If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
				Throw
			End If
		End Try
	End Sub

	''' <summary>
	''' The Handles clause binds this method to BtnRPSetSysGenWiz, so that button raises it
	''' regardless of the method's own name.
	''' </summary>
	Private Sub BtnRPSetSysGen_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPSetSysGenWiz.ItemClick
		Try
			Dim oUC As New UC_SDF
			FormRadarPortFolioMain.AddUC(oUC, "General SDF Wizard")
		Catch ex As Exception
			If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
				Throw
			End If
		End Try
	End Sub

	''' <summary>
	''' The counter party form is modeless and built fresh on each click, so clicking again while
	''' one is open leaves two instances showing.
	''' </summary>
	Private Sub BtnRPSetSysCP_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPSetSysCP.ItemClick
		Try
			Dim f As New FormCounterParty()
			f.Show()
		Catch ex As Exception
			If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
				Throw
			End If
		End Try
	End Sub

	''' <summary>
	''' Passes the cash counter party group list control to AddUC under the "Cash Counter Party
	''' Group" caption.
	''' </summary>
	Private Sub BtnRPSetSysCPG_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPSetSysCPG.ItemClick
		Try
			Dim oUC As New UCCashCPGroupList
			FormRadarPortFolioMain.AddUC(oUC, "Cash Counter Party Group")
		Catch ex As Exception
			If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
				Throw
			End If
		End Try
	End Sub

	''' <summary>
	''' The caption "Portfolio Fund SDF" is the only value passed alongside the fund list control.
	''' </summary>
	Private Sub BtnRPSetSysFund_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPSetSysFund.ItemClick
		Try
			Dim oUC As New UCFundList
			FormRadarPortFolioMain.AddUC(oUC, "Portfolio Fund SDF")
		Catch ex As Exception
			If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
				Throw
			End If
		End Try
	End Sub

	Private Sub BtnRPSetSysHoliday_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPSetSysHoliday.ItemClick
		Try
			Dim oUC As New UCHoliday
			FormRadarPortFolioMain.AddUC(oUC, "Holiday")
		Catch ex As Exception
			If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
				Throw
			End If
		End Try
	End Sub

	''' <summary>
	''' Passes the user list control to AddUC; the role list handler below follows the same
	''' construct-then-add order.
	''' </summary>
	Private Sub BtnRPSetSysUser_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPSetSysUser.ItemClick
		Try
			Dim oUC As New UCUserList
			FormRadarPortFolioMain.AddUC(oUC, "User Management")
		Catch ex As Exception
			If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
				Throw
			End If
		End Try
	End Sub

	Private Sub BtnRPSetSysRole_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPSetSysRole.ItemClick
		Try
			Dim oUC As New UCRoleList
			FormRadarPortFolioMain.AddUC(oUC, "Role Management")
		Catch ex As Exception
			If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
				Throw
			End If
		End Try
	End Sub

	''' <summary>
	''' The global setting form is modal and wrapped in Using, so it is disposed as soon as
	''' ShowDialog returns.
	''' </summary>
	Private Sub BtnRPSetSysGlobalSetting_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPSetSysGlobalSetting.ItemClick
		Try
			Using f As New FormGlobalSetting()
			f.ShowDialog()
			End Using
		Catch ex As Exception
			If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
				Throw
			End If
		End Try
	End Sub

    ''' <summary>
    ''' This handler has no Try/Catch. An exception from building or showing the stock wizard is not
    ''' routed through ExceptionPolicy and propagates out of the click handler instead.
    ''' </summary>
    Private Sub BtnRPSetSysSecWiz_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPSetSysSecWiz.ItemClick
        Dim frm As New FormStockWizard

        frm.Show()
    End Sub

#End Region

#Region "Transaction"

	''' <summary>
	''' Passes the freeze bonus unit control to AddUC under the "Freezing Bonus Unit Screen"
	''' caption.
	''' </summary>
	Private Sub BtnRPTranEqtFBUnit_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPTranEqtFBUnit.ItemClick
		Try
			Dim oUC As New UcRPFreezeBonusUnitTrn
			FormRadarPortFolioMain.AddUC(oUC, "Freezing Bonus Unit Screen")
		Catch ex As Exception
			If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
				Throw
			End If
		End Try
	End Sub

	''' <summary>
	''' The method name starts with BBIRP, but the Handles clause ties it to BtnRPTranFunRTran,
	''' which is the button that raises it.
	''' </summary>
	Private Sub BBIRPTranFunRTran_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPTranFunRTran.ItemClick
		Try
			Dim oUc As New UcRPRollTransaction
			FormRadarPortFolioMain.AddUC(oUc, "Roll Transaction Screen")
		Catch ex As Exception
			If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
				Throw
			End If
		End Try
	End Sub

	''' <summary>
	''' Bound through Handles to BtnRPSetSimpleSettlement; the method name differs from the button
	''' name, and only the Handles clause matters for wiring.
	''' </summary>
	Private Sub BtnRPSetMenuSimpleSettlement_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPSetSimpleSettlement.ItemClick
		Try
			Dim oUC As New UcRPSimpleSettlement
			FormRadarPortFolioMain.AddUC(oUC, "Simple Settlement Screen")
		Catch ex As Exception
			If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
				Throw
			End If
		End Try
	End Sub

	''' <summary>
	''' Passes the enquiry control to AddUC under the "Enquiry Screen" caption.
	''' </summary>
	Private Sub BtnRPEnquiry_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPEnquiry.ItemClick
		Try
			Dim oUC As New UcRPEnquiry
			FormRadarPortFolioMain.AddUC(oUC, "Enquiry Screen")
		Catch ex As Exception
			If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
				Throw
			End If
		End Try
	End Sub

	''' <summary>
	''' Passes the derivative deal entry control to AddUC under the "Derivative Deal Entry Screen"
	''' caption.
	''' </summary>
	Private Sub BtnRPTranDerDealEntry_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPTranDerDealEntry.ItemClick
		Try
			Dim oUC As New UcRPDEVDealEntryScr
			FormRadarPortFolioMain.AddUC(oUC, "Derivative Deal Entry Screen")
		Catch ex As Exception
			If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
				Throw
			End If
		End Try
	End Sub

	''' <summary>
	''' Passes the transaction reversal control to AddUC under the "Transaction Reversal Screen"
	''' caption.
	''' </summary>
	Private Sub BtnRPRevTran_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPRevTran.ItemClick
		Try
			Dim oUC As New UcRPTranReversal
			FormRadarPortFolioMain.AddUC(oUC, "Transaction Reversal Screen")
		Catch ex As Exception
			If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
				Throw
			End If
		End Try
	End Sub

	''' <summary>
	''' Shows the limit wizard modally inside Using, so the handler waits for the wizard to close
	''' and then disposes it.
	''' </summary>
	Private Sub BtnRPLimitScreen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPLimitScreen.ItemClick
		Try
			Using f As New FormLimitWizard()
			f.ShowDialog()
			End Using
		Catch ex As Exception
			If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
				Throw
			End If
		End Try
	End Sub

#Region "Daily Processing"

	Private Sub BtnSODEOD_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPDailySODEOD.ItemClick
		Try
            ' The control receives the string "SODEOD" through its constructor, and its Name is
            ' set in the object initializer. Both are therefore in place before AddUC receives the
            ' control.
            Dim oUC As New UcRPSODEODScr("SODEOD") With {.Name = "UcRPSODEODScr"}
			FormRadarPortFolioMain.AddUC(oUC, "Start Of Day | End Of Day")
		Catch ex As Exception
			If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
				Throw
			End If
		End Try
	End Sub

    ''' <summary>
    ''' Passes the corporate event declaration control to AddUC under the "Corporate Event
    ''' Declaration Screen" caption.
    ''' </summary>
    Private Sub BtnRPTranFunEDEScreen_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPTranFunEDEScreen.ItemClick
        Try
            Dim oUC As New UcRPCorpEvtDeclaration
            FormRadarPortFolioMain.AddUC(oUC, "Corporate Event Declaration Screen")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

	''' <summary>
	''' Passes the manual journal entry control to AddUC under the "Manual Journal Entry Screen"
	''' caption.
	''' </summary>
	Private Sub BtnRPAccMJournal_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPAccMJournal.ItemClick
		Try
			Dim oUC As New UcRPManualJournalEntryScr
			FormRadarPortFolioMain.AddUC(oUC, "Manual Journal Entry Screen")
		Catch ex As Exception
			If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
				Throw
			End If
		End Try
	End Sub

	''' <summary>
	''' Passes the income adjustment control to AddUC under the "Income Adjustment Screen" caption.
	''' </summary>
	Private Sub BtnRPRevIncomeAdj_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPRevIncomeAdj.ItemClick
		Try
			Dim oUC As New UcRPIncomeAdj
			FormRadarPortFolioMain.AddUC(oUC, "Income Adjustment Screen")
		Catch ex As Exception
			If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
				Throw
			End If
		End Try
	End Sub

	''' <summary>
	''' Passes the repo upliftment control to AddUC under the "Repo Upliftment" caption.
	''' </summary>
	Private Sub BtnRPTranCshRepoUpliftment_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPTranCshRepoUpliftment.ItemClick
		Try
			Dim oUC As New UCRPRepoUpliftmentScr
			FormRadarPortFolioMain.AddUC(oUC, "Repo Upliftment")
		Catch ex As Exception
			If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
				Throw
			End If
		End Try
	End Sub

	''' <summary>
	''' Passes the cash adjustment control to AddUC under the "Cash Adjustment" caption.
	''' </summary>
	Private Sub BtnRPTranCshAdjustment_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPTranCshAdjustment.ItemClick
		Try
			Dim oUC As New UCRPCashAdjustment
			FormRadarPortFolioMain.AddUC(oUC, "Cash Adjustment")
		Catch ex As Exception
			If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
				Throw
			End If
		End Try
	End Sub

	''' <summary>
	''' The control class is UCRCBoCashDealEntry, but the caption passed to AddUC is "Placement
	''' Entry".
	''' </summary>
	Private Sub BtnRPTranCshDealEntry_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPTranCshDealEntry.ItemClick
		Try
			Dim oUC As New UCRCBoCashDealEntry
			FormRadarPortFolioMain.AddUC(oUC, "Placement Entry")
		Catch ex As Exception
			If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
				Throw
			End If
		End Try
	End Sub

    ''' <summary>
    ''' Bound through Handles to BtnRPCshTransferInOut; the method name leaves out the RP part of
    ''' the button name.
    ''' </summary>
    Private Sub BtnCshTransferInOut_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPCshTransferInOut.ItemClick
        Try
            Dim oUC As New UcRPTransferInOut
            FormRadarPortFolioMain.AddUC(oUC, "Cash Transfer In and Out")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRPSetSysReportAttWiz_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPSetSysReportAttWiz.ItemClick
        Try
            ' Shows the report attribute wizard modally and disposes it through Using once it
            ' closes.
            Using oForm As New FormReportAttributeWizard
            oForm.ShowDialog()
            End Using

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRPFoUploadMapWizard_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPFoUploadMapWizard.ItemClick
        Try
            ' Shows the upload mapping wizard modally, so the handler waits in ShowDialog until it
            ' closes. Exceptions raised while it runs reach the policy block below.
            Dim oFormW As New FormFOBatchUploadWizard
            oFormW.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRPTranCshCTransfer_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPTranCshCTransfer.ItemClick
        Try
            ' Passes the currency transfer control to AddUC under the "Currency Transfer" caption.
            Dim oUC As New UCRPCashCurrencyTransfer
            FormRadarPortFolioMain.AddUC(oUC, "Currency Transfer")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRPTranCshCRTran_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPTranCshCRTran.ItemClick
        Try
            ' Passes the cash reservation control to AddUC under the "Cash Reservation" caption.
            Dim oUC As New UCRPCashReservation
            FormRadarPortFolioMain.AddUC(oUC, "Cash Reservation")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRPSetSysGroup_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPSetSysGroup.ItemClick
        Try
            ' Shows the fund group wizard modally; the handler waits here until it closes.
            Dim oForm As New FormFundGroupWizard
            oForm.ShowDialog()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRPTranBndIncomeEntry_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPTranBndIncomeEntry.ItemClick
        Try
            ' Passes the bond coupon entry control to AddUC under the "Bond Coupon Entry Screen"
            ' caption.
            Dim oUC As New UcRBBondCouponEntry
            FormRadarPortFolioMain.AddUC(oUC, "Bond Coupon Entry Screen")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRPTranCshCapTran_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPTranCshCapTran.ItemClick
        Try
            ' Passes the capital transaction control to AddUC under the "Capital Transaction"
            ' caption.
            Dim oUC As New UcRPCashCapitalTrn
            FormRadarPortFolioMain.AddUC(oUC, "Capital Transaction")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRPTranEqtDealEntry_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPTranEqtDealEntry.ItemClick
        Try
            ' Passes the equity deal entry control to AddUC under the "Equity Deal Entry Screen"
            ' caption.
            Dim oUC As New UcRPEQTDealEntryScr
            FormRadarPortFolioMain.AddUC(oUC, "Equity Deal Entry Screen")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRPTranBndDealEntry_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPTranBndDealEntry.ItemClick
        Try
            Dim oUc As New UcRBBondTransaction
            ' set_Flag(False) runs before AddUC, so the control already carries this setting when
            ' it is handed over.
            oUc.set_Flag(False)
            FormRadarPortFolioMain.AddUC(oUc, "Bond Deal Entry")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRPTranWSBndDealEntry_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPTranWSBndDealEntry.ItemClick
        Try
            Dim oUc As New UcRBBondTransactionRetailnWS
            ' The wholesale control takes the same False value, but through its Flag property
            ' rather than a set_Flag call, and it is assigned before AddUC in the same way.
            oUc.Flag = False
            FormRadarPortFolioMain.AddUC(oUc, "Bond WholeSale Deal Entry")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRPVetoWizard_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPVetoWizard.ItemClick
        Try
            Dim oForm As New FormVetoWizard
            ' init() must run before ShowDialog. ShowDialog blocks until the veto wizard closes,
            ' so anything init prepares has to exist before the form appears.
            oForm.init()
            oForm.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRPTranFunGCEvent_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPTranFunGCEvent.ItemClick
        Try
            ' Passes the corporate event generation control to AddUC under the "Generate Corp.
            ' Event" caption.
            Dim oUC As New UcRPExeCorpEvt
            FormRadarPortFolioMain.AddUC(oUC, "Generate Corp. Event")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRPSetSysCompanyWiz_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPSetSysCompanyWiz.ItemClick
        Try
            ' Passes the company list control to AddUC under the "Company" caption.
            Dim oUC As New UCCompanyList
            FormRadarPortFolioMain.AddUC(oUC, "Company")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub BtnRBBndImpairment_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRBBndImpairment.ItemClick
        Try
            ' Passes the bond impairment control to AddUC under the "Bond Impairment Screen"
            ' caption.
            Dim oUC As New UCRBBondImpairment
            FormRadarPortFolioMain.AddUC(oUC, "Bond Impairment Screen")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRPAccountMov_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPAccountMov.ItemClick
        Try
            ' Passes the account movement control to AddUC under the "Account Movement" caption.
            Dim oUC As New UcRPAccountMov
            FormRadarPortFolioMain.AddUC(oUC, "Account Movement")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRPDailyTranProcess_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPDailyTranProcess.ItemClick
        Try
            ' Passes the transaction processing control to AddUC under the "Transaction
            ' Processing" caption.
            Dim oUC As New UcRPTranProcess
            FormRadarPortFolioMain.AddUC(oUC, "Transaction Processing")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRPFoBatchUpload_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPFoBatchUpload.ItemClick
        Try
            ' Passes the FO batch upload control to AddUC under the "FO Batch Upload" caption.
            Dim oUC As New UcRPFOBatchUpload
            FormRadarPortFolioMain.AddUC(oUC, "FO Batch Upload")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRPBndEditReversaWizard_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPBndEditReversaWizard.ItemClick
        Try
            Dim oForm As New FormEditReversalWizard
            ' Init is called before ShowDialog for the same reason as the veto wizard: the modal
            ' call blocks, so setup has to be done first.
            oForm.Init()
            oForm.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

    Private Sub BtnRPCDSBroker_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BtnRPCDSBroker.ItemClick
        Try
            Dim oUC As New UCCDSBrokerList
            FormRadarPortFolioMain.AddUC(oUC, "CDS Broker")
        Catch ex As Exception
            ' The extra parentheses around the HandleException call do not change anything; True
            ' still rethrows and False still ends the exception here.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
#End Region
#End Region

End Class
