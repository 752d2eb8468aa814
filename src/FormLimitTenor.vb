' Implements a dialog for viewing and saving one tenor limit for a fund and product type, using a
' service-backed compliance table. The caller must call Set_Fund and, when editing,
' Set_ProductType before the form loads, because the Load handler reads both fields to choose
' between edit and new mode. The product-type combo fills its list from a lookup service on
' demand. Save reads the stored row for the fund and the chosen product type again, then either
' updates that row or adds a new one.
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.RS_SDFCompliance
Imports DevExpress.XtraEditors.Controls

Public Class FormLimitTenor
  ''' <summary>
  ''' An empty value means no product type was passed in. Load then treats the form as a new entry.
  ''' </summary>
  Dim M_ProductType As String = ""
  Dim M_Fund As String = ""
  Public Sub Set_Fund(ByVal v_sFund As String)
    M_Fund = v_sFund
  End Sub
  Public Sub Set_ProductType(ByVal v_sProductType As String)
    M_ProductType = v_sProductType
  End Sub
  ''' <summary>
  ''' The two handlers are attached here so the combo loads its list only when the user opens it or
  ''' types into it.
  ''' </summary>
  Public Sub New()


    ' This call is required by the designer.
    InitializeComponent()
    ApplyUIText()
    ' Add any initialization after the InitializeComponent() call.
    AddHandler CmbProductType.ButtonPressed, AddressOf ComboControl_ButtonPressed
    AddHandler CmbProductType.ProcessNewValue, AddressOf ComboControl_ProcessNewValue

  End Sub
  Private Sub ApplyUIText()
    Me.Text = MYLanguage.Str_TenorLimit
    GrpLimitTransaction.Text = MYLanguage.Str_TenorLimit
    BtnSave.Text = MYLanguage.Btn_Save
    lblProductType.Text = MYLanguage.Lbl_ProductType
    lblTenor.Text = MYLanguage.Lbl_TenorDays
    lblActive.Text = MYLanguage.Lbl_Active

    BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
    CmbProductType.SuperTip = GetSuperTips(MYLanguage.Stt_ProductType, MYLanguage.Stc_ProductType)
    TxtTenorLimit.SuperTip = GetSuperTips(MYLanguage.Stt_TenorLimit, MYLanguage.Stc_TenorLimit)
    ChkActive.SuperTip = GetSuperTips(MYLanguage.Stt_Active, MYLanguage.Stc_Active)
  End Sub
#Region "LOOKUP"

  ''' <summary>
  ''' Only the combo's drop-down button reloads the list. Other buttons on the editor are ignored.
  ''' The sender is late-bound, so the control must expose Name and ShowPopup.
  ''' </summary>
  Private Sub ComboControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
    Try
      If e.Button.Kind = ButtonPredefines.Combo Then
        LoadCMB(sender)
        sender.ShowPopup()
      End If
    Catch ex As Exception
      ' The exception is rethrown only when the policy call returns True. Otherwise it is absorbed
      ' and the handler simply ends.
      If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
    End Try
  End Sub

  Private Sub ComboControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
    Try
      ' In VB, comparing a string with Nothing treats Nothing as an empty string, so empty text
      ' skips the reload. Typed text becomes the lookup key.
      If sender.Text <> Nothing Then
        LoadCMB(sender, CStr(sender.text))
        sender.ShowPopup()
      End If
    Catch ex As Exception
      If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
    End Try
  End Sub

  ''' <summary>
  ''' The control is chosen by its upper-cased Name, so a control with any other name gets no list.
  ''' The pipe-separated query columns, headers and widths pair up by position: the first column is
  ''' shown as Product Type at width 100.
  ''' </summary>
  Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
    Try

      Select Case UCase(v_ObjCmb.Name)
        Case "CMBPRODUCTTYPE"
          Dim qCmb As String = "qProductType|ProductTypeDesc"

          Dim hCmb As String = "Product Type|Description"

          Dim wCmb As String = "100|250"

          Dim ds As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable = UtilityService.GetLookUpData(qCmb, "aaAAAProductTypeSdf", v_sKey, "", Nothing, Nothing)
          SetCMB(v_ObjCmb, ds, qCmb, hCmb, wCmb, 0, 0)
      End Select
    Catch ex As Exception
      If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
    End Try
  End Sub


#End Region
  Private Sub FormLimitTenor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    Try

      ' Both values must be set for edit mode. Otherwise the title shows only the fund, and the
      ' controls keep their designer defaults.
      If M_ProductType <> "" And M_Fund <> "" Then


        LblTitle.Text = MYLanguage.Str_TenorLimitForFund & M_Fund & " - " & M_ProductType


        Dim dt As New dsSDFCompliance._Limit_TenorLimitSdfDataTable

        dt = SDFComplianceService.Get_Limit_TenorLimitByFund_ProductType(M_Fund, M_ProductType)
        If dt.Rows.Count > 0 Then

          CmbProductType.SetMyValue(dt(0).qProductType)
          ' Disabling the combo keeps the product type fixed while an existing limit is edited.
          CmbProductType.Enabled = False
          TxtTenorLimit.Text = dt(0).Tenor

          ' Any stored value other than True shows as unchecked.
          If dt(0).ActiveFlag = True Then
            ChkActive.CheckState = CheckState.Checked
          Else
            ChkActive.CheckState = CheckState.Unchecked

          End If
        End If
      Else
        LblTitle.Text = MYLanguage.Str_TenorLimitForFund & M_Fund
      End If
    Catch ex As Exception

      If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

    End Try
  End Sub

  Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
    Try
      If dvpTenor.Validate Then
        Dim dt As New dsSDFCompliance._Limit_TenorLimitSdfDataTable


        ' The key is the combo's text, not the product type passed in. Whether a row comes back
        ' decides between updating and adding.
        dt = SDFComplianceService.Get_Limit_TenorLimitByFund_ProductType(M_Fund, CmbProductType.Text)

        If dt.Rows.Count > 0 Then
          dt(0).Tenor = TxtTenorLimit.Text
          ' The indeterminate state matches neither branch, so ActiveFlag keeps its stored value.
          If ChkActive.CheckState = CheckState.Checked Then
            dt(0).ActiveFlag = True
          ElseIf ChkActive.CheckState = CheckState.Unchecked Then
            dt(0).ActiveFlag = False
          End If

          dt(0).KeyInDate = UtilityService.g_dtSysNow
          dt(0).KeyInBy = SecurityManager.CurrentUser.U_ID

          ' When the product type is unchanged from the one passed in, the row is updated at once.
          ' Otherwise the save goes ahead only if ValidationBeforeSave finds no stored row for the
          ' fund and combo text. If one exists, a record-exists message is shown and the form
          ' stays open.
          If M_ProductType = CmbProductType.Text Then


            SDFComplianceService.Update_Limit_TenorLimit(dt)
            MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
          Else
            If ValidationBeforeSave() = True Then
              SDFComplianceService.Update_Limit_TenorLimit(dt)
              MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
              Me.Close()
            Else
              MessageBox.Show(MYLanguage.Str_RecordExist, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

          End If
        Else

          Dim drLimitTenor As dsSDFCompliance._Limit_TenorLimitSdfRow = dt.New_Limit_TenorLimitSdfRow

          drLimitTenor.qFundCode = M_Fund
          drLimitTenor.qProductType = CmbProductType.Text
          ' The text is parsed as Double, then rounded to an Integer with banker's rounding. For
          ' example, "30.6" becomes 31 and "30.5" becomes 30.
          drLimitTenor.Tenor = CInt(CDbl(TxtTenorLimit.Text))
          If ChkActive.CheckState = CheckState.Checked Then
            drLimitTenor.ActiveFlag = True
          ElseIf ChkActive.CheckState = CheckState.Unchecked Then
            drLimitTenor.ActiveFlag = False
          End If
          drLimitTenor.KeyInDate = UtilityService.g_dtSysNow
          drLimitTenor.KeyInBy = SecurityManager.CurrentUser.U_ID

          ' The new row is added to the table before validation, so Update_Limit_TenorLimit
          ' receives it as an inserted row.
          dt.Rows.Add(drLimitTenor)
          If ValidationBeforeSave() = True Then
            SDFComplianceService.Update_Limit_TenorLimit(dt)
            MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
          Else
            MessageBox.Show(MYLanguage.Str_RecordExist, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
          End If
        End If


      End If

    Catch ex As Exception

      If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

    End Try
  End Sub
  ''' <summary>
  ''' Returns True only when the service returns no row for the fund and the combo text. If an
  ''' exception is absorbed by the policy, the function falls through and returns False.
  ''' </summary>
  Private Function ValidationBeforeSave() As Boolean
    Try

      Dim dt As New dsSDFCompliance._Limit_TenorLimitSdfDataTable
      dt = SDFComplianceService.Get_Limit_TenorLimitByFund_ProductType(M_Fund, CmbProductType.Text)
      If dt.Rows.Count > 0 Then

        Return False
      Else
        Return True
      End If

    Catch ex As Exception

      If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

    End Try

  End Function
End Class
