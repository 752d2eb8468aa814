' Edits the parameter settings of a user-defined report: for the report chosen in cmbRptName, a
' grid lists each parameter with its caption, default value, editor control type and lookup tag.
' Selecting a report runs LoadGrid, which fills the rows from the lists stored with the report
' template, or from the report's own visible parameters when none are stored or a reload is asked
' for. Save flattens the rows back into four parallel pipe-joined strings and sends them through
' the asynchronous service call, whose completion lands in AsyncCompleted. Init must run to fill
' the control-type and lookup choices and reset the selection, and it loads the grid itself when
' pReportName is set.
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports FendarenServiceRef
Public Class UCRRUSParamSetting
    ''' <summary>
    ''' Backing field for pReportName, which Init uses to preselect a report.
    ''' </summary>
    Dim _pReportName As String

    Public Property pReportName() As String
        Get
            Return _pReportName
        End Get
        Set(value As String)
            _pReportName = value
        End Set
    End Property

    ''' <summary>
    ''' "READ" uses the stored lists when UDParamList is not empty; any other value, such as
    ''' "RELOAD", rebuilds the rows from the report definition, and the stored values are only
    ''' replaced once Save runs.
    ''' </summary>
    Private Sub LoadGrid(Optional ov_ReadType As String = "READ")
        Dim objDT As New DataTable

        ' Reuses the bound table so the grid keeps its columns; only the first load builds the
        ' five columns.
        If Not IsNothing(grdMain.DataSource) Then
            objDT = grdMain.DataSource
        Else
            objDT = QuickDTColumn(objDT, "Param|Caption|DefVal|Control|LookUpTag")
        End If

        ' Makes every column writable before the rows are cleared and added again.
        For j As Int32 = 0 To objDT.Columns.Count - 1
            objDT.Columns(j).ReadOnly = False
        Next

        objDT.Clear()

        Dim objDT_ As New RS_RadarReport.dsSDFGeneral.aaAAARptWizardTemplateSaveDataTable
        objDT_ = FendarenServices.RadarReportService.GetReportTemplateByName(cmbRptName.EditValue)

        ' Only the first template row returned for the report name is read.
        If objDT_.Item(0).UDParamList <> "" And ov_ReadType = "READ" Then
            ' The four lists are parallel: entry i of each belongs to parameter i, so the other
            ' three arrays need at least as many entries as aPLY.
            Dim aPLY() As String = Split(objDT_.Item(0).UDParamList, "|")
            Dim aPLYCtrl() As String = Split(objDT_.Item(0).UDParamControl, "|")
            Dim aPLYDef() As String = Split(objDT_.Item(0).UDParamDefVal, "|")
            Dim aPLYTAg() As String = Split(objDT_.Item(0).UDParamTag, "|")
            Dim _Param As String
            Dim _Caption As String
            Dim Ary() As String
            Dim iTag As Integer
            For iTag = 0 To aPLY.Length - 1
                _Caption = ""
                ' Each entry is "Param,Caption" with the caption optional; for example "From,Start
                ' date|To" gives rows From/Start date and To with an empty caption.
                Ary = Split(aPLY(iTag), ",")
                _Param = Ary(0)
                If Ary.Length > 1 Then
                    _Caption = Ary(1)
                End If
                ' Values follow the column order Param, Caption, DefVal, Control, LookUpTag.
                objDT.Rows.Add(_Param, _Caption, aPLYDef(iTag), aPLYCtrl(iTag), aPLYTAg(iTag))
            Next
        Else
            ' Fallback path: the report is loaded and only visible parameters are added, with
            ' their description as caption and the other three columns left empty.
            Dim objR As New XtraReport1
            objR.LoadReport(cmbRptName.EditValue, False)
            For Each a As DevExpress.XtraReports.Parameters.Parameter In objR.Parameters
                If a.Visible = True Then
                    objDT.Rows.Add(a.Name, a.Description)
                End If
            Next
        End If

        grdMain.DataSource = objDT
        grdVMain.BestFitColumns()
    End Sub

    ''' <summary>
    ''' Every row adds "|" plus its value to each of four strings, and the leading "|" is then cut,
    ''' so rows (From, Start date) and (To, empty) give "From,Start date|To,".
    ''' </summary>
    Private Sub Save()
        Dim _PLY, _PLY2, _PLY3, _PLY4 As String
        Dim objDT As New DataTable
        _PLY = ""
        _PLY2 = ""
        _PLY3 = ""
        _PLY4 = ""
        ' Relies on LoadGrid having bound a DataTable to the grid.
        objDT = grdMain.DataSource
        Dim iRowCnt As Integer
        For iRowCnt = 0 To objDT.Rows.Count - 1
            _PLY = _PLY & "|" & objDT(iRowCnt).Item("Param").ToString & "," & objDT(iRowCnt).Item("Caption").ToString()
            _PLY2 = _PLY2 & "|" & objDT(iRowCnt).Item("Control").ToString()
            _PLY3 = _PLY3 & "|" & objDT(iRowCnt).Item("DefVal").ToString()
            _PLY4 = _PLY4 & "|" & objDT(iRowCnt).Item("LookUpTag").ToString()
        Next

        ' With no rows the strings stay empty and nothing is cut.
        If Len(_PLY) > 0 Then _PLY = _PLY.Substring(1)
        If Len(_PLY2) > 0 Then _PLY2 = _PLY2.Substring(1)
        If Len(_PLY3) > 0 Then _PLY3 = _PLY3.Substring(1)
        If Len(_PLY4) > 0 Then _PLY4 = _PLY4.Substring(1)

        ' Argument order is report name, parameter list, lookup tags, controls, defaults; the
        ' result arrives later in AsyncCompleted.
        FendarenServices.RadarReportService.UserReportParamTagAsync(cmbRptName.EditValue, _PLY, _PLY4, _PLY2, _PLY3)

    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            If DX.Validate Then
                ' Only Yes saves; No and Cancel both leave the grid as it is.
                If MessageBox.Show(MYLanguage.Str_ConfirmToSave, MYLanguage.Str_ActionConfirmation, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Information) = DialogResult.Yes Then
                    Save()
                End If

            End If
        Catch ex As Exception
            ' A True result from the policy means the exception is rethrown; every handler here
            ' follows this pattern.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Try
            ' Clearing re-runs Init, which empties the grid and reloads pReportName's settings if
            ' one is set.
            Init()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbRptName_EditValueChanged(sender As Object, e As EventArgs) Handles cmbRptName.EditValueChanged
        Try
            ' The empty value that Init sets is skipped, so clearing does not load a grid.
            If cmbRptName.EditValue <> "" Then
                LoadGrid("READ")
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnReload_Click(sender As Object, e As EventArgs) Handles btnReload.Click
        Try
            If cmbRptName.EditValue <> "" Then
                ' "RELOAD" discards the stored lists in favour of the report's current parameters.
                LoadGrid("RELOAD")
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Sub Init()
        Dim obj As New RptStandardSetting
        obj.ReferralTable(RepLookUpTag)

        Dim oTB As New DataTable
        oTB = QuickDTColumn(oTB, "Control")
        With oTB
            ' Fixed choices for the Control column; display and value are the same text, so the
            ' saved string equals the shown name.
            .Rows.Add("TEXTBOX")
            .Rows.Add("DATEPICKER")
            .Rows.Add("COMBOBOX")
            .Rows.Add("LOOKUPEDIT")
            .Rows.Add("CHECKBOX")
            .Rows.Add("HIDE")
        End With

        With RepControlType
            .DataSource = oTB
            .DisplayMember = "Control"
            .ValueMember = "Control"
        End With

        ' Resetting to "" raises EditValueChanged, but its handler ignores the empty value.
        cmbRptName.Properties.DataSource = Nothing
        cmbRptName.EditValue = ""

        grdMain.DataSource = Nothing

        If Len(pReportName) > 0 Then
            cmbRptName.SetMyValue(pReportName)
            LoadGrid("READ")
        End If
    End Sub

    Public Sub New()
        InitializeComponent()
        ApplyUIText()
        ' Both completion events share AsyncCompleted, so both show the same success message.
        AddHandler FendarenServices.RadarReportService.UserReportParamTagCompleted, AddressOf AsyncCompleted
        AddHandler FendarenServices.RadarReportService.DeleteRptTemplateCompleted, AddressOf AsyncCompleted
        ' The handlers give the report combo its ellipsis, plus-button and typed-value behaviour.
        Dim comboList() As FendarenControls.FendarenLookUpEdit = {cmbRptName}
        If Not IsNothing(comboList) AndAlso comboList.Length > 0 Then
            For Each combo In comboList
                AddHandler combo.ButtonPressed, AddressOf comboControl_ButtonPressed
                AddHandler combo.ProcessNewValue, AddressOf comboControl_ProcessNewValue
            Next
        End If
    End Sub

    Private Sub ApplyUIText()
        LabelControl1.Text = MYLanguage.Lbl_ReportName
        btnSave.Text = MYLanguage.Btn_Save
        btnCancel.Text = MYLanguage.Btn_Clear
        btnReload.Text = MYLanguage.Btn_Reload
        Param.Caption = MYLanguage.Col_Name
        Caption.Caption = MYLanguage.Col_Caption
        Control.Caption = MYLanguage.Col_Control
        DefaultVal.Caption = MYLanguage.Col_DefaultValue
        LookUpTag.Caption = MYLanguage.Col_LookUpItem

        btnCancel.SuperTip = GetSuperTips(MYLanguage.Stt_Clear, MYLanguage.Stc_ClearAllFields)
        btnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        btnReload.SuperTip = GetSuperTips(MYLanguage.Stt_Reload, MYLanguage.Stc_Reload)

    End Sub

    ''' <summary>
    ''' A service error is rethrown inside the Try so it passes through the same exception policy;
    ''' Finally turns btnSave back on in either case.
    ''' </summary>
    Public Sub AsyncCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        Try
            If Not IsNothing(e.Error) Then
                Throw e.Error
            Else
                MessageBox.Show(MYLanguage.Str_Done, MYLanguage.Str_Successful, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        Finally
            If Not btnSave.Enabled Then
                btnSave.Enabled = True
            End If
        End Try
    End Sub

#Region "Populate Listing"
    ''' <summary>
    ''' The combo is matched by Name, or by Properties.Name when Name is empty; only "CMBRPTNAME" is
    ''' filled, and any other combo is left as it is.
    ''' </summary>
    Private Sub LoadCMB(v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing, Optional ByVal ov_sCriteria As String = Nothing)

        Dim _Name As String
        Dim oDT As System.Data.DataTable
        Dim _Field As String
        oDT = New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
        _Name = v_ObjCmb.name
        If Len(_Name) = 0 Then
            _Name = v_ObjCmb.properties.name
        End If

        Select Case UCase(_Name)
            Case "CMBRPTNAME"
                _Field = "vaRptName|vaRptTitle"
                oDT = FendarenServices.RadarReportService.GetUserDefinedReportList("EDIT")
                SetCMB(v_ObjCmb, oDT, _Field, MYLanguage.Col_ReportName & " | " & MYLanguage.Col_Description, "0|0", 0, 0)
        End Select
    End Sub


#End Region

    Private Sub comboControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs)
        Try
            ' The ellipsis refills the report list before opening it; the plus button opens
            ' FormStockWizard without blocking this control.
            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = ButtonPredefines.Plus Then
                Dim m_objStock As New FormStockWizard
                m_objStock.Show()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub comboControl_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs)
        Try
            ' When text is typed that is not in the list, the list is refilled and opened so a
            ' match can be picked.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
