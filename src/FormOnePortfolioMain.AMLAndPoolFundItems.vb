' Ribbon click handlers that open the risk, AML, bond, bank-account and umbrella fund pool screens
' from the portfolio main form. Most handlers build a new user control and pass it, with a display
' title, to FormRadarPortFolioMain.AddUC. Two handlers instead show a modal form and dispose of it
' when the dialog closes. Every handler uses the same Try/Catch, which sends any exception to
' ExceptionPolicy.HandleException under the "PresentationPolicy" name and rethrows only when that
' call returns True. Each click creates its own objects, so the handlers share no state.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenServiceRef
Imports DevExpress.XtraVerticalGrid
Imports DevExpress.XtraBars
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraGrid.Menu
Imports System.Runtime.CompilerServices

Partial Public Class FormOnePortFolioMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Public Delegate Sub SetFetchNotification()

#Region "Event Handling"

#Region "AI"

    Private Sub BtnRDDEVEventView_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRDDEVEventView.ItemClick
        Try
            Dim uc As New UcRPDEVEventMngt
            ' set_Flag(True) runs before the control reaches AddUC. This is the only handler here
            ' that configures its control before adding it.
            uc.set_Flag(True)

            FormRadarPortFolioMain.AddUC(uc, "Derivative Event View")
        Catch ex As Exception
            ' A bare Throw rethrows the caught exception with its original stack trace. When
            ' HandleException returns False, the exception is swallowed and the click ends
            ' quietly.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region


#End Region

    Private Sub BtnBlackOutVetoListUpload_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnBlackOutVetoListUpload.ItemClick
        Try
            ' ShowDialog blocks until the upload form closes. The Using block then disposes it,
            ' because a form shown modally isn't disposed by closing alone.
            Using f As New FormBlackOutUpload
                f.ShowDialog()
            End Using

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    Private Sub BtnRPBndEarlyMaturity_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRPBndEarlyMaturity.ItemClick
        Try
            ' A new control is built on every click, so clicking twice hands AddUC two separate
            ' instances.
            Dim uc As New UcRPBNDEarlyMaturity
            FormRadarPortFolioMain.AddUC(uc, "Bond Early Maturity")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    Private Sub BtnRAClientStatus_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRAClientStatus.ItemClick
        Try
            ' Like every AddUC handler here, only the new control and its title string vary; the
            ' title is the text AddUC receives for this screen.
            Dim UC As New UcRAClientStatusList
            FormRadarPortFolioMain.AddUC(UC, "Client Status")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRARiskyRegion_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRARiskyRegion.ItemClick
        Try

            Dim UC As New UcRARiskyRegionList
            FormRadarPortFolioMain.AddUC(UC, "Risky Region")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    Private Sub BtnRPMarginCatWizard_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRPMarginCatWizard.ItemClick
        Try
            Dim UC As New UCSecurityMarginCatList
            FormRadarPortFolioMain.AddUC(UC, "Margin Category")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    Private Sub BtnRPBankAcc_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRPBankAcc.ItemClick
        Try
            Dim UC As New UCBankAcc
            FormRadarPortFolioMain.AddUC(UC, "Bank Accounts")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    Private Sub BtnRAAMLTransactionMonitoring_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRAAMLTransactionMonitoring.ItemClick
        Try
            Dim UC As New UcRAAMLTransactionMonitoring
            FormRadarPortFolioMain.AddUC(UC, "AML Transaction Monitoring")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    Private Sub BtnRAAMLAlgoParam_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRAAMLAlgoParam.ItemClick
        Try
            ' The control is created inline, so no local variable keeps it; AddUC receives the
            ' only reference this handler holds.
            FormRadarPortFolioMain.AddUC(New UcRAAMLAlgoParam, "AML Breach Parameter")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    Private Sub BtnRAAMLRulesCombination_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRAAMLRulesCombination.ItemClick
        Try
            ' Same pattern as the breach parameter handler: a fresh composite rule control goes
            ' straight to AddUC with its title.
            FormRadarPortFolioMain.AddUC(New UCRAAMLCompositeRule, "AML Rules Combination")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    Private Sub BtnRAAMLTomsUpload_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRAAMLTomsUpload.ItemClick
        Try
            FormRadarPortFolioMain.AddUC(New UcRAAMLTOMSUpload, "AML TOMS Upload")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The Handles clause decides which button triggers this handler, not the method name. This
    ''' handler runs when BtnUPFundPoolList is clicked.
    ''' </summary>
    Private Sub BtnUPPoolFundID_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnUPFundPoolList.ItemClick
        Try
            Dim UC As New UcBRILEBEXCuFundSdfList
            FormRadarPortFolioMain.AddUC(UC, "Umbrella Fund Pool List")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' This handler is wired by its Handles clause to BtnUPFundPoolAssign. Renaming the method
    ''' doesn't change which button fires it.
    ''' </summary>
    Private Sub BtnUPPoolFundAssign_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnUPFundPoolAssign.ItemClick
        Try
            Dim UC As New UcBRILEBEXCuFundPoolAssignList
            FormRadarPortFolioMain.AddUC(UC, "Umbrella Fund Pool Assign")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnUpdBPAMBondRtg_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnUpdBPAMBondRtg.ItemClick
        Try
            ' The local variable has the same name as the form's type. Inside the Using block that
            ' name means the new instance, so ShowDialog runs on it, and the form is disposed when
            ' the block ends.
            Using FormBPAMBondRating As New FormBPAMBondRating
                FormBPAMBondRating.ShowDialog()
            End Using
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#Region "Methods"


#End Region


End Class
