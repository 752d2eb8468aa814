' Opens the portfolio main form's ribbon screens for linked notes, currency forwards, loans,
' property, bonds, foreign exchange, EQT and discretionary orders, fund views and utilities. A
' click either builds a user control, runs any setup calls on it, and passes it with a caption to
' FormRadarPortFolioMain.AddUC, or builds a form and shows it, modally in a Using block or
' modelessly with Show. The handlers keep no state of their own, and each setup call runs before
' the control or form is handed on or shown. Most failures go to ExceptionPolicy.HandleException
' under "PresentationPolicy", whose result decides whether the click rethrows.
Imports FendarenMultillingual.CLanguage
Imports FendarenCommonLibrary.MessageControlLib
Imports FendarenServiceReference
Imports FendarenServiceReference.ReferenceService
Imports DevExpress.XtraEditors

Partial Public Class FormOnePortFolioMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Each handler builds a new screen on every click. It either passes the screen with a caption
    ''' to FormRadarPortFolioMain.AddUC or opens it as a form, and no instance is kept between
    ''' clicks.
    ''' </summary>
    Private Sub BtnRDLNKOrder_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRDLNKOrder.ItemClick
        Try
            Dim uc As New UcRDLNKOrder
            ' BtnRPBLNKOrder_ItemClick opens the same UcRDLNKOrder control with the same caption.
            FormRadarPortFolioMain.AddUC(uc, "Linked Note Order")
        Catch ex As Exception
            ' Throw rethrows only when PresentationPolicy returns True. When it returns False the
            ' exception stops here and the click ends without error, and every handler with this
            ' Catch follows the same rule.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                ' Throw with no operand rethrows the caught exception with its original stack
                ' trace. Whatever handles it above the ribbon therefore sees the frame inside the
                ' control's constructor or AddUC where the failure began, not this line.
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRDLNKAllocation_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRDLNKAllocation.ItemClick
        Try
            ' BtnRPBLNKDealEntry_ItemClick opens the same UCRDLNKDealEntry control under the
            ' caption "Linked Note Deal Entry", so only the caption differs between the two
            ' buttons.
            Dim uc As New UCRDLNKDealEntry
            FormRadarPortFolioMain.AddUC(uc, "Linked Note Allocation")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRDFWDAllocation_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRDFWDAllocation.ItemClick
        Try
            ' The allocation button uses UcRPCurrencyForward, while the hedge button below uses
            ' the separate UcRDFWDCurHedge type. The two currency forward screens share no
            ' instance and no setup, and each comes up in whatever state its own constructor
            ' leaves.
            Dim uc As New UcRPCurrencyForward
            FormRadarPortFolioMain.AddUC(uc, "Currency Forward Allocation")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRDFWDCurHedge_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRDFWDCurHedge.ItemClick
        Try
            Dim uc As New UcRDFWDCurHedge
            FormRadarPortFolioMain.AddUC(uc, "Currency Hedge")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' From here through BtnRLAgingAnalysis, the seven loan buttons share one shape: construct,
    ''' pass to AddUC with a fixed caption, and leave failures to PresentationPolicy. None passes
    ''' data into its control, so a loan screen gets nothing from this form beyond its caption.
    ''' Giving one a parameter means adding a call between construction and AddUC, as the bond
    ''' transaction and fund-view handlers do.
    ''' </summary>
    Private Sub BtnRLApplication_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRLApplication.ItemClick
        Try
            Dim uc As New UcRLApplication
            FormRadarPortFolioMain.AddUC(uc, "Loan Application")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRLBorrower_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRLBorrower.ItemClick
        Try
            Dim uc As New UcRLBorrowerSdf
            FormRadarPortFolioMain.AddUC(uc, "Borrower")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRLSecAgent_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRLSecAgent.ItemClick
        Try
            ' UcRLSecAgentSdf is its own control type rather than a mode of UcRLBorrowerSdf, so
            ' the borrower and security agent handlers can be changed independently without
            ' touching each other's screen.
            Dim uc As New UcRLSecAgentSdf
            FormRadarPortFolioMain.AddUC(uc, "Security Agent")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRLApproval_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRLApproval.ItemClick
        Try
            ' The approval screen is a new UcRLAppApproval, not the UcRLApplication instance the
            ' application button may have opened earlier. Nothing in this handler links the two.
            Dim uc As New UcRLAppApproval
            FormRadarPortFolioMain.AddUC(uc, "Loan Approval")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRLTransaction_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRLTransaction.ItemClick
        Try
            Dim uc As New UcRLLoanTransaction
            FormRadarPortFolioMain.AddUC(uc, "Loan Transaction")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRLProjSchedule_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRLProjSchedule.ItemClick
        Try
            ' A second click yields a second, independent UcRLProjectedSchedule rather than
            ' returning to the first one.
            Dim uc As New UcRLProjectedSchedule
            FormRadarPortFolioMain.AddUC(uc, "Projected Schedule")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRLAgingAnalysis_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRLAgingAnalysis.ItemClick
        Try
            Dim uc As New UcRLAgingAnalysis
            FormRadarPortFolioMain.AddUC(uc, "Aging Analysis")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub BtnRPROBuySell_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPROBuySell.ItemClick
        Try
            Dim uc As New UcRProBuySell
            ' The caption "BUY | SELL" contains a literal pipe character and spaces. This handler
            ' passes it exactly as written, without running it through anything from the imported
            ' language library.
            FormRadarPortFolioMain.AddUC(uc, "BUY | SELL")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRPROSDFProperty_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPROSDFProperty.ItemClick
        Try
            ' The wizard is not put in a Using block because Using would dispose it the moment
            ' Show returned, closing the window the user just opened. Each click constructs
            ' another FormStockWizard, so two clicks leave two independent wizards open at once.
            Dim frmSdfPropery As FormStockWizard
            frmSdfPropery = New FormStockWizard
            ' Show is modeless and returns at once, so this handler ends while the wizard stays
            ' open. WinForms disposes a modeless form when the user closes it. An exception raised
            ' later inside the wizard does not reach this Catch.
            frmSdfPropery.Show()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRPROSDFParcel_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPROSDFParcel.ItemClick
        Try
            ' The parcel, expenses, valuation, payment and rent buttons in this property group
            ' each hand a new control to AddUC with no setup call. The SDF property and tenant
            ' buttons open forms instead.
            Dim uc As New UcRProParcelSDF
            FormRadarPortFolioMain.AddUC(uc, "Parcel SDF")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRPROSDFExpenses_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPROSDFExpenses.ItemClick
        Try
            Dim uc As New UcRProExpenseSDF
            FormRadarPortFolioMain.AddUC(uc, "Expenses SDF")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRPROSDFTenant_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPROSDFTenant.ItemClick
        Try
            ' The form is declared and constructed before the Using statement, which then takes
            ' over the existing variable. Leaving the block still disposes it, even when
            ' ShowDialog throws, so this behaves like the inline Using New used elsewhere.
            Dim frmSDFTenant As FormCounterParty
            frmSDFTenant = New FormCounterParty
            ' ShowDialog blocks this handler until the tenant dialog is closed.
            Using frmSDFTenant
                ' The DialogResult from ShowDialog is discarded, so OK, Cancel and the window's
                ' close box all end the handler the same way. None of the modal handlers in this
                ' class reads it.
                frmSDFTenant.ShowDialog()
            End Using

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRPROValuation_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPROValuation.ItemClick
        Try
            Dim uc As New UcRProValuation
            FormRadarPortFolioMain.AddUC(uc, "Valuation")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRPROPayment_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPROPayment.ItemClick
        Try
            ' UcRProExpPayment is a different type from the UcRProExpenseSDF opened by the
            ' Expenses SDF button, so the two expense screens are separate controls.
            Dim uc As New UcRProExpPayment
            FormRadarPortFolioMain.AddUC(uc, "Expenses Payment")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRPRORent_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPRORent.ItemClick
        Try
            ' Rent uses UcRProRentParcel, which is separate from the UcRProParcelSDF control
            ' behind the Parcel SDF button.
            Dim uc As New UcRProRentParcel
            FormRadarPortFolioMain.AddUC(uc, "Rent")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' This handler has no Try block, so an exception from the form goes straight to the caller.
    ''' ProductType is assigned before ShowDialog, so the value is already set while the dialog
    ''' runs.
    ''' </summary>
    Private Sub BtnRPBEQTInstruction_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Using EQTInstruction As New FormInstruction
            ' The product code reaches FormInstruction through a ProductType property. The blotter
            ' handler instead passes "DIS" to FormInstructionList through a setProductType method.
            EQTInstruction.ProductType = "EQT"
            EQTInstruction.ShowDialog()
        End Using
    End Sub

    Private Sub BtnRPBBondOrder_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPBBondOrder.ItemClick
        Try
            ' Order, transaction, cancellation and confirmation letter are four separate bond
            ' control types. Only the transaction screen below receives a setup call before AddUC.
            Dim uc As New UCRBBondOrder
            FormRadarPortFolioMain.AddUC(uc, "Bond Order Screen")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub BtnRPBBondTran_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPBBondTran.ItemClick
        Try
            Dim uc As New UcRBBondTransaction
            ' Flag is set before AddUC, so it is already True when the control is handed to the
            ' main window.
            uc.set_Flag(True)
            FormRadarPortFolioMain.AddUC(uc, "Bond Transaction Screen")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRPBBondCancel_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPBBondCancel.ItemClick
        Try
            Dim uc As New UCRBTrnCancellation
            FormRadarPortFolioMain.AddUC(uc, "Bond Transactions Cancelation")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRPBBondConfirmationLetter_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPBBondConfirmationLetter.ItemClick
        Try
            Dim uc As New UCRBConfirmationLetter
            FormRadarPortFolioMain.AddUC(uc, "Bond Confirmation Letter")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRPBLNKOrder_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPBLNKOrder.ItemClick
        Try
            Dim uc As New UcRDLNKOrder
            FormRadarPortFolioMain.AddUC(uc, "Linked Note Order")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRPBLNKDealEntry_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPBLNKDealEntry.ItemClick
        Try
            Dim uc As New UCRDLNKDealEntry
            FormRadarPortFolioMain.AddUC(uc, "Linked Note Deal Entry")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRPBFXOrder_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPBFXOrder.ItemClick
        Try
            ' The foreign exchange order and deal entry screens are distinct types, each built
            ' without setup. Unlike the linked note allocation and deal entry buttons, the caption
            ' is not the only difference between them.
            Dim uc As New UcRPFXOrder
            FormRadarPortFolioMain.AddUC(uc, "Foreign Exchange Order")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRPBFXDealEntry_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPBFXDealEntry.ItemClick
        Try
            Dim uc As New UcRPFXDealEntry
            FormRadarPortFolioMain.AddUC(uc, "Foreign Exchange Deal Entry")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRPBEQTOrder_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPBEQTOrder.ItemClick
        Try
            Dim uc As New UcRSOrderMultiFund
            ' Initial(False) runs before AddUC. BtnRPBDISOrder_ItemClick makes the same call on
            ' the same control type, so the two buttons set up the control the same way and differ
            ' only in caption.
            uc.Initial(False)
            FormRadarPortFolioMain.AddUC(uc, "EQT Order")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRPBEQTCancelTran_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPBEQTCancelTran.ItemClick
        Try
            ' UcRSCancelOrder receives no setup call, unlike UcRSOrderMultiFund in the order
            ' handlers. This handler gives it nothing that tells whether it was opened from the
            ' EQT group.
            Dim uc As New UcRSCancelOrder
            FormRadarPortFolioMain.AddUC(uc, "Cancel Order")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRPBUtiDashBoard_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPBUtiDashBoard.ItemClick
        Try
            ' The dashboard is rebuilt on each click, so it opens from its constructor's state
            ' rather than from the last dashboard instance the user viewed.
            Dim uc As New UcRPBDashBoard
            FormRadarPortFolioMain.AddUC(uc, "Dash Board")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The Handles clause names btnRPBTradingLoss with a lowercase b. Visual Basic identifiers are
    ''' case-insensitive, so this binds to the same ribbon item whatever casing its declaration
    ''' uses.
    ''' </summary>
    Private Sub BtnRPBTradingLoss_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnRPBTradingLoss.ItemClick
        Try
            Dim uc As New UcRPTradingLoss
            FormRadarPortFolioMain.AddUC(uc, "Trading Loss Input")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The same case-insensitive binding applies here. The input and approval screens are separate
    ''' types, so a loss is approved in a different control from the one where it was entered.
    ''' </summary>
    Private Sub BtnRPBTrdLossApproval_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnRPBTrdLossApproval.ItemClick
        Try
            Dim uc As New UcRPTradingLossApproval
            FormRadarPortFolioMain.AddUC(uc, "Trading Loss Approval")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRPBDISBlotter_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPBDISBlotter.ItemClick
        Try
            ' Both Catch blocks apply the same policy. An exception the inner policy asks to
            ' rethrow is caught by the outer block and goes through PresentationPolicy a second
            ' time, so it reaches the caller only if both calls return True.
            Try
                ' setProductType("DIS") runs before ShowDialog, so the code is already set when
                ' the modal list starts. The handler then waits until the list closes, and only
                ' after that does Using dispose it.
                Using DisInstruction As New FormInstructionList
                    DisInstruction.setProductType("DIS")
                    DisInstruction.ShowDialog()
                End Using
            Catch ex As Exception
                If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                    Throw
                End If
            End Try

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRPBDISOrder_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPBDISOrder.ItemClick
        ' This handler has no Try block, so an exception from Initial or AddUC leaves the click
        ' event without going through PresentationPolicy.
        Dim uc As New UcRSOrderMultiFund
        uc.Initial(False)
        FormRadarPortFolioMain.AddUC(uc, "Discretionor Order")
    End Sub

    Private Sub BtnRPBEQTAllocation_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPBEQTAllocation.ItemClick
        Try
            ' The EQT and discretionary allocation buttons construct the same UcRSAllocation and
            ' make no setup call. The two screens therefore start identical and differ only in the
            ' caption AddUC receives, and no product code is passed as it is for the fund views.
            Dim uc As New UcRSAllocation
            FormRadarPortFolioMain.AddUC(uc, "EQT Allocation")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRPBDISAllocation_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPBDISAllocation.ItemClick
        Try
            Dim uc As New UcRSAllocation
            FormRadarPortFolioMain.AddUC(uc, "Discretionary Allocation")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRPBEQTConfirmationLetter_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPBEQTConfirmationLetter.ItemClick
        Try
            Dim uc As New UcRSPrintComfirmation
            ' SetTrnCode and SetLocalForeign are called on the type UcRSPrintComfirmation, not on
            ' uc, so they set class-level state that every instance shares. They still run before
            ' AddUC hands uc to the main window.
            UcRSPrintComfirmation.SetTrnCode("ALL")
            UcRSPrintComfirmation.SetLocalForeign(0)
            FormRadarPortFolioMain.AddUC(uc, "Purchase and Sale Transaction Confirmation")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub BtnRPUserStatusReport_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPUserStatusReport.ItemClick
        Try
            ' ShowDialog does not dispose a form when it closes. Using disposes it once the dialog
            ' returns, and also when ShowDialog throws.
            Using frmUserStatusReport = New FormUserStatusReport
                frmUserStatusReport.ShowDialog()
            End Using
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRPRestrictedPassword_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPRestrictedPassword.ItemClick
        Try
            ' As above, Using disposes the modal form after ShowDialog returns.
            Using frmRP = New FormRestrictedPassword
                frmRP.ShowDialog()
            End Using
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRPBndLCDNCD_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPBndLCDNCD.ItemClick
        Try
            ' As above, Using disposes the modal form after ShowDialog returns.
            Using frm As FormBondLCDNCDWizard = New FormBondLCDNCDWizard
                frm.ShowDialog()
            End Using
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRPSODEODSDFList_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPSODEODSDFList.ItemClick
        Try
            ' This utility screen goes through AddUC rather than ShowDialog, unlike the forms
            ' around it. The handler returns as soon as AddUC does instead of waiting for the user
            ' to close anything.
            Dim uc As New UCSODEODSDFList
            FormRadarPortFolioMain.AddUC(uc, "SOD EOD List")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnInflationIndex_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnInflationIndex.ItemClick
        Try
            ' Using As New declares, constructs and disposes in one statement. If ShowDialog
            ' throws, the form is disposed as the exception leaves the Using block, before this
            ' handler's Catch body runs.
            Using frm As New FormBNDInflationIndex
                frm.ShowDialog()
            End Using
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRPIssueSize_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPIssueSize.ItemClick
        Try
            Using frm As New FormIssueSize
                ' This is the same pattern as the inflation index form: modal, disposed on exit
                ' from the block, and with its result ignored.
                frm.ShowDialog()
            End Using
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub BtnBNDCashflowStatic_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnBNDCashflowStatic.ItemClick
        Try
            ' As above, Using disposes the modal form after ShowDialog returns.
            Using frmbondCash = New FormBNDCshFlow
                frmbondCash.ShowDialog()
            End Using
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRBFundView_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRBFundView.ItemClick
        Try
            Dim uc As New UcRPFundView
            ' Set_ProductType is called before AddUC. The three fund-view buttons share
            ' UcRPFundView and differ only in this code ("BND", "CSH", "DEV") and the caption.
            uc.Set_ProductType("BND")
            FormRadarPortFolioMain.AddUC(uc, "Bond-Fund View")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub BtnRCFundView_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRCFundView.ItemClick
        Try
            Dim uc As New UcRPFundView
            ' The product code "CSH" is the only value besides the caption that separates this
            ' screen from the bond and derivative fund views.
            uc.Set_ProductType("CSH")
            FormRadarPortFolioMain.AddUC(uc, "Cash-Fund View")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub BtnRDFundView_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRDFundView.ItemClick
        Try
            Dim uc As New UcRPFundView
            uc.Set_ProductType("DEV")
            FormRadarPortFolioMain.AddUC(uc, "Derivative-Fund View")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BSTHelp_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BSTHelp.ItemClick
        ' Passing Me as the parent ties the help window to this form. No Catch surrounds this
        ' call, unlike the other handlers.
        Help.ShowHelp(Me, strHelpPath)
    End Sub
    Private Sub BtnRPBenchmarkRate_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPBenchmarkRate.ItemClick
        Try
            Using frmbenchmarkRate = New FormBenchmarkRate
                ' While ShowDialog runs, WinForms disables the application's other windows. The
                ' ribbon cannot start this handler again until the benchmark rate form closes, and
                ' the same holds for every modal handler in this class.
                frmbenchmarkRate.ShowDialog()
            End Using
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
