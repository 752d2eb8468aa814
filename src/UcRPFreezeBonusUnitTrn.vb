' A user control that lets the user pick a stock code in a lookup box, shows that stock's bonus
' freeze-unit transactions in a grid, and opens a freeze or unfreeze dialog for the focused row.
' The lookup list is filled only on demand: pressing the drop-down button or typing text calls
' LoadCMB and then reopens the popup. Any change of the lookup value reloads the grid through
' LoadMstData. The grid is reloaded again after the dialog closes, so it shows the quantities the
' dialog saved. Each handler passes its exceptions to the "PresentationPolicy" handler and
' rethrows only when that handler returns True.
Imports DevExpress.XtraBars.ViewInfo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarPortFolio
Public Class UcRPFreezeBonusUnitTrn
    ''' <summary>
    ''' Row handle captured when a grid button is clicked; RepoBtnAction_ButtonClick reads every
    ''' cell of the chosen row through it.
    ''' </summary>
    Private iRow As Integer

    Public Sub New()
        InitializeComponent()
        ApplyUIText()

        ' The handlers are attached only after InitializeComponent, because the lookup control
        ' must already exist.
        Me.CmbFreezeStock.Enabled = True

        ' NOTE :  Trigger Button Press(or Press F4) to append the CMB
        AddHandler Me.CmbFreezeStock.ButtonPressed, AddressOf CmbControl_ButtonPressed
        ' NOTE : Handle need of Append the CMB
        AddHandler Me.CmbFreezeStock.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

    End Sub
    ''' <summary>
    ''' Fills captions and tooltips from MYLanguage. Button 0 is labelled Freeze and button 1
    ''' Unfreeze, which matches the index test in RepoBtnAction_ButtonClick.
    ''' </summary>
    Private Sub ApplyUIText()

        Dim objLang = MYLanguage

        ' ============================================================
        ' INIT : Component Label, Button of this Form
        ' ============================================================
        LblStockCode.Text = objLang.Lbl_StockCode

        Col_StockCode.Caption = objLang.Col_StockCode
        Col_FundCode.Caption = objLang.Col_FundCode
        Col_MasterID.Caption = objLang.Col_MasterID
        Col_FreezeDT.Caption = objLang.Col_FreezeDate
        Col_Holding.Caption = objLang.Col_CurrentHolding
        Col_Freeze.Caption = objLang.Col_CurrentFreezeUnit
        Col_Selection.Caption = objLang.Col_Selection
        GrpHeader.Text = objLang.Str_PlsSelectSpecStock
        RepoBtnAction.Buttons(0).Caption = objLang.Btn_Freeze
        RepoBtnAction.Buttons(1).Caption = objLang.Btn_Unfreeze

        CmbFreezeStock.SuperTip = GetSuperTips(objLang.Stt_StockCode, objLang.Stc_StockCode)
        RepoBtnAction.Buttons(0).SuperTip = GetSuperTips(objLang.Stt_FreezeUnit, objLang.Stc_ClickToFreeze)
        RepoBtnAction.Buttons(1).SuperTip = GetSuperTips(objLang.Stt_Unfreeze, objLang.Stc_ClickToUnfreeze)

        ' NOTE : ================ Close Access =========================
        objLang = Nothing
        ' ==========================================================

    End Sub
    ''' <summary>
    ''' Description : Load the Spesifik CMB From DB Supoort Select Value 
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = vbNullString)
        Try

            ' The branch is picked by the control's upper-cased name, so both event handlers can
            ' pass their sender; a name with no matching case loads nothing.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBFREEZESTOCK"
                    ' v_sKey is the typed text when called from ProcessNewValue, and empty when
                    ' called from the drop-down button.
                    QuickCMBLoad("EQTSECURITYPDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select

        Catch ex As Exception
            ' A True result from the policy means the exception should propagate to the caller.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Description : Handle the Event ButtonPress Comb Box
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) ' Button Press Event Handler
        Try

            ' NOTE : ================ Drop Down Button  ====================
            If e.Button.Kind = ButtonPredefines.DropDown Then
                ' NOTE : Load data Combo Box
                Call LoadCMB(sender)
                ' NOTE : set focus to textedit for call the processnewvalue()
                Call sender.ShowPopup()
                ' NOTE : =====================Delete Button ====================

            ElseIf e.Button.Kind = ButtonPredefines.Delete Then
                ' NOTE : Delete selected data and set back to initial data
                sender.EditValue = ""
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Description : Handle the Event ProcessNewValue Comb Box
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As ProcessNewValueEventArgs) ' Process New Value Event Handler
        Try

            ' Empty text triggers no reload, so the list that is already loaded stays in the
            ' popup.
            If sender.Text <> vbNullString Then
                ' NOTE : Load data Combo Box
                Call LoadCMB(sender, sender.text)
                ' NOTE : set focus to textedit for call the filterpopup()
                Call sender.ShowPopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub RepoBtnAction_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles RepoBtnAction.ButtonClick

        Try
            ' Quantity, date and mode collected here are handed together to the dialog's Init.
            Dim ldFreezeCurrUnitQty As Double
            Dim ldFreezeDT As Date
            Dim lbIsFreeze As Boolean

            Using lObjfrmFreezeUV As New FormFreezeUnit

            iRow = GridViewUnit.FocusedRowHandle

            ' NOTE : get the existing freeze unit
            If GridViewUnit.GetRowCellValue(iRow, "Freeze").ToString = "" Then
                ' A blank Freeze cell is taken as zero frozen units.
                ldFreezeCurrUnitQty = 0
            Else
                ldFreezeCurrUnitQty = GridViewUnit.GetRowCellValue(iRow, "Freeze")
            End If

            ' Button index 1 is Unfreeze. It needs existing frozen units: with Freeze at 0 or
            ' blank, a warning is shown and the Using block exits without opening the dialog.
            If e.Button.Index = 1 Then ' NOTE : new Freeze Balance Unit
                lbIsFreeze = False
                If ldFreezeCurrUnitQty = 0 Then

                    MessageBox.Show(MYLanguage.Str_NoFreezedUnit, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub

                End If

                ' Unfreezing reuses the freeze date stored on the row, while freezing takes the
                ' current business date from the service.
                ldFreezeDT = GridViewUnit.GetRowCellValue(iRow, "FreezeDate")
            Else
                lbIsFreeze = True
                ldFreezeDT = FendarenServices.UtilityService.GetBoBizDate(0, 0)
            End If

            ' The row's fund, stock, face value and master ID are passed along with the mode, the
            ' current frozen quantity and the date.
            lObjfrmFreezeUV.Init(lbIsFreeze,
                                     GridViewUnit.GetRowCellValue(iRow, "qFundCode").ToString,
                                     GridViewUnit.GetRowCellValue(iRow, "qStockCode").ToString,
                                     GridViewUnit.GetRowCellValue(iRow, "UnitFaceValue"),
                                     GridViewUnit.GetRowCellValue(iRow, "qMasterID").ToString,
                                     ldFreezeCurrUnitQty,
                                     ldFreezeDT)

            lObjfrmFreezeUV.ShowDialog()

            ' The grid is reloaded whenever the dialog closes, whatever its result, and before the
            ' form is disposed.
            LoadMstData()
            End Using

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbFreezeStock_EditValueChanged(sender As Object, e As EventArgs) Handles CmbFreezeStock.EditValueChanged
        Try

            ' This also fires when the delete button sets EditValue to "", which reloads the grid
            ' for the cleared text.
            Call LoadMstData()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Public, so code outside this control can also refresh the grid. It queries by the lookup's
    ''' display text and rebinds the grid to the returned table.
    ''' </summary>
    Public Sub LoadMstData()
        Try

            Dim ldt As DsProEqtBo.pvaaEqtBonusFreezeUnitTrnViewDataTable

            ' NOTE : prepare Data
            ldt = FendarenServices.RadarPortFolioService.GetBonusFreezeTrnBYStockCode(CmbFreezeStock.Text.ToString)

            ' NOTE : bind the data
            Me.GridFreeze.DataSource = ldt

            ' NOTE : auto fit data
            Me.GridViewUnit.BestFitColumns()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
