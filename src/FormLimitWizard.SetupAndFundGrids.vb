' Builds and runs a limit-setup wizard form. The constructor applies localized captions, calls
' Init, and wires CmbStep2 and CmbAttribute to shared lookup handlers. The selected index of
' RadioGrpStep1 decides which lookup source those editors are filled from and which new-record
' screen the plus button opens. When the user types text that is not in the list, the list is
' reloaded with that text and the popup is reopened. The grid loaders fetch limit types for the
' fund or fund group code shown in CmbStep2. They then add a readable limit class column and
' rebind the grid.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraSpreadsheet.Import.Xls
Imports DevExpress.XtraCharts
Imports FendarenCommonLib
Imports FendarenServiceRef

Partial Public Class FormLimitWizard
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Form-level counter. The loops in the grid loaders declare their own i, so they neither read
    ''' nor change this field.
    ''' </summary>
    Dim i As Integer = 1
    Dim iSourcePageForCompletePage As Integer = 0

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Captions are applied right after InitializeComponent, because the designer must first
        ' create the columns and controls they are set on.
        ApplyUIText()

        ' Add any initialization after the InitializeComponent() call.
        Call Init()

        ' Both editors share one handler. Where the step 1 mode is 4, the handler tells them apart
        ' by control Name.
        AddHandler CmbStep2.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbAttribute.ButtonPressed, AddressOf CmbControl_ButtonPressed

        ' ProcessNewValue is raised by the DevExpress lookup when the typed text matches no
        ' existing entry, which lets the handler reload the list using that text.
        AddHandler CmbStep2.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbAttribute.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

    End Sub

    ''' <summary>
    ''' All caption and tooltip text comes from MYLanguage, so grid headers and group titles follow
    ''' whatever language that resource provides.
    ''' </summary>
    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Str_LimitWizard
        PageLimitWizard.Text = MYLanguage.Str_LimitWizard
        GrpStep1.Text = MYLanguage.Hdr_Step1ChooseEditMode
        GrpSelection.Text = MYLanguage.Hdr_Step2Selection

        'GRID LABELLING - LIMIT_FUND
        gvColLFLimitType.Caption = MYLanguage.Col_LimitType
        gvColLFMax.Caption = MYLanguage.Col_Max
        gvColLFMin.Caption = MYLanguage.Col_Min
        gvColLFThreshold.Caption = MYLanguage.Col_Threshold
        gvColLFValueField.Caption = MYLanguage.Col_ValueField
        gvColLFDenominator.Caption = MYLanguage.Col_Denominator
        gvColLFDenoUDV.Caption = MYLanguage.Col_DenominatorUDV
        gvColLFActiveFlag.Caption = MYLanguage.Col_Active
        gvColLFLimitClass.Caption = MYLanguage.Col_LimitClass

        'GRID LABELLING - LIMIT_FUND_GROUP
        gvColLFGLimitType.Caption = MYLanguage.Col_LimitType
        gvColLFGMax.Caption = MYLanguage.Col_Max
        gvColLFGMin.Caption = MYLanguage.Col_Min
        gvColLFGThreshold.Caption = MYLanguage.Col_Threshold
        gvColLFGValueField.Caption = MYLanguage.Col_ValueField
        gvColLFGDenominator.Caption = MYLanguage.Col_Denominator
        gvColLFGDenominatorUDV.Caption = MYLanguage.Col_DenominatorUDV
        gvColLFGActiveFlag.Caption = MYLanguage.Col_Active
        gvColLFGLimitClass.Caption = MYLanguage.Col_LimitClass

        'GRID LABELLING - LIMIT_TYPE
        gvColLTFund.Caption = MYLanguage.Col_FundOrFundGroup
        gvColLTMax.Caption = MYLanguage.Col_Max
        gvColLTMin.Caption = MYLanguage.Col_Min
        gvColLTThreshold.Caption = MYLanguage.Col_Threshold
        gvColLTValueField.Caption = MYLanguage.Col_ValueField
        gvColLTDenominator.Caption = MYLanguage.Col_Denominator
        gvColLTDenoUDV.Caption = MYLanguage.Col_DenominatorUDV
        gvColLTActiveFlag.Caption = MYLanguage.Col_Active
        gvColLTLimitClass.Caption = MYLanguage.Col_LimitClass

        'GRID LABELLING - LIMIT_SECURITY(Attribute)
        gvColLSLimitType.Caption = MYLanguage.Col_LimitType
        gvColLSAttribute.Caption = MYLanguage.Col_Attribute
        gvColLSASecurityode.Caption = MYLanguage.Col_Security
        gvColLSASecurityName.Caption = MYLanguage.Col_SecurityName


        'GRID LABELLING - LIMIT TYPE_LINKING
        gvColLTLComplianceAssetClass.Caption = MYLanguage.Col_ComplianceAssetClass
        gvColLTLTransactionLimit.Caption = MYLanguage.Col_TransactionLimit
        gvColLTLThreshold.Caption = MYLanguage.Col_Threshold
        gvColLTLAdditionalLimit.Caption = MYLanguage.Col_AdditionalLimit
        gvColLTLActive.Caption = MYLanguage.Col_Active
        gvColLTLType.Caption = MYLanguage.Col_Type
        gvColLTLCheckLevel.Caption = MYLanguage.Col_CheckLevel

        'GRID LABELLING - LIMIT PRICE
        gvColLPLqStockCode.Caption = MYLanguage.Col_StockCode
        gvColLPLStockName.Caption = MYLanguage.Col_StockName
        gvColLPLMaxPrice.Caption = MYLanguage.Col_MaxPrice
        gvColLPLMinPrice.Caption = MYLanguage.Col_MinPrice
        gvColLPLActive.Caption = MYLanguage.Col_Active

        'GRID LABELLING - LIMIT TENOR
        gvColLTenor.Caption = MYLanguage.Col_Tenor2
        gvColLTenorProduct.Caption = MYLanguage.Col_ProductType
        gvColLTenorActiveFlag.Caption = MYLanguage.Col_Active

        'GRID LABELLING - Alert Level Recipient
        gvColRecipient.Caption = MYLanguage.Col_Recipient
        gvColDepartment.Caption = MYLanguage.Col_Department
        gvColEmail.Caption = MYLanguage.Col_Email

        'GRID LABELLING - ADMIN ALERT
        gvColALCompanyID.Caption = MYLanguage.Col_CompanyID
        gvColALAssetClass.Caption = MYLanguage.Col_AssetClass
        gvColALUser.Caption = MYLanguage.Col_User
        gvColALApprovalLimit.Caption = MYLanguage.Col_Value
        gvColALActiveFlag.Caption = MYLanguage.Col_Active

        'ToolTips
        CmbThresholdAlertLevel.SuperTip = GetSuperTips(MYLanguage.Stt_ThresholdAlertLevel, MYLanguage.Stc_ThresholdAlertLevel)
        BtnSetupTier.SuperTip = GetSuperTips(MYLanguage.Stt_Setup, MYLanguage.Stc_SetupThresholdAlertTier)

    End Sub

    ''' <summary>
    ''' Fills a lookup editor on demand from a source chosen by the step 1 mode. For example, mode 4
    ''' with CmbAttribute loads LIMITATTRIBUTESDF, while mode 4 with CmbStep2 loads LIMITTYPESDF.
    ''' Modes 0 and 7 share the fund source, and modes 5 and 9 share the user source. Any other
    ''' index matches no case and leaves the editor unchanged. v_sKey is passed through to
    ''' QuickCMBLoad, and it carries the typed text when the call comes from ProcessNewValue.
    ''' </summary>
    Private Sub LoadCMB(v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional v_sKey As String = Nothing)
        Try
            Select Case RadioGrpStep1.SelectedIndex
                Case 0, 7
                    QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case 1
                    QuickCMBLoad("LIMIT_FUNDGRPSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case 2
                    QuickCMBLoad("LIMITTYPESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case 3
                    QuickCMBLoad("STOCKSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case 4
                    ' The name is upper-cased first, so the match does not depend on how the
                    ' designer cased the control name.
                    Select Case UCase(v_ObjCmb.Name)
                        Case "CMBSTEP2"
                            QuickCMBLoad("LIMITTYPESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                        Case "CMBATTRIBUTE"
                            QuickCMBLoad("LIMITATTRIBUTESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                    End Select
                Case 5, 9
                    QuickCMBLoad("USERSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select

        Catch ex As Exception
            ' The exception is rethrown only when the presentation policy reports that it should
            ' be; otherwise it is handled here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' The combo button reloads the list before opening it, so the entries always follow the
    ''' current step 1 mode. The clear button blanks the value. The plus button opens a new-record
    ''' screen only in modes 1, 2 and 4, and does nothing in the other modes.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                LoadCMB(sender)
                ' sender is typed as Object, so ShowPopup, EditValue and Name are resolved by late
                ' binding at run time.
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Clear Then
                sender.EditValue = ""
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus Then
                Select Case RadioGrpStep1.SelectedIndex
                    Case 1
                        AutoWizard.ShowNewRecord("I_Limit_FundGrpSdf")
                    Case 2
                        AutoWizard.ShowNewRecord("I_LimitTypeSdf")
                    Case 4
                        Select Case UCase(sender.Name)
                            Case "CMBSTEP2"
                                AutoWizard.ShowNewRecord("I_LimitTypeSdf")
                            Case "CMBATTRIBUTE"
                                AutoWizard.ShowNewRecord("I_LimitAttributeSdf")
                        End Select
                End Select
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' In Visual Basic, comparing a string with Nothing treats Nothing as an empty string, so this
    ''' check skips the reload when the editor text is empty.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#Region "GRID"

    ''' <summary>
    ''' Loads the limit types of the fund whose code is the displayed text of CmbStep2, not its
    ''' EditValue, and shows them in GridLimitFund.
    ''' </summary>
    Private Sub LoadGridLimitFund()
        Try
            Dim m_dtLimitFund As RS_SDFCompliance.dsSDFCompliance._Limit_FundLimitTypeDataTable
            m_dtLimitFund = FendarenServices.SDFComplianceService.GetFundLimitTypeByFundCode(CmbStep2.Text)

            ' LimitClassDesc is a display-only column added to the returned table so the grid can
            ' show text instead of the numeric class.
            Dim LimitClassDesc As New DataColumn("LimitClassDesc", GetType(String))
            m_dtLimitFund.Columns.Add(LimitClassDesc)

            For i As Integer = 0 To m_dtLimitFund.Rows.Count - 1
                ' Maps the numeric class to a label. For example, LimitClass 1 becomes "Cash
                ' Special". A value outside 0 to 2 matches no case and leaves the description
                ' empty.
                Select Case m_dtLimitFund(i).LimitClass
                    Case 0 : m_dtLimitFund(i)("LimitClassDesc") = "Normal"
                    Case 1 : m_dtLimitFund(i)("LimitClassDesc") = "Cash Special"
                    Case 2 : m_dtLimitFund(i)("LimitClassDesc") = "All"
                End Select
            Next

            ' The grid is detached from its previous source before the new table, with its added
            ' column, is attached.
            GridLimitFund.DataSource = Nothing
            GridLimitFund.DataSource = m_dtLimitFund
            ' Column widths are fitted after binding so that they match the rows just loaded.
            GridViewLF.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as LoadGridLimitFund, but for the fund group whose code is the text of CmbStep2.
    ''' It uses the same 0, 1 and 2 class labels and binds to GridLimitFundGrp.
    ''' </summary>
    Private Sub LoadGridLimitFundGrp()
        Try

            Dim m_dtLimitFundGrp As RS_SDFCompliance.dsSDFCompliance._Limit_FundGrpLimitTypeDataTable
            m_dtLimitFundGrp = FendarenServices.SDFComplianceService.GetFundGrpLimitTypeByFundGrpCode(CmbStep2.Text)

            Dim LimitClassDesc As New DataColumn("LimitClassDesc", GetType(String))
            m_dtLimitFundGrp.Columns.Add(LimitClassDesc)

            For i As Integer = 0 To m_dtLimitFundGrp.Rows.Count - 1
                Select Case m_dtLimitFundGrp(i).LimitClass
                    Case 0 : m_dtLimitFundGrp(i)("LimitClassDesc") = "Normal"
                    Case 1 : m_dtLimitFundGrp(i)("LimitClassDesc") = "Cash Special"
                    Case 2 : m_dtLimitFundGrp(i)("LimitClassDesc") = "All"
                End Select
            Next

            GridLimitFundGrp.DataSource = Nothing
            ' Binding the table with its added LimitClassDesc column lets the grid show the class
            ' label alongside the service fields.
            GridLimitFundGrp.DataSource = m_dtLimitFundGrp
            GridViewLFG.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region

End Class
