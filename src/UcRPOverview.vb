' Shows position data in a pivot grid for a chosen fund group and holding date. On Load it sets
' the date from the utility service, restricts the product-type field to the value given to
' Set_ProductType and checks the first data-field item. A change of fund group or date fetches the
' table again and rebinds the grid. The fund group lookup fills its list only when its ellipsis is
' pressed or new text is typed. The checked data-field items choose which value fields are
' visible, and the grid can be exported to an .xls file.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports FendarenServiceRef

Public Class UcRPOverview
    ''' <summary>
    ''' Read only in the Load handler, so Set_ProductType must be called before the control loads to
    ''' have any effect on the filter.
    ''' </summary>
    Private m_sProductType As String

    Public Sub Set_ProductType(v_sProductType As String)
        m_sProductType = v_sProductType
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()

        ' The shared lookup handlers are attached here by hand, so the fund group list is loaded
        ' on demand rather than at construction.
        AddHandler CType(CmbFundGrp, ButtonEdit).ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CType(CmbFundGrp, LookUpEditBase).ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CType(CmbFundGrp, TextEdit).Spin, AddressOf CmbControl_Spin


    End Sub

    Private Sub ApplyUIText()
        LblFundGrp.Text = MYLanguage.Lbl_FundGroupCode
        LblDate.Text = MYLanguage.Lbl_HoldingDate
        LblDataField.Text = "Data Field:"

        BtnExcel.Text = MYLanguage.Btn_ExportToExcel

        CmbFundGrp.SuperTip = GetSuperTips(MYLanguage.Stt_FundGroupCode, MYLanguage.Stc_FundGroupCode)
        BtnExcel.SuperTip = GetSuperTips(MYLanguage.Stt_Export, MYLanguage.Stc_ExportToExcel)


    End Sub

    Private Sub LoadCMB(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            ' Matches on the control name in upper case, so only CmbFundGrp is loaded and other
            ' lookups are ignored; v_sKey carries typed text through to QuickCMBLoad.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBFUNDGRP" : Call QuickCMBLoad("FUNDGRPSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

            End Select

        Catch ex As Exception
            ' When the policy returns True the exception is rethrown to the caller; otherwise it
            ' is swallowed.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)
        Try

            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                Call LoadCMB(CType(sender, DevExpress.XtraEditors.LookUpEdit))
                ' sender is Object, so ShowPopup is late-bound and relies on sender being a
                ' LookUpEdit.
                sender.ShowPopup()
            Else
                Select Case e.Button.Kind
                    Case ButtonPredefines.Delete ' Clear the text
                        ' Clearing raises EditValueChanged, whose handler reloads the grid only
                        ' when the text is non-empty.
                        sender.EditValue = ""
                    Case ButtonPredefines.Undo
                End Select
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                Call LoadCMB(CType(sender, DevExpress.XtraEditors.LookUpEdit), sender.text)
                sender.ShowPopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbControl_Spin(ByVal sender As Object, ByVal e As SpinEventArgs)
        ' Marking the spin as handled stops arrow keys or the mouse wheel from stepping through
        ' the list.
        e.Handled = True ' to stop spin event
    End Sub

    Private Sub BtnExcel_Click(sender As Object, e As EventArgs) Handles BtnExcel.Click
        Try
            Dim dialogF As New SaveFileDialog()
            dialogF.Filter = "Excel file|*.xls"
            dialogF.ShowDialog()
            ' A cancelled dialog leaves FileName empty, so nothing is written.
            If dialogF.FileName <> "" Then
                Me.PvGridData.ExportToXls(dialogF.FileName)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbFundGrp_EditValueChanged(sender As Object, e As EventArgs) Handles CmbFundGrp.EditValueChanged
        Try
            If CmbFundGrp.Text.Length > 0 Then
                Call LoadGridData()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub UcRPOverview_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Setting the date can raise DtDate_EditValueChanged, which loads the grid for
            ' whatever fund group text is present.
            DtDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, -1)
            Call FilterFieldValues(PivotGridFieldProductType, New String() {m_sProductType})
            CmbDataField.Properties.Items(0).CheckState = CheckState.Checked
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try
    End Sub

    Private Sub DtDate_EditValueChanged(sender As Object, e As EventArgs) Handles DtDate.EditValueChanged
        Try
            ' Skips the reload when the date editor has been cleared.
            If Not DtDate.EditValue = Nothing Then
                Call LoadGridData()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub LoadGridData()
        Try
            ' The empty table made here is replaced at once by the service result.
            Dim ds As New FendarenServiceRef.RS_UtilityService.DsProGenFo.BoAAAPositionMstHst_OverviewDataTable
            ' Queries by the lookup's display text, not its EditValue, and passes only the date
            ' part.
            ds = FendarenServices.UtilityService.GetBoAAAPositionMstHstByFundGrpDate(CmbFundGrp.Text, DtDate.DateTime.Date)
            ' Clearing the source first makes the grid drop its old binding before the new table
            ' is attached.
            PvGridData.DataSource = Nothing
            PvGridData.DataSource = ds
            PvGridData.BestFit()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the field's filter with exactly the given values as an Included filter and returns
    ''' the same array. For example {"X"} keeps only rows whose product type is X. The Finally block
    ''' keeps EndUpdate paired with BeginUpdate even if adding a value fails.
    ''' </summary>
    Private Function FilterFieldValues(ByVal field As DevExpress.XtraPivotGrid.PivotGridField, ByVal filterValues() As Object) As Object()
        PvGridData.BeginUpdate()
        Try
            field.FilterValues.Clear()
            For Each value As Object In filterValues
                field.FilterValues.Add(value)
            Next
        Finally
            field.FilterValues.FilterType = DevExpress.XtraPivotGrid.PivotFilterType.Included
            PvGridData.EndUpdate()
        End Try
        Return filterValues
    End Function

    Private Sub CmbDataField_EditValueChanged(sender As Object, e As EventArgs) Handles CmbDataField.EditValueChanged
        Try
            ' Every value field is hidden first, then each comma-separated checked caption is
            ' trimmed and compared exactly. For example "Holding, % Of NAV" shows only the unit
            ' face value and NAV percentage fields, and unknown captions are ignored.
            PivotGridFieldUnitFaceValue.Visible = False
            PivotGridFieldMarketValue.Visible = False
            PivotGridFieldMVPerc.Visible = False
            PivotGridFieldUnGnL.Visible = False
            PivotGridFieldUnGnLPerc.Visible = False
            PivotGridFieldAvgCost.Visible = False
            For Each f As String In CmbDataField.Text.Split(","c)
                If f.Trim = "Holding" Then PivotGridFieldUnitFaceValue.Visible = True
                If f.Trim = "Market Value (FC)" Then PivotGridFieldMarketValue.Visible = True
                If f.Trim = "% Of NAV" Then PivotGridFieldMVPerc.Visible = True
                If f.Trim = "Unrealised Gain (Loss) (FC)" Then PivotGridFieldUnGnL.Visible = True
                If f.Trim = "Unrealised Gain (Loss) %" Then PivotGridFieldUnGnLPerc.Visible = True
                If f.Trim = "Average Cost (FC)" Then PivotGridFieldAvgCost.Visible = True
            Next

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
