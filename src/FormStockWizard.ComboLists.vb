' Fills the wizard's LookUpEdit drop-downs by mapping each control's name to a named list and
' handing the list key and the control to QuickCMBLoad, which does the loading. LoadCMB is the
' single dispatcher: it upper-cases the control name, picks the list key and, for some controls, a
' filter string, and forwards the caller's key unchanged. Some branches read other state on the
' form: the step-one radio group, the IRS and link type combos, and the sBaseCurr and sQuoteCurr
' fields. That state must be set before the dependent combo is loaded. Errors go to an exception
' policy, which decides whether to rethrow.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Spreadsheet
Imports System.ComponentModel
Imports DevExpress.DataProcessing.InMemoryDataProcessor.HierarchicalDataHelper
Imports DevExpress.XtraBars
Imports DevExpress.XtraCharts
Imports ObreRo.Fendaren.OP
Imports System.Net.NetworkInformation

Partial Public Class FormStockWizard
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' v_ObjCmb does two jobs: its Name chooses the branch, and the same control is the target
    ''' passed to QuickCMBLoad. v_sKey is forwarded as the third argument in every branch. There is
    ''' no Case Else, so a name with no matching Case returns without any call to QuickCMBLoad. The
    ''' same happens for a stock-code load at a radio index with no branch.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = Nothing, Optional ByVal v_sCriteria As String = Nothing)

        ' The whole dispatch, including the QuickCMBLoad call, sits inside the Try. A failure
        ' while loading any one list is therefore routed to the exception policy below rather than
        ' going straight to the caller.
        Try

            ' Matching is done on UCase of the control's Name, so every Case label must stay fully
            ' upper case. Renaming a control in the designer changes which branch it reaches, and
            ' an unmatched name silently loads nothing.
            Select Case UCase(v_ObjCmb.Name)

                ' The stock-code list depends on the step-one selection, and it is built only at
                ' call time. If this combo is loaded before RadioGrpStep1 is set, or is not
                ' reloaded after the selection changes, it holds the list for the wrong index.
                Case "CMBSTOCKCODE"
                    ' Only indices 0 to 8 and 18 have a branch. Any other index falls through
                    ' every ElseIf and leaves the combo as it was.
                    If RadioGrpStep1.SelectedIndex = 0 Then
                        ' Each index loads its own security list. The four derivative-based
                        ' indices share DERSECURITYPDF and differ only in the filter; the others
                        ' pass Nothing as the filter and take the whole list.
                        QuickCMBLoad("BNDSECURITYPDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                    ElseIf RadioGrpStep1.SelectedIndex = 1 Then
                        QuickCMBLoad("CSHSECURITYPDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                    ElseIf RadioGrpStep1.SelectedIndex = 2 Then
                        ' Indices 2, 3, 6 and 7 split DERSECURITYPDF by qProductType: 2 takes FWD,
                        ' 6 takes IRS, 7 takes LNK, and 3 takes everything outside those three.
                        ' For example, a row whose qProductType is 'IRS' appears only under index
                        ' 6, never under index 3.
                        QuickCMBLoad("DERSECURITYPDF", v_ObjCmb, v_sKey, "qProductType = 'FWD'", Nothing, Nothing, Nothing, 0, 0)
                    ElseIf RadioGrpStep1.SelectedIndex = 3 Then
                        ' This NOT IN list must stay in step with the product types that have
                        ' their own index. A type given a new ElseIf of its own also has to be
                        ' added here, or it shows up under index 3 as well.
                        QuickCMBLoad("DERSECURITYPDF", v_ObjCmb, v_sKey, "qProductType NOT IN ('FWD','IRS','LNK')", Nothing, Nothing, Nothing, 0, 0)
                    ElseIf RadioGrpStep1.SelectedIndex = 4 Then
                        QuickCMBLoad("EQTSECURITYPDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                    ElseIf RadioGrpStep1.SelectedIndex = 5 Then
                        QuickCMBLoad("FRXSECURITYPDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                    ElseIf RadioGrpStep1.SelectedIndex = 6 Then
                        QuickCMBLoad("DERSECURITYPDF", v_ObjCmb, v_sKey, "qProductType = 'IRS'", Nothing, Nothing, Nothing, 0, 0)
                    ElseIf RadioGrpStep1.SelectedIndex = 7 Then
                        QuickCMBLoad("DERSECURITYPDF", v_ObjCmb, v_sKey, "qProductType = 'LNK'", Nothing, Nothing, Nothing, 0, 0)
                    ElseIf RadioGrpStep1.SelectedIndex = 18 Then
                        QuickCMBLoad("PROPERTYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                    ElseIf RadioGrpStep1.SelectedIndex = 8 Then
                        QuickCMBLoad("UTFSECURITYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                    End If

                ' Most branches pass only the list key, the combo and v_sKey, with Nothing for the
                ' filter and the next three arguments and 0, 0 for the last two. Where a branch
                ' differs, the difference is in the filter argument or the final integer.
                Case "CMBBNDISSUERCODE"
                    QuickCMBLoad("ISSUERSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBBNDACCTYPE"
                    QuickCMBLoad("ACCOUNTTYPESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBBNDKLSESECTOR"
                    QuickCMBLoad("KLSESECTOR", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBBNDINTSECTOR"
                    QuickCMBLoad("INTERNALSECTOR", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBBNDCURCODE"
                    ' CURRENCYSDF is the most reused list, reached by twenty-four control names
                    ' across the sections. Only the DCI and forward currency combos always filter
                    ' it, and the IRS and link rounding and settlement combos filter it
                    ' conditionally.
                    QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBBNDASSETCLASS"
                    QuickCMBLoad("ASSETCLASSSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                ' The compliance asset class combo loads the same ASSETCLASSSDF list as the plain
                ' asset class combo. The commission asset class combo loads AGENTCOMMASSETCLASS
                ' instead. The same three-way split repeats in every instrument section below.
                Case "CMBBNDCOMPLIANCEASSETCLASS"
                    QuickCMBLoad("ASSETCLASSSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBBNDCOMMASSETCLASS"
                    QuickCMBLoad("AGENTCOMMASSETCLASS", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBBNDCOUNTRYID"
                    QuickCMBLoad("COUNTRYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBBNDBONDTYPE"
                    QuickCMBLoad("BNDTYPE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBBNDCUSTODIAN"
                    QuickCMBLoad("BNDCUSTODIAN", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBBNDTRUSTEE"
                    QuickCMBLoad("BNDTRUSTEE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBBNDVALMETHOD"
                    QuickCMBLoad("VALMETHODSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBBNDIDSOURCE"
                    QuickCMBLoad("IDSOURCE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBBNDSTOCKCYCLE"
                    QuickCMBLoad("STOCKCYCLE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                    '-------------INDEX--------------------------
                Case "CMBBNDINDEXCODE"
                    ' The filter text goes in the fourth argument. Here it restricts INDEXTYPESDF
                    ' by Category, and the leading space is passed exactly as written.
                    QuickCMBLoad("INDEXTYPESDF", v_ObjCmb, v_sKey, " Category = 1", Nothing, Nothing, Nothing, 0, 0)

                Case "CMBBNDBENCHMARK"
                    QuickCMBLoad("BENCHMARKSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBBNDRATINGAGENCY"
                    QuickCMBLoad("BNDRATINGAGENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                ' Unlike the column comparisons used as filters elsewhere, the fourth argument
                ' here is the bare literal "RAM". QuickCMBLoad receives it for BNDRATINGPDF
                ' exactly as written.
                Case "CMBSTECLRATING"
                    QuickCMBLoad("BNDRATINGPDF", v_ObjCmb, v_sKey, "RAM", Nothing, Nothing, Nothing, 0, 0)

                Case "CMBCOLLATERALTYPE"
                    QuickCMBLoad("COLLATERALTYPE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                    '----------------------------CASH-----------------------------------------
                Case "CMBCSHTYPE", "CMBDUPNEWCSHTYPE"
                    ' A Case that lists two names feeds both controls from one call, as with the
                    ' cash type and its duplicate-form counterpart. The two lists therefore always
                    ' match.
                    QuickCMBLoad("CSHTYPESDF_CREATE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBCSHCURCODE", "CMBDUPNEWCSHCURR"
                    QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBCSHCP", "CMBDUPNEWCSHCP"
                    ' CSHCPPDF is loaded here with 1 as the last argument, the same as the DCI
                    ' counterparty. The IRS and link counterparty combos load CSHCPPDF with 0.
                    ' When copying a counterparty branch, keep the final argument of the section
                    ' it goes into.
                    QuickCMBLoad("CSHCPPDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 1)

                Case "CMBCSHACCTYPE"
                    QuickCMBLoad("ACCOUNTTYPESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBCSHASSETCLASS"
                    QuickCMBLoad("ASSETCLASSSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBCSHCOMPLIANCEASSETCLASS"
                    QuickCMBLoad("ASSETCLASSSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBCSHCOMMASSETCLASS"
                    QuickCMBLoad("AGENTCOMMASSETCLASS", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBCSHCOUNTRYID"
                    QuickCMBLoad("COUNTRYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBCSHVALMETHOD"
                    QuickCMBLoad("VALMETHODSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBCSHIDSOURCE"
                    QuickCMBLoad("IDSOURCE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBCSHSTOCKCYCLE"
                    QuickCMBLoad("STOCKCYCLE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBCSHUPFRONTRATE"
                    ' The upfront-rate combo draws on SETTCODESDF. The list key, not the control's
                    ' name, decides what the combo contains.
                    QuickCMBLoad("SETTCODESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                    '-------------------equity----------------------

                Case "CMBEQTISSUERCODE"
                    ' Equity combos reuse the shared issuer, sector, currency, country and
                    ' exchange lists. BOARD and EQTTYPEPDF are loaded by no other branch.
                    QuickCMBLoad("ISSUERSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBEQTKLSESECTOR"
                    QuickCMBLoad("KLSESECTOR", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBEQTINTSECTOR"
                    QuickCMBLoad("INTERNALSECTOR", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBEQTACCTYPE"
                    QuickCMBLoad("ACCOUNTTYPESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBEQTASSETCLASS"
                    QuickCMBLoad("ASSETCLASSSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBEQTCOMPLIANCEASSETCLASS"
                    QuickCMBLoad("ASSETCLASSSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBEQTCOMMASSETCLASS"
                    QuickCMBLoad("AGENTCOMMASSETCLASS", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBEQTCURCODE"
                    QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBEQTCOUNTRYID"
                    QuickCMBLoad("COUNTRYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBEQTBOARD"
                    QuickCMBLoad("BOARD", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBEQTSTOCKEXCHANGE"
                    QuickCMBLoad("EXCHANGESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBEQTSTOCKTYPE"
                    QuickCMBLoad("EQTTYPEPDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBEQTVALMETHOD"
                    QuickCMBLoad("VALMETHODSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBEQTIDSOURCE"
                    QuickCMBLoad("IDSOURCE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBEQTSTOCKCYCLE"
                    QuickCMBLoad("STOCKCYCLE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                    '--------------------DRIVATIVE-----------------------------

                Case "CMBDERCPCODE"
                    ' The derivative counterparty uses COUNTERPARTYSDF_FULL, as do the FRX and
                    ' forward counterparty combos. The DCI counterparty in this same section uses
                    ' CSHCPPDF.
                    QuickCMBLoad("COUNTERPARTYSDF_FULL", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                ' The derivative currency and the fixed and floating leg currencies all take the
                ' full currency list, with no pair filter.
                Case "CMBDERCURCODE", "CMBDERRSFIXCURR", "CMBDERRSFLOATCURR"
                    QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBDERTYPE"
                    ' NOT qDerType IN removes the eight listed codes and keeps every other
                    ' derivative type. Any new qDerType code therefore appears in this combo
                    ' unless it is added to the list.
                    QuickCMBLoad("DERTYPESDF", v_ObjCmb, v_sKey, "NOT qDerType IN ('DRS','DCI','DLN','DIL','IRS','CRS','FXS','FRA')", Nothing, Nothing, Nothing, 0, 0)

                Case "CMBDERASSETCLASS"
                    QuickCMBLoad("ASSETCLASSSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBDERCOMPLIANCEASSETCLASS"
                    QuickCMBLoad("ASSETCLASSSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBDERCOMMASSETCLASS"
                    QuickCMBLoad("AGENTCOMMASSETCLASS", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBDERACCTYPE"
                    QuickCMBLoad("ACCOUNTTYPESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBDERCOUNTRYID"
                    QuickCMBLoad("COUNTRYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBDEREXCHANGE"
                    QuickCMBLoad("EXCHANGESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBDERCFFIXCURR", "CMBDERCFFLOATCURR"
                    QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBDERISSUERCODE"
                    QuickCMBLoad("ISSUERSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBDERIDSOURCE"
                    QuickCMBLoad("IDSOURCE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBDERSTOCKCYCLE"
                    QuickCMBLoad("STOCKCYCLE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBDERDCICSHCP"
                    ' This counterparty combo loads CSHCPPDF with 1 as the last argument, matching
                    ' the cash branch rather than the IRS and link branches.
                    QuickCMBLoad("CSHCPPDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 1)

                Case "CMBDERDCICURRPAIR"
                    ' CURRENCYPAIRSDF gets 1 as the last argument for the DCI and forward pairs,
                    ' but 0 for the IRS and link pairs.
                    QuickCMBLoad("CURRENCYPAIRSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 1)

                Case "CMBDERDCIBASECURR", "CMBDERDCIALTCURR"
                    ' Both DCI currency combos are limited to the currencies held in sBaseCurr and
                    ' sQuoteCurr. For example, with "USD" and "EUR" the filter reads qCurrencyCode
                    ' IN ('USD','EUR'). The fields are read only during this call, so the combos
                    ' keep the previous pair's currencies until they are reloaded.
                    QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, "qCurrencyCode IN ('" & sBaseCurr & "','" & sQuoteCurr & "')", Nothing, Nothing, Nothing, 0, 0)

                Case "CMBDERVALMETHOD"
                    QuickCMBLoad("VALMETHODSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                    '-------------------FRX----------------------
                Case "CMBFRXCURR1", "CMBFRXCURR2"
                    ' Both FRX currency combos get the unfiltered currency list, unlike the DCI
                    ' and forward currency combos.
                    QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBFRXCSHCP"
                    ' Despite CSHCP in its name, this combo loads COUNTERPARTYSDF_FULL, not
                    ' CSHCPPDF.
                    QuickCMBLoad("COUNTERPARTYSDF_FULL", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBFRXACCTYPE"
                    QuickCMBLoad("ACCOUNTTYPESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBFRXVALMETHOD"
                    QuickCMBLoad("VALMETHODSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBFRXASSETCLASS"
                    QuickCMBLoad("ASSETCLASSSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBFRXCOMPLIANCEASSETCLASS"
                    QuickCMBLoad("ASSETCLASSSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBFRXCOMMASSETCLASS"
                    QuickCMBLoad("AGENTCOMMASSETCLASS", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBFRXCOUNTRYID"
                    QuickCMBLoad("COUNTRYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBFRXIDSOURCE"
                    QuickCMBLoad("IDSOURCE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBFRXSTOCKCYCLE"
                    QuickCMBLoad("STOCKCYCLE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                    '-----------------------------FUTURES --------------------------------

                Case "CMBFWDHEDGECURR", "CMBFWDSETTLECURR"
                    ' The forward hedge and settlement currencies use the same two-currency filter
                    ' as the DCI combos. sBaseCurr and sQuoteCurr must therefore already hold the
                    ' forward's pair when these combos are loaded.
                    QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, "qCurrencyCode IN ('" & sBaseCurr & "','" & sQuoteCurr & "')", Nothing, Nothing, Nothing, 0, 0)

                Case "CMBFWDCPCODE"
                    QuickCMBLoad("COUNTERPARTYSDF_FULL", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBFWDACCTYPE"
                    QuickCMBLoad("ACCOUNTTYPESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBFWDVALMETHOD"
                    QuickCMBLoad("VALMETHODSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBFWDASSETCLASS"
                    QuickCMBLoad("ASSETCLASSSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBFWDCOMPLIANCEASSETCLASS"
                    QuickCMBLoad("ASSETCLASSSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBFWDCOMMASSETCLASS"
                    QuickCMBLoad("AGENTCOMMASSETCLASS", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBFWDCOUNTRYID"
                    QuickCMBLoad("COUNTRYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBFWDIDSOURCE"
                    QuickCMBLoad("IDSOURCE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBFWDSTOCKCYCLE"
                    QuickCMBLoad("STOCKCYCLE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBFWDCURRPAIR"
                    QuickCMBLoad("CURRENCYPAIRSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 1)

                Case "CMBFWDEXCHANGE"
                    QuickCMBLoad("EXCHANGESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBFWDISSUERCODE"
                    QuickCMBLoad("ISSUERSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBFWDSTOCKCURR"
                    QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                    '-----------------------------IRS --------------------------------
                Case "CMBIRSCURRPAIR"
                    ' The IRS pair loads CURRENCYPAIRSDF with 0 as the last argument, which
                    ' differs from the forward pair branch.
                    QuickCMBLoad("CURRENCYPAIRSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBIRSROUNDCURR", "CMBIRSSETTLECURR"
                    ' The two-currency filter applies only when cmbIRSType.SelectedIndex is 2; any
                    ' other index passes an empty string in its place. IIf evaluates both
                    ' branches, so the concatenation with sBaseCurr and sQuoteCurr runs whatever
                    ' the type. Because the choice reads cmbIRSType at call time, these combos
                    ' follow a type change only after they are reloaded.
                    QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, IIf(cmbIRSType.SelectedIndex = 2, "qCurrencyCode IN ('" & sBaseCurr & "','" & sQuoteCurr & "')", ""), Nothing, Nothing, Nothing, 0, 0)

                Case "CMBIRSCPCODE"
                    ' The IRS counterparty loads CSHCPPDF with 0 as the last argument, unlike the
                    ' cash and DCI counterparty branches.
                    QuickCMBLoad("CSHCPPDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBIRSASSETCLASS"
                    QuickCMBLoad("ASSETCLASSSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBIRSCOMPLIANCEASSETCLASS"
                    QuickCMBLoad("ASSETCLASSSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBIRSCOMMASSETCLASS"
                    QuickCMBLoad("AGENTCOMMASSETCLASS", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBIRSACCTYPE"
                    QuickCMBLoad("ACCOUNTTYPESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBIRSVALMETHOD"
                    QuickCMBLoad("VALMETHODSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBIRSCOUNTRYID"
                    QuickCMBLoad("COUNTRYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBIRSSTOCKCURRENCY"
                    QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBIRSEXCHANGE"
                    QuickCMBLoad("EXCHANGESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBIRSISSUERCODE"
                    QuickCMBLoad("ISSUERSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBIRSIDSOURCE"
                    QuickCMBLoad("IDSOURCE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBIRSSTOCKCYCLE"
                    QuickCMBLoad("STOCKCYCLE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                    '---------------propoerty
                Case "CMBPROTYPE"
                    ' The property section covers only type, country and currency. PROPERTYTYPESDF
                    ' is loaded by this branch alone.
                    QuickCMBLoad("PROPERTYTYPESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBPROCOUNTRY"
                    QuickCMBLoad("COUNTRYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBPROCURRENCY"
                    QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                    '-----------------------------links -------------------------------------
                Case "CMBLNCURRPAIR"
                    QuickCMBLoad("CURRENCYPAIRSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBLNROUNDCURR", "CMBLNSETTLECURR"
                    ' This follows the same pattern as the IRS rounding and settlement currencies,
                    ' but it checks cmbLNType.SelectedIndex = 1 rather than 2. The two sections do
                    ' not share a type index, so a change to one condition does not carry over to
                    ' the other.
                    QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, IIf(cmbLNType.SelectedIndex = 1, "qCurrencyCode IN ('" & sBaseCurr & "','" & sQuoteCurr & "')", ""), Nothing, Nothing, Nothing, 0, 0)

                Case "CMBLNCPCODE"
                    ' The link counterparty, like the IRS one, loads CSHCPPDF with 0 as the last
                    ' argument.
                    QuickCMBLoad("CSHCPPDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBLNASSETCLASS"
                    QuickCMBLoad("ASSETCLASSSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBLNCOMPLIANCEASSETCLASS"
                    QuickCMBLoad("ASSETCLASSSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBLNCOMMASSETCLASS"
                    QuickCMBLoad("AGENTCOMMASSETCLASS", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBLNACCTYPE"
                    QuickCMBLoad("ACCOUNTTYPESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBLNVALMETHOD"
                    QuickCMBLoad("VALMETHODSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBLNCOUNTRYID"
                    QuickCMBLoad("COUNTRYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBLNSTOCKCURRENCY"
                    QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBLNEXCHANGE"
                    QuickCMBLoad("EXCHANGESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBLNISSUERCODE"
                    QuickCMBLoad("ISSUERSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBLNIDSOURCE"
                    QuickCMBLoad("IDSOURCE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBLNSTOCKCYCLE"
                    QuickCMBLoad("STOCKCYCLE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                    '-----------------------UTF-----------------------------
                Case "CMBUTFISSUERCODE"
                    QuickCMBLoad("ISSUERSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBUTFKLSESECTOR"
                    QuickCMBLoad("KLSESECTOR", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBUTFINTSECTOR"
                    QuickCMBLoad("INTERNALSECTOR", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBUTFASSETACCTYPE"
                    ' The UTF account-type combo is named CMBUTFASSETACCTYPE and its compliance
                    ' combo CMBUTFCOMPASSETCLASS. These spellings differ from the other sections,
                    ' so a name built by the usual pattern would match no Case.
                    QuickCMBLoad("ACCOUNTTYPESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBUTFASSETCLASS"
                    QuickCMBLoad("ASSETCLASSSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBUTFCOMPASSETCLASS"
                    QuickCMBLoad("ASSETCLASSSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBUTFCOMMASSETCLASS"
                    QuickCMBLoad("AGENTCOMMASSETCLASS", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBUTFSTOCKCURR"
                    QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBUTFCOUNTRYID"
                    QuickCMBLoad("COUNTRYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBUTFVALMETHOD"
                    QuickCMBLoad("VALMETHODSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBUTFIDSOURCE"
                    QuickCMBLoad("IDSOURCE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBUTFSTOCKCYCLE"
                    QuickCMBLoad("STOCKCYCLE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBUTFCPCODE"
                    ' The UTF counterparty comes from BROKERSDF filtered on qCPType, not from
                    ' either counterparty list used by the other sections.
                    QuickCMBLoad("BROKERSDF", v_ObjCmb, v_sKey, " qCPType=6 ", Nothing, Nothing, Nothing, 0, 0)

                Case "CMBUTFCOMMISSION"
                    QuickCMBLoad("UTFCOMMISSIONSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBUTFCLASS"
                    QuickCMBLoad("UTFCLASSSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBUTFTYPE"
                    QuickCMBLoad("UTFTYPESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBUTFSTRUCTURE"
                    QuickCMBLoad("UTFSTRUCTURESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBUTFCOMPANYID"
                    ' COMPANYSDF and BANKACC are loaded only by the UTF section.
                    QuickCMBLoad("COMPANYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBUTFBANKACCCODE"
                    QuickCMBLoad("BANKACC", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBUTFBENCHMARK"
                    ' The UTF benchmark loads INDEXSDF, whereas the bond benchmark loads
                    ' BENCHMARKSDF. The two combos look alike but draw on different lists.
                    QuickCMBLoad("INDEXSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBUTFMAXSETTLAGR"
                    ' The AttributeCode filter restricts UTFATTRIBUTESDF to the rows whose code is
                    ' MaxSettLagType.
                    QuickCMBLoad("UTFATTRIBUTESDF", v_ObjCmb, v_sKey, "AttributeCode = 'MaxSettLagType'", Nothing, Nothing, Nothing, 0, 0)

                Case "CMBUTFPROCESSGRPID"
                    QuickCMBLoad("UTFPROCESSGRPSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBUTFSWITCHGRP"
                    QuickCMBLoad("UTFSWITCHGRPSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select


        Catch ex As Exception

            ' HandleException applies the policy named PresentationPolicy and returns True when
            ' the caller should rethrow. When it returns False, the error is absorbed: LoadCMB
            ' returns normally, and the combo is left in whatever state QuickCMBLoad left it.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                ' A bare Throw rethrows the original exception with its stack trace intact, which
                ' Throw ex would reset.
                Throw
            End If


        End Try

    End Sub

End Class
