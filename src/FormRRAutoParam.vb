' Builds a parameter-entry dialog at runtime from one of three sources: a report wizard record, a
' saved user report template, or an array of SqlParameters. Each public Get method fills the
' parallel arrays arLabel and arParamObj with one label and one editor per parameter, in source
' order, and then calls AddObject to stack the visible pairs in pParam. Lookup editors load their
' lists only when the user presses the combo button or types a value; both handlers go through
' LoadCmb. LoadCmb finds the editor's position in arParamObj to pick the matching entry of
' arDefVal, so the two arrays must stay index-aligned. After OK sets DialogResult.OK, callers read
' the editors through GetParamObj.
Imports DevExpress.XtraEditors
Imports CrystalDecisions.CrystalReports.Engine
Imports FendarenServiceRef.FendarenServices

Public Class FormRRAutoParam
    'Variable
    Private dtBoBizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Private sReturnVal As String = ""
    Private frmParent As Object

    Private DT_Operator As New DataTable
    Private arLabel() As Object
    ''' <summary>
    ''' Declared as Object so each slot can hold any editor type; members such as Datetime,
    ''' SetMyValue and SelectedIndex are therefore resolved late, at run time.
    ''' </summary>
    Private arParamObj() As Object
    Private arParamOperator() As Object
    Private sRptPath As String
    ''' <summary>
    ''' Only GetParamCrystalReport fills this; after the other entry methods it stays Nothing, and
    ''' LoadCmb then appends no default row.
    ''' </summary>
    Private arDefVal() As String
    Private clsRptCustSetting As New RptStandardSetting

    ''' <summary>
    ''' Gives callers the editors in parameter order; each editor's Name is the parameter name, so
    ''' values can be matched back after the dialog closes.
    ''' </summary>
    Public Property GetParamObj() As Object()
        Get
            Return arParamObj
        End Get
        Set(value As Object())
            arParamObj = value
        End Set
    End Property

    ''' <summary>
    ''' Set from the wizard record's RptPath in GetParamCrystalReport.
    ''' </summary>
    Public Property GetRptPath() As String
        Get
            Return sRptPath
        End Get
        Set(value As String)
            sRptPath = value
        End Set
    End Property
    Public Property ReturnVal() As String
        Get
            Return sReturnVal
        End Get
        Set(ByVal value As String)
            sReturnVal = value
        End Set
    End Property

    ''' <summary>
    ''' Rejects any text containing a single quote, since Like "*'*" matches an apostrophe anywhere.
    ''' Only the predefined combo button reloads the list and opens the popup.
    ''' </summary>
    Private Sub comboControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            '----------------------------------------------------
            'Not allow Quatation Mark
            '----------------------------------------------------
            If sender.text Like "*'*" Then
                MessageBox.Show(MYLanguage.Str_NotAllowQuotationMark, MYLanguage.Str_NotAllowed, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                LoadCmb(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the typed text is not in the list; that text is passed to LoadCmb as the filter
    ''' key. In VB a string compared with Nothing is compared with "", so empty text is skipped here
    ''' too.
    ''' </summary>
    Private Sub comboControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                '----------------------------------------------------
                'Not allow Quatation Mark
                '----------------------------------------------------
                If sender.text Like "*'*" Then
                    MessageBox.Show(MYLanguage.Str_NotAllowQuotationMark, MYLanguage.Str_NotAllowed, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                LoadCmb(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' The editor's Tag holds "table*key". For example, "A*B" gives table A and key B, while "A"
    ''' alone gives table A with no key. A tag with more than one '*' also leaves the key as
    ''' Nothing.
    ''' </summary>
    Private Sub LoadCmb(ByVal v_Obj As DevExpress.XtraEditors.LookUpEdit, Optional ByVal ov_sKey As String = Nothing)
        Dim arrFld() As String = v_Obj.Tag.Split("*"c)
        Dim sKey As String = Nothing
        Dim sTable As String = arrFld(0)

        If arrFld.Length = 2 Then
            sKey = arrFld(1)
        End If

        QuickCMBLoad(sTable, v_Obj, ov_sKey, sKey, Nothing, Nothing, Nothing, 0, 0)

        ' The editor's position in arParamObj is also its position in arDefVal, which is why the
        ' arrays must be built in the same order.
        Dim iIdx As Integer = Array.IndexOf(arParamObj, v_Obj)

        If Not IsNothing(arDefVal) Then
            If Len(arDefVal(iIdx)) > 0 Then
                ' Appends the default as an extra row, using the same value for both columns, so
                ' it becomes the last row of the list.
                CType(v_Obj.Properties.DataSource, DataTable).Rows.Add(arDefVal(iIdx), arDefVal(iIdx))
            End If
        End If

        ' Selects the last row, which is the default row when one was appended. If the source has
        ' no rows, the index becomes -1 and nothing is selected.
        v_Obj.ItemIndex = v_Obj.Properties.DataSource.rows.count - 1
    End Sub

    ''' <summary>
    ''' Lays out the pairs top-down. Each new pair's Top is 30 plus the Top of the last control
    ''' already in pParam, so visible pairs land at 30, 60, 90 and so on. Hidden parameters are
    ''' never added, so they take no row.
    ''' </summary>
    Private Sub AddObject()


        ' The loop is driven by arLabel, so arParamObj must hold at least as many entries.
        For iIdx As Integer = 0 To arLabel.Length - 1
            arLabel(iIdx).Left = 30

            Dim iWidth, iTop As Integer
            ' Both branches compute the same Top; only the editor's Left differs, 133 for lookup
            ' editors and 200 for all others.
            If TypeOf arParamObj(iIdx) Is FendarenControls.FendarenLookUpEdit Then
                iWidth = 133
                iTop = 30
                If pParam.Controls.Count > 0 Then
                    iTop += pParam.Controls(pParam.Controls.Count - 1).Top
                End If
            Else
                iWidth = 200
                iTop = 30
                If pParam.Controls.Count > 0 Then
                    iTop += pParam.Controls(pParam.Controls.Count - 1).Top
                End If
            End If

            With arLabel(iIdx)
                .Top = iTop
                .Appearance.TextOptions.WordWrap = True 'Label long text handling
            End With

            With arParamObj(iIdx)
                .Top = iTop
                .Left = iWidth
                .width = 200
                If .Visible = True Then
                    pParam.Controls.Add(arLabel(iIdx))
                    pParam.Controls.Add(arParamObj(iIdx))
                End If
            End With
        Next
    End Sub

    ''' <summary>
    ''' Close sits in Finally, so the dialog closes even if setting DialogResult throws.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Try
            DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Reads the first wizard record for the report ID. Its fields are pipe-separated lists, one
    ''' entry per parameter and aligned by position. ArrCtlType sets the count, so a shorter list
    ''' raises an index error that lands in the Catch. When ov_ObjRep is given, each default comes
    ''' from that report's current parameter value instead of ArrDefValue.
    ''' </summary>
    Public Sub GetParamCrystalReport(ByVal v_sRepID As String, Optional ByVal ov_ObjRep As ReportDocument = Nothing, Optional ByRef ov_ReportAvailable As Boolean = False)
        Try
            Dim aaAAARepWizSdfDT As New FendarenServiceRef.RS_RadarReport.dsSDFGeneral.aaAAARepWizSdfDataTable
            aaAAARepWizSdfDT = FendarenServiceRef.FendarenServices.RadarReportService.GetReportWizardRecord(v_sRepID)
            If aaAAARepWizSdfDT.Count <> 0 Then
                Dim MasterRow As FendarenServiceRef.RS_RadarReport.dsSDFGeneral.aaAAARepWizSdfRow
                MasterRow = aaAAARepWizSdfDT(0)

                Me.Text = ConvertDataLanguage(MasterRow.RepDesc)
                ' Set before the controls are built, so it stays True even if a later step throws.
                ov_ReportAvailable = True

                Dim arrCtlType() As String = MasterRow.ArrCtlType.Split("|")
                Dim arrVisible() As String = MasterRow.Visible.Split("|")
                Dim arrSubSearchInfo() As String = MasterRow.SubSearchInfo.Split("|")
                Dim arrCaption() As String = MasterRow.ArrCaption.Split("|")
                ' Kept in a field because LoadCmb needs these defaults later, when a lookup list
                ' is opened.
                arDefVal = MasterRow.ArrDefValue.Split("|")
                Dim arrParamName() As String = MasterRow.ArrParamName.Split("|")
                sRptPath = MasterRow.RptPath
                lblRptID.Text = sRptPath 'Other Detail
                lblRptPath.Text = FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("CrystalReportPath")
                For iIdx As Integer = 0 To arrCtlType.Length - 1


                    'Label Control
                    If arLabel Is Nothing Then ReDim arLabel(iIdx)
                    ' ReDim Preserve grows the array by one slot per pass; on the first pass it
                    ' also cuts any earlier, larger array back to one slot.
                    ReDim Preserve arLabel(iIdx)
                    arLabel(iIdx) = New DevExpress.XtraEditors.LabelControl
                    '------------------

                    'Param Control
                    If arParamObj Is Nothing Then ReDim arParamObj(iIdx)
                    ReDim Preserve arParamObj(iIdx)
                    ' Placeholder only; the Select Case below always replaces it with a real
                    ' editor.
                    arParamObj(iIdx) = New Object
                    '------------------


                    'Label Config
                    With arLabel(iIdx)
                        .Tag = arrCtlType(iIdx)
                        .Text = ConvertDataLanguage(arrCaption(iIdx))
                    End With
                    Dim sDefVal As String 'Take value from param defValue
                    If Not IsNothing(ov_ObjRep) Then
                        ' Takes the first current value of the report parameter with that name; it
                        ' must be a discrete value for the cast to succeed.
                        sDefVal = CStr(CType(ov_ObjRep.ParameterFields.Item(arrParamName(iIdx)).CurrentValues(0), CrystalDecisions.Shared.ParameterDiscreteValue).Value)
                    Else
                        sDefVal = arDefVal(iIdx)
                    End If
                    '-------------------

                    'Param Config
                    With arParamObj(iIdx)
                    End With
                    '------------------

                    'Controlling
                    Dim sAutoDetectVal As String = arrSubSearchInfo(iIdx)

                    ' UCase makes the control-type match case-insensitive.
                    Select Case UCase(arrCtlType(iIdx))
                        Case "DATEPICKER"
                            arParamObj(iIdx) = New DevExpress.XtraEditors.DateEdit
                            ' SubSearchInfo acts as the date keyword for GetDateDefaultVal. With a
                            ' report object, a non-empty current value overrides it via CDate.
                            arParamObj(iIdx).Datetime = clsRptCustSetting.GetDateDefaultVal(sAutoDetectVal) 'Default Value

                            If Not IsNothing(ov_ObjRep) Then
                                If sDefVal = "" Then
                                    arParamObj(iIdx).Datetime = clsRptCustSetting.GetDateDefaultVal(sAutoDetectVal)
                                Else
                                    arParamObj(iIdx).Datetime = CDate(sDefVal)
                                End If
                            End If


                            Dim rpDateEdit As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit = CType(arParamObj(iIdx), DevExpress.XtraEditors.DateEdit).Properties
                            ' Using the mask as the display format keeps the shown date in the
                            ' same format used for editing.
                            rpDateEdit.Mask.EditMask = GetFormatString("DATE", 2)
                            rpDateEdit.Mask.UseMaskAsDisplayFormat = True

                        Case "COMBOBOX"
                            arParamObj(iIdx) = New DevExpress.XtraEditors.ComboBoxEdit

                            ' The default entry lists the items separated by '~'. For example,
                            ' "A~B~C" adds three items and selects A. The report's current value,
                            ' if given, then replaces the selection.
                            Dim arDefValParse As String() = arDefVal(iIdx).Split("~")

                            For iItemIdx As Integer = 0 To arDefValParse.Length - 1
                                CType(arParamObj(iIdx), DevExpress.XtraEditors.ComboBoxEdit).Properties.Items.Add(arDefValParse(iItemIdx))
                            Next
                            arParamObj(iIdx).SelectedIndex = 0

                            If Not IsNothing(ov_ObjRep) Then
                                arParamObj(iIdx).EditValue = sDefVal
                            End If

                        Case "TEXTBOXNUM"
                            arParamObj(iIdx) = New DevExpress.XtraEditors.TextEdit
                            arParamObj(iIdx).Text = sDefVal

                        Case Else
                            ' For other types, SubSearchInfo chooses the editor. GETUSERID and the
                            ' company keywords give a text box prefilled with the user ID or
                            ' company ID. Any other non-empty value gives a lookup editor, and an
                            ' empty value gives a plain text box.
                            If Len(sAutoDetectVal) > 0 Then
                                Select Case UCase(sAutoDetectVal)
                                    Case "GETUSERID"
                                        arParamObj(iIdx) = New DevExpress.XtraEditors.TextEdit
                                        sDefVal = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
                                    Case "GETCOID", "GETCOMPANYID", "GETCOMPANYNAME"
                                        arParamObj(iIdx) = New DevExpress.XtraEditors.TextEdit
                                        sDefVal = g_CurrentCompanyID
                                    Case Else
                                        Dim comboControl As New FendarenControls.FendarenLookUpEdit

                                        With comboControl
                                            .Properties.Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo))
                                            AddHandler .ButtonPressed, AddressOf comboControl_ButtonPressed
                                            AddHandler .ProcessNewValue, AddressOf comboControl_ProcessNewValue
                                        End With

                                        arParamObj(iIdx) = comboControl
                                End Select
                                ' The Tag is set in every non-empty case; for the lookup editor it
                                ' is the "table*key" string that LoadCmb reads.
                                arParamObj(iIdx).Tag = sAutoDetectVal

                            Else
                                arParamObj(iIdx) = New DevExpress.XtraEditors.TextEdit
                            End If

                            ' Lookup editors take their starting value through SetMyValue, while
                            ' the other editors take it as Text.
                            If TypeOf (arParamObj(iIdx)) IsNot FendarenControls.FendarenLookUpEdit Then
                                arParamObj(iIdx).Text = sDefVal
                            Else
                                arParamObj(iIdx).SetMyValue(sDefVal)
                            End If
                    End Select

                    arParamObj(iIdx).Name = arrParamName(iIdx)

                    ' An empty Visible entry means hidden. Otherwise the text is converted with
                    ' CBool, so "True" shows the pair and "False" hides it; the editor follows the
                    ' label.
                    arLabel(iIdx).visible = CBool(IIf(arrVisible(iIdx) = "", False, arrVisible(iIdx)))
                    arParamObj(iIdx).visible = arLabel(iIdx).visible
                Next

                AddObject()
            Else
                MessageBox.Show(MYLanguage.Str_NotRecordInReportWizard, MYLanguage.Str_RecordNotFound, MessageBoxButtons.OK, MessageBoxIcon.Error)
                ov_ReportAvailable = False
            End If

        Catch ex As Exception
            ' Any exception in the build shows one generic "reopen" message instead of the
            ' exception text.
            MessageBox.Show(MYLanguage.Str_ReopenReport, MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try


    End Sub
    ''' <summary>
    ''' Reads a saved template by name. Four pipe-separated lists give, per parameter, the control
    ''' type, a tag, a "name,label" entry and a default. arDefVal is not set here, so lookup lists
    ''' get no default row. ov_ReportAvailable is assigned only on the not-found path.
    ''' </summary>
    Public Sub GetParamUserReport(ByVal v_sRptName As String, Optional ByRef ov_ReportAvailable As Boolean = False)
        Try
            Dim UDParamDT As New FendarenServiceRef.RS_RadarReport.dsSDFGeneral.aaAAARptWizardTemplateSaveDataTable
            Dim UDParamRow As FendarenServiceRef.RS_RadarReport.dsSDFGeneral.aaAAARptWizardTemplateSaveRow

            UDParamDT = FendarenServiceRef.FendarenServices.RadarReportService.GetReportTemplateByName(v_sRptName)

            If UDParamDT.Count = 0 Then
                MessageBox.Show("There is not any record in UserReport Table equivalent to Report Name", MYLanguage.Str_RecordNotFound, MessageBoxButtons.OK, MessageBoxIcon.Error)
                ov_ReportAvailable = False
                Exit Sub
            End If

            UDParamRow = UDParamDT(0)
            Me.Text = UDParamRow.vaRptTitle
            lblID.Text = v_sRptName
            lblPath.Text = ""

            Dim arrUDParamControl() As String = UDParamRow.UDParamControl.Split("|")
            Dim arrUDParamTag() As String = UDParamRow.UDParamTag.Split("|")
            Dim arrUDParamList() As String = UDParamRow.UDParamList.Split("|")
            Dim arrUDParamDefVal() As String = UDParamRow.UDParamDefVal.Split("|")

            For iIdx As Integer = 0 To arrUDParamControl.Length - 1

                'Label Control
                If arLabel Is Nothing Then ReDim arLabel(iIdx)
                ReDim Preserve arLabel(iIdx)
                arLabel(iIdx) = New DevExpress.XtraEditors.LabelControl
                '------------------

                'Param Control
                If arParamObj Is Nothing Then ReDim arParamObj(iIdx)
                ReDim Preserve arParamObj(iIdx)
                arParamObj(iIdx) = New Object
                '------------------

                'Label Config
                Dim arrUDParamListComa() As String = arrUDParamList(iIdx).Split(",")
                ' The part before the first comma is the parameter name, and the optional second
                ' part is the caption. For example, "P1,Start" gives name P1 with label Start,
                ' while "P1" uses P1 for both.
                Dim sUDParamNametoCtl As String = arrUDParamListComa(0)
                Dim sLabelVal As String = sUDParamNametoCtl
                If (arrUDParamListComa.Length > 1) Then
                    sLabelVal = arrUDParamListComa(1)
                End If

                With arLabel(iIdx)
                    .Tag = arrUDParamControl(iIdx)
                    .Text = sLabelVal

                End With
                '-------------------


                'Param Config
                With arParamObj(iIdx)
                End With
                '------------------


                Select Case UCase(arrUDParamControl(iIdx))
                    Case "DATEPICKER"


                        ' The tag is the date keyword unless a non-empty default is given. The tag
                        ' is also stored on the repository item.
                        Dim sDefVal As String = arrUDParamTag(iIdx)

                        If Len(arrUDParamDefVal(iIdx)) > 0 Then
                            sDefVal = arrUDParamDefVal(iIdx)
                        End If

                        arParamObj(iIdx) = New DevExpress.XtraEditors.DateEdit

                        arParamObj(iIdx).Datetime = clsRptCustSetting.GetDateDefaultVal(sDefVal) 'Default Value
                        Dim rpDateEdit As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit = CType(arParamObj(iIdx), DevExpress.XtraEditors.DateEdit).Properties

                        rpDateEdit.Mask.EditMask = GetFormatString("DATE", 2)
                        rpDateEdit.Mask.UseMaskAsDisplayFormat = True

                        rpDateEdit.Tag = arrUDParamTag(iIdx)

                    Case "COMBOBOX"
                        arParamObj(iIdx) = New DevExpress.XtraEditors.ComboBoxEdit

                        Dim arDefValParse As String() = arrUDParamDefVal(iIdx).Split("~")

                        For idx As Integer = 0 To arDefValParse.Length - 1
                            CType(arParamObj(iIdx), DevExpress.XtraEditors.ComboBoxEdit).Properties.Items.Add(arDefValParse(idx))
                        Next
                        arParamObj(iIdx).SelectedIndex = 0

                    Case "CHECKBOX"
                        arParamObj(iIdx) = New DevExpress.XtraEditors.CheckEdit
                        ' The default "X~Y" makes X the checked value and Y the unchecked value,
                        ' so it needs both parts. The box starts unchecked, so its initial value
                        ' is Y.
                        Dim arrParaList() As String = arrUDParamDefVal(iIdx).Split("~")
                        CType(arParamObj(iIdx), DevExpress.XtraEditors.CheckEdit).Properties.ValueChecked = arrParaList(0).ToString
                        CType(arParamObj(iIdx), DevExpress.XtraEditors.CheckEdit).Properties.ValueUnchecked = arrParaList(1).ToString
                        CType(arParamObj(iIdx), DevExpress.XtraEditors.CheckEdit).Checked = False

                    Case "LOOKUPEDIT"
                        ' Its tag feeds LoadCmb's "table*key" parsing, and its default is applied
                        ' through SetMyValue.
                        Dim comboControl As New FendarenControls.FendarenLookUpEdit

                        With comboControl
                            .Properties.Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo))
                            AddHandler .ButtonPressed, AddressOf comboControl_ButtonPressed
                            AddHandler .ProcessNewValue, AddressOf comboControl_ProcessNewValue

                        End With
                        arParamObj(iIdx) = comboControl
                        arParamObj(iIdx).Tag = arrUDParamTag(iIdx)
                        arParamObj(iIdx).SetMyValue(arrUDParamDefVal(iIdx))

                    Case "HIDE"


                        ' The default is first passed to GetRptAutoSetting. If that returns
                        ' Nothing and the default is non-empty, the default is used literally;
                        ' otherwise the text ends up empty.
                        Dim sVal As String = New RptStandardSetting().GetRptAutoSetting(arrUDParamDefVal(iIdx))

                        arParamObj(iIdx) = New DevExpress.XtraEditors.TextEdit
                        If Len(arrUDParamDefVal(iIdx)) > 0 And sVal Is Nothing Then
                            sVal = arrUDParamDefVal(iIdx)
                        End If
                        arParamObj(iIdx).Text = CStr(IIf(IsNothing(sVal), "", sVal))
                        ' Hidden, so AddObject never places it, but it stays in arParamObj and
                        ' callers can still read its value.
                        arParamObj(iIdx).Visible = False
                    Case Else
                        arParamObj(iIdx) = New DevExpress.XtraEditors.TextEdit
                        arParamObj(iIdx).Text = arrUDParamDefVal(iIdx)
                End Select

                arParamObj(iIdx).Name = sUDParamNametoCtl

            Next

            AddObject()


        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Picks the editor from SqlDbType: a check box for Bit, a date editor for DateTime and Date, a
    ''' calculator editor for Decimal, Float, Int and Money, and a text box otherwise. Parameters
    ''' that already have a Value are hidden, so only the unset ones are shown.
    ''' </summary>
    Public Sub GetParamProcedure(ByVal v_arParam() As SqlClient.SqlParameter)
        For iIdx As Integer = 0 To v_arParam.Length - 1

            'Label Control
            ReDim Preserve arLabel(iIdx)
            arLabel(iIdx) = New DevExpress.XtraEditors.LabelControl
            '------------------

            'Param Control
            ReDim Preserve arParamObj(iIdx)
            arParamObj(iIdx) = New Object
            '------------------

            Select Case v_arParam(iIdx).SqlDbType
                Case SqlDbType.Bit
                    arParamObj(iIdx) = New DevExpress.XtraEditors.CheckEdit
                Case SqlDbType.DateTime, SqlDbType.Date
                    arParamObj(iIdx) = New DevExpress.XtraEditors.DateEdit
                Case SqlDbType.Decimal, SqlDbType.Float, SqlDbType.Int, SqlDbType.Money
                    arParamObj(iIdx) = New DevExpress.XtraEditors.CalcEdit
                Case Else
                    arParamObj(iIdx) = New DevExpress.XtraEditors.TextEdit
            End Select

            arLabel(iIdx).Text = v_arParam(iIdx).ParameterName
            arParamObj(iIdx).Name = v_arParam(iIdx).ParameterName

            ' IsNothing is false for DBNull.Value, so a parameter holding DBNull is hidden as
            ' well.
            If Not IsNothing(v_arParam(iIdx).Value) Then
                arLabel(iIdx).Visible = False
                arParamObj(iIdx).Visible = False
            End If

        Next
        AddObject()
    End Sub

    ''' <summary>
    ''' Toggles the detail panel that shows the report ID and path labels.
    ''' </summary>
    Private Sub FormRRAutoParam_HelpButtonClicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Me.PDetail.Visible = IIf(PDetail.Visible = True, False, True)
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText() 'Added for MultiLanguage
    End Sub

#Region "Set UI Text"

    ''' <summary>
    ''' Fills the static captions from MYLanguage. The Get methods later replace Me.Text with the
    ''' report title.
    ''' </summary>
    Private Sub ApplyUIText()
        LabelControl3.Text = MYLanguage.Lbl_ID
        LabelControl4.Text = MYLanguage.Lbl_Path
        Me.Text = MYLanguage.Hdr_AutoParameters
        LbTitle.Text = MYLanguage.Hdr_RadarPortFolio
        Label1.Text = MYLanguage.Hdr_ReportParameters

        btnOK.Text = MYLanguage.Btn_OK
        btnOK.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_OK, MYLanguage.Stc_OK)

    End Sub

#End Region


End Class
