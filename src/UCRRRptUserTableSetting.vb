' Edits the stored setting of a user report source: its query or object name, its type (function,
' table, view, stored procedure or export file), a grid of parameters with type, auto value,
' default and caption, and the export-file template details and FTP upload credentials. Picking a
' name in cmbProcName runs LoadGrid, which unpacks the saved setting from delimited strings into
' the grid and controls. Save packs them back into the same layout and sends them to
' RadarReportService. ReadParam rebuilds the parameter rows from the query text or from the
' service's parameter list. Init runs from the constructor and after save, delete or clear, and
' creates the grid's DataTable, which Save, LoadGrid, ReadParam and ProcessCmdKey then read or
' change in place.
Imports DevExpress.XtraEditors.Controls
Imports System.Windows.Forms
Imports System.Transactions
Imports FendarenServiceRef


Public Class UCRRRptUserTableSetting

    ''' <summary>
    ''' Packs the grid rows and export options into delimited strings and writes them with
    ''' SaveProcSetting. Then, when all three FTP fields are filled, it stores them as the FTPUPLOAD
    ''' setting. Each grid column becomes one "|"-joined string in row order, so LoadGrid can pair
    ''' the values back up by position.
    ''' </summary>
    Private Sub Save()

        Dim v_DT As DataTable = grdMst.DataSource
        Dim str_Param As String = "", str_AutoValue = ""

        Dim str_Path As String = ""
        Dim str_Template As String = ""
        Dim str_FileType As String = ""
        Dim str_DefValue As String = ""
        Dim str_CaptionValue As String = ""
        Dim startcol As Integer
        ' An empty start column or row falls back to 1, the same value Init puts in.
        If CalcCol.EditValue Is Nothing Then
            startcol = 1
        Else
            startcol = CalcCol.EditValue
        End If
        Dim startrow As Integer
        If CalcRow.EditValue Is Nothing Then
            startrow = 1
        Else
            startrow = CalcRow.EditValue
        End If
        ' TemplatePath is the path, "/", then col "," row, with "/" and the file name appended
        ' when one is given. E.g. path C:\T\a.xls, column 2, row 3 and name out give
        ' C:\T\a.xls/2,3/out, which LoadGrid splits on "/" into three parts.
        str_Path = CmbTemplatrPath.EditValue & "/" & startcol & "," & startrow
        ' The template flag is stored as the text "1" or "0"; LoadGrid compares it with 1.
        If ChkTemplate.EditValue = True Then
            str_Template = "1"
        Else
            str_Template = "0"
        End If
        ' An empty format is stored as a single space rather than an empty string.
        If CmbFileFormat.EditValue = "" Then
            str_FileType = " "
        Else
            str_FileType = CmbFileFormat.EditValue
        End If
        If txtFileName.Text <> "" Then
            str_Path = str_Path & "/" & txtFileName.Text
        Else
            str_Path = str_Path
        End If
        ' Each row adds "|" plus its value to every string, so each string starts with a "|" that
        ' is cut below. E.g. rows @From/DATE and @To/DATE give Param "@From,DATE|@To,DATE". A null
        ' cell becomes an empty string through ToString, which keeps the positions aligned.
        For Each v_row In v_DT.Rows
            str_Param = str_Param & "|" & v_row("Param").ToString & "," & v_row("Type").ToString
            str_AutoValue = str_AutoValue & "|" & v_row("AutoValue").ToString
            str_DefValue = str_DefValue & "|" & v_row("DefValue").ToString
            str_CaptionValue = str_CaptionValue & "|" & v_row("CaptionValue").ToString

        Next
        ' Strip the leading "|"; with no grid rows the strings stay empty and nothing is cut.
        If Len(str_Param) > 0 Then str_Param = str_Param.Substring(1)
        If Len(str_AutoValue) > 0 Then str_AutoValue = str_AutoValue.Substring(1)
        If Len(str_DefValue) > 0 Then str_DefValue = str_DefValue.Substring(1)
        If Len(str_CaptionValue) > 0 Then str_CaptionValue = str_CaptionValue.Substring(1)

        ' The setting is keyed by the name in cmbProcName, and the query text from MemoQuery is
        ' passed as is.
        FendarenServices.RadarReportService.SaveProcSetting(cmbProcName.EditValue, CmbProcType.EditValue, MemoQuery.EditValue, str_Param, str_AutoValue, str_Path, str_Template, str_FileType, str_DefValue, str_CaptionValue)

        ' FTP credentials are written only when URL, user and password are all non-empty;
        ' otherwise the stored FTPUPLOAD value is left untouched.
        If txtUrl.Text <> "" And txtUser.Text <> "" And txtPassword.Text <> "" Then
            Using oTran As New System.Transactions.TransactionScope

                Try


                    Dim dt As New FendarenServiceRef.RS_Setting.dsClSetting._SettingDataTable
                    ' The FTPUPLOAD setting must already exist: only the S_Value of its first row
                    ' is overwritten, and no row is added here.
                    dt = FendarenServiceRef.FendarenServices.SettingService.GetSettingByType("FTPUPLOAD")
                    If dt.Rows.Count > 0 Then
                        ' Stored as url;user;password, the layout GetFTP splits on ";".
                        Dim v_sText As String = txtUrl.Text & ";" & txtUser.Text & ";" & txtPassword.Text
                        dt(0).S_Value = v_sText
                        FendarenServiceRef.FendarenServices.SettingService.UpdateSettingByType("FTPUPLOAD", dt)
                    Else
                        ' A missing setting is only reported; the procedure setting written above,
                        ' outside this scope, stays saved.
                        MessageBox.Show(MainMdl.MYLanguage.Str_FTPCannotFound, MainMdl.MYLanguage.Str_RecordNotFound, MessageBoxButtons.OK, MessageBoxIcon.Error)

                    End If
                Catch ex As Exception
                    ' The exception is rethrown unchanged, so btnSave_Click's handler receives it.
                    oTran.Dispose()
                    Throw
                End Try


            End Using
        End If

    End Sub
    ''' <summary>
    ''' Reads the saved setting for the name in cmbProcName and unpacks it into the grid's existing
    ''' DataTable and the export controls, reversing the layout Save writes. When no setting is
    ''' found, only the grid is cleared.
    ''' </summary>
    Private Sub LoadGrid()
        Dim v_stype As String
        v_stype = CmbProcType.EditValue
        Dim v_DT As DataTable = grdMst.DataSource
        Dim set1 As FendarenServiceRef.RS_RadarReport.dsClReportWizard.aaAAARptUserRptProcSettingDataTable
        set1 = FendarenServices.RadarReportService.GetProcSetting(cmbProcName.EditValue)
        ' Clears the shared table in place, so the grid stays bound to the same object.
        v_DT.Clear()
        Dim str_Param As String

        If set1.Rows.Count > 0 Then


            ' Every split array is indexed by the parameter position Z, so AutoValue needs at
            ' least as many parts as Param.
            Dim v_ParamSplit As String() = Split(set1.Item(0).Param, "|")

            Dim v_AutoValueSplit As String() = Split(set1.Item(0).AutoValue, "|")

            ' Defaults are kept "|"-separated, as a default (a date) may hold "/"; a setting saved
            ' with "/" between its defaults (no "|" in it, more than one parameter) is read that way.
            Dim v_Path As String() = Split(set1.Item(0).DefValue, If(v_ParamSplit.Length > 1 AndAlso InStr(set1.Item(0).DefValue, "|") = 0, "/", "|"))
            Dim v_caption As String() = Split(set1.Item(0).CaptionValue, "|")
            ' TemplatePath parts are: 0, the template path; 1, "col,row"; 2, the optional file
            ' name, as Save builds it.
            Dim v_template As String() = Split(set1.Item(0).TemplatePath, "/")
            Dim v_QueryCMBProcName As String() = Split(set1.Item(0).qProcName, ",")
            If v_ParamSplit.Length > 0 Then
                For Z As Integer = 0 To v_ParamSplit.Length - 1
                    ' Each parameter defaults to TEXTBOX, and a "name,type" entry overrides it.
                    ' E.g. "@From,DATE" gives the name @From and the type DATE, while an entry
                    ' saved with an empty type gives an empty Type.
                    v_stype = "TEXTBOX"
                    Dim v_row As DataRow = v_DT.NewRow
                    str_Param = v_ParamSplit(Z)
                    If str_Param.IndexOf(",") > -1 Then
                        v_stype = Split(str_Param, ",")(1)
                        str_Param = Split(str_Param, ",")(0)
                    End If
                    v_row.Item("Param") = str_Param
                    v_row.Item("Type") = v_stype
                    v_row.Item("AutoValue") = v_AutoValueSplit(Z)
                    ' A single stored default is copied to every row; with several, row Z takes
                    ' part Z. Captions below follow the same rule.
                    If v_Path.Length = 1 Then
                        v_row.Item("DefValue") = v_Path(0)
                    ElseIf v_Path.Length > 1 Then
                        v_row.Item("DefValue") = v_Path(Z)
                    End If
                    If v_caption.Length = 1 Then
                        v_row.Item("CaptionValue") = v_caption(0)
                    ElseIf v_caption.Length > 1 Then
                        v_row.Item("CaptionValue") = v_caption(Z)
                    End If
                    v_DT.Rows.Add(v_row)
                Next
            End If

            ' The query text is read back from vaExternalLink, and the file format from FileType.
            MemoQuery.EditValue = set1.Item(0).vaExternalLink
            CmbFileFormat.EditValue = set1.Item(0).FileType
            CmbTemplatrPath.EditValue = v_template(0)
            CmbProcType.EditValue = set1.Item(0).Type
            ' A Template of a single space skips this section, leaving the template box, start
            ' cell and file name as they were.
            If set1.Item(0).Template <> " " Then
                ' Template "1" shows the template panel and ticks the box; any other value hides
                ' the panel and unticks it.
                If set1.Item(0).Template = 1 Then
                    PanelTemplate.Visible = True
                    ChkTemplate.Checked = True
                Else
                    PanelTemplate.Visible = False
                    ChkTemplate.Checked = False
                End If
                ' Start column and row come from the "col,row" part; the file name part exists
                ' only when Save appended one.
                If v_template.Length > 1 Then

                    Dim v_temp As String() = Split(v_template(1), ",")
                    CalcCol.EditValue = v_temp(0)
                    CalcRow.EditValue = v_temp(1)
                End If
                If v_template.Length > 2 Then

                    txtFileName.Text = v_template(2)
                End If


            End If

        End If
        ' Rebinding and refreshing makes the grid show the rows added to the table in place.
        grdMst.DataSource = v_DT
        grdMst.RefreshDataSource()
        grdVMst.BestFitColumns()
    End Sub

    Private Sub ReadParam(ByRef v_DT As DataTable)
        Dim str_Query As String = MemoQuery.EditValue
        Dim str_Temp As String
        v_DT.Clear()

        If CmbProcType.EditValue = "U" Or CmbProcType.EditValue = "V" Or CmbProcType.EditValue = "F" Or CmbProcType.EditValue = "E" Then
            ' A parameter name ends at the first space, comma or bracket, or at the end of the
            ' text.
            Dim v_char As Char() = {" ", ",", ")", "("}
            ' Slot 0 stays empty and names are appended from slot 1, which is why the row loop
            ' below starts at 1.
            Dim v_processCMB(0) As String

            ' Each pass takes the first @name, records it and replaces every occurrence of that
            ' @name with "?", so a repeated name is listed once and the loop ends when no "@" is
            ' left. E.g. "where a=@From and b=@To or c=@From" yields @From, then @To.
            Do While str_Query.IndexOf("@") > -1
                If Len(str_Query) > 0 Then
                    Dim v_str As String() = Split(str_Query, "@")
                    str_Temp = v_str(1).Substring(0, IIf(v_str(1).IndexOfAny(v_char) < 0, v_str(1).Length, v_str(1).IndexOfAny(v_char)))
                    ReDim Preserve v_processCMB(UBound(v_processCMB) + 1)
                    v_processCMB(UBound(v_processCMB)) = str_Temp
                    str_Query = str_Query.Replace("@" & str_Temp, "?")
                End If
            Loop
            For Z As Integer = 1 To v_processCMB.Length - 1
                Dim v_row As DataRow = v_DT.NewRow
                v_row.Item("Param") = "@" & v_processCMB(Z)
                v_row.Item("AutoValue") = ""
                v_row.Item("CaptionValue") = ""
                v_row.Item("DefValue") = ""
                v_DT.Rows.Add(v_row)

            Next
        ElseIf CmbProcType.EditValue = "P" Then
            ' Stored procedures take their parameters from the service rather than from the text,
            ' and each returned SqlParameter becomes one row.
            Dim v_list As SqlClient.SqlParameter()
            v_list = FendarenServices.ExcelService.GetParamList(str_Query)
            For Z As Integer = 0 To v_list.Length - 1
                Dim v_row As DataRow = v_DT.NewRow
                v_row.Item("Param") = v_list(Z)
                v_row.Item("AutoValue") = ""
                v_row.Item("CaptionValue") = ""
                v_row.Item("DefValue") = ""
                v_DT.Rows.Add(v_row)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Validates the form through DX and asks for confirmation; only Yes saves and then resets the
    ''' form with Init. The button is disabled while saving and re-enabled in Finally whether or not
    ''' Save fails.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            If DX.Validate() = False Then
                Exit Sub
            End If

            If MessageBox.Show(MainMdl.MYLanguage.Str_ConfirmToSave, MainMdl.MYLanguage.Str_ActionConfirmation, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                btnSave.Enabled = False

                Save()

                MessageBox.Show(MainMdl.MYLanguage.Str_Done, MainMdl.MYLanguage.Str_Successful, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Init()
            End If
        Catch ex As Exception
            ' Exceptions go through the PresentationPolicy handler and are rethrown only when the
            ' policy calls for it.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        Finally
            If btnSave.Enabled = False Then btnSave.Enabled = True
        End Try
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Try
            Init()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the setting for the name in cmbProcName when one is set; the done message and the
    ''' Init reset follow in either case.
    ''' </summary>
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Try
            If cmbProcName.EditValue <> "" Then
                FendarenServices.RadarReportService.DeleteProcSetting(cmbProcName.EditValue)

            End If


            MessageBox.Show(MainMdl.MYLanguage.Str_Done, MainMdl.MYLanguage.Str_Successful, MessageBoxButtons.OK, MessageBoxIcon.Information)

            Init()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        Finally
            If btnSave.Enabled = False Then btnSave.Enabled = True
        End Try
    End Sub

    Private Sub cmbProcName_EditValueChanged(sender As Object, e As EventArgs) Handles cmbProcName.EditValueChanged
        Try


            ' Loading runs only for a non-empty name, so Init setting cmbProcName to "" does not
            ' trigger LoadGrid.
            If cmbProcName.EditValue <> "" Then
                Dim v_DTC As DataTable = cmbProcName.Properties.DataSource

                LoadGrid()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnReadParam_Click(sender As Object, e As EventArgs) Handles btnReadParam.Click
        Try
            Dim v_DT As DataTable = grdMst.DataSource
            ' ReadParam refills the grid's own table in place; reassigning it keeps the grid bound
            ' to that table.
            ReadParam(v_DT)
            grdMst.DataSource = v_DT
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Delete removes the selected grid rows unless a cell is being edited, so the key still
        ' deletes text inside an open editor. Insert appends a blank row to the bound table, and
        ' the key then goes to the base handler in every case.
        If keyData = Keys.Delete AndAlso grdMst.ContainsFocus AndAlso Not grdVMst.IsEditing Then grdVMst.DeleteSelectedRows()
        If keyData = Keys.Insert AndAlso grdMst.ContainsFocus Then
            Dim v_DT As DataTable = grdMst.DataSource
            v_DT.Rows.Add(v_DT.NewRow)
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    ''' <summary>
    ''' Returns the form to a blank state: it clears every input, sets the start column and row to
    ''' 1, fills the auto-value lookup and creates a new empty grid table.
    ''' </summary>
    Sub Init()

        cmbProcName.properties.DataSource = Nothing
        cmbProcName.EditValue = ""
        CmbProcType.EditValue = ""
        txtFileName.Text = ""
        CmbTemplatrPath.EditValue = ""
        CmbFileFormat.EditValue = ""
        ChkTemplate.EditValue = False
        CheckFTP.EditValue = False
        cmbFTP.Visible = False
        CalcCol.EditValue = 1
        CalcRow.EditValue = 1
        ' The grid is unbound here and rebound below to a fresh table, which discards any unsaved
        ' rows.
        grdMst.DataSource = Nothing
        MemoQuery.EditValue = ""
        Dim dt As New DataTable

        ' Lookup of auto-value codes with their localized descriptions, offered in the grid's
        ' AutoValue editor.
        dt = QuickDTColumn(dt, MYLanguage.Col_Code & "|" & MYLanguage.Col_Description)
        With dt.Rows
            .Add({"GETCOID", MainMdl.MYLanguage.Str_ReturnCompanyID})
            .Add({"GETUSERID", MainMdl.MYLanguage.Str_ReturnUserID})
            .Add({"FUNDSDF", MainMdl.MYLanguage.Col_Fund})
            .Add({"BROKERSDF", MainMdl.MYLanguage.Col_Brokers})
            .Add({"EQTBROKERSDF", MainMdl.MYLanguage.Str_StockBrokers})
            .Add({"COUNTERPARTYSDF", MainMdl.MYLanguage.Str_CounterParty})
            .Add({"CUSTODIANSDF", MainMdl.MYLanguage.Col_CustodianCode})
            .Add({"CURRENCYSDF", MainMdl.MYLanguage.Stt_Currency})
            .Add({"TRANCODESDF", MainMdl.MYLanguage.Col_TransactionCode})
            .Add({"EXCHANGESDF", MainMdl.MYLanguage.Stt_Exchange})
            .Add({"ACCOUNTTYPESDF", MainMdl.MYLanguage.Stt_AccountType})
            .Add({"ASSETCLASSSDF", MainMdl.MYLanguage.Stt_AssetClass})
            .Add({"COUNTRYSDF", MainMdl.MYLanguage.Stt_Country})
            .Add({"CDSSDF", MainMdl.MYLanguage.Str_CDSListing})
            .Add({"CDSBROKERSDF", MainMdl.MYLanguage.Hdr_CDSBroker})
            .Add({"STOCKCYCLE", MainMdl.MYLanguage.Stt_StockCycle})
            .Add({"FUNDCYCLE", MainMdl.MYLanguage.Str_FundCycle})
            .Add({"STOCKSDF", MainMdl.MYLanguage.Str_SecurityListing})
            .Add({"DERTYPESDF", MainMdl.MYLanguage.Str_DerivativeType})
            .Add({"ISSUERSDF", MainMdl.MYLanguage.Str_StockIssuerListing})
            .Add({"SETTCODESDF", MainMdl.MYLanguage.Str_SettlementCode})
            .Add({"SG1", MainMdl.MYLanguage.Str_StockGroup1})
            .Add({"KLSESECTOR", MainMdl.MYLanguage.Stt_KLSESector})
            .Add({"BNDSECURITYPDF", MainMdl.MYLanguage.Str_BondSecurity})
            .Add({"EQTSECURITYPDF", MainMdl.MYLanguage.Str_EquitySecurity})
            .Add({"CSHSECURITYPDF", MainMdl.MYLanguage.Str_CashSecurity})
            .Add({"DERSECURITYPDF", MainMdl.MYLanguage.Str_DerivativeSecurity})
            .Add({"GLCHARTSDF", MainMdl.MYLanguage.Str_GeneralAccountChart})
            .Add({"CASHFLAG", MainMdl.MYLanguage.Str_CashFlag})
            .Add({"FUNDCATEGORY", MainMdl.MYLanguage.Str_FundCategory})
            .Add({"FINGROUPINGSDF", MainMdl.MYLanguage.Str_FinancialGrouping})
            .Add({"INTERNALSECTOR", MainMdl.MYLanguage.Stt_InternalSector})
            .Add({"INVESTMENTTYPE", MainMdl.MYLanguage.Str_InvestmentType})
            .Add({"BNDRATING", MainMdl.MYLanguage.Str_BondRating})
            .Add({"BNDTYPE", MainMdl.MYLanguage.Str_BondType})
            .Add({"BNDCUSTODIAN", MainMdl.MYLanguage.Str_BondCustodian})
            .Add({"BNDTRUSTEE", MainMdl.MYLanguage.Str_BondTrustee})
            .Add({"LIMITTYPESDF", MainMdl.MYLanguage.Col_LimitType})
            .Add({"LIMITTYPESDF_GROUP", MainMdl.MYLanguage.Str_LimitTypeGroup})
            .Add({"LIMITATTRIBUTESDF", MainMdl.MYLanguage.Str_LimitAttribute})
            .Add({"PRODUCTTYPESDF", MainMdl.MYLanguage.Col_ProductType})
            .Add({"CSHTYPESDF", MainMdl.MYLanguage.Stt_CashType})
            .Add({"CSHCPPDF", MainMdl.MYLanguage.Str_CashSecurity})
            .Add({"BOARD", MainMdl.MYLanguage.Str_Board})
            .Add({"EQTTYPEPDF", MainMdl.MYLanguage.Str_EquityType})
            .Add({"CPGROUPSDF", MainMdl.MYLanguage.Str_CounterPartyGroup})
            .Add({"CPTYPESDF", MainMdl.MYLanguage.Str_CounterPartyType})
            .Add({"FINANCIALINSTITUTIONSDF", MainMdl.MYLanguage.Stt_FinancialInstitution})
            .Add({"STATESDF", MainMdl.MYLanguage.Str_States})
            .Add({"CITYSDF", MainMdl.MYLanguage.Str_Cities})
            .Add({"REPORTATTRIBUTETYPESDF", MainMdl.MYLanguage.Str_ReportAttributeType})
            .Add({"CURSTOCKSDF", MainMdl.MYLanguage.Str_CurrencySecurity})
            .Add({"CAPSTOCKSDF", MainMdl.MYLanguage.Str_CapitalSecurity})
            .Add({"PAYMENTENTITYSDF", MainMdl.MYLanguage.Str_LUCPaymentEntity})
            .Add({"MANAGERSDF", MainMdl.MYLanguage.Col_Manager})
            .Add({"FUNDTYPESDF", MainMdl.MYLanguage.Str_FundType})
            .Add({"INDEXSDF", MainMdl.MYLanguage.Str_Indexes})
            .Add({"CSHCOUNTERPARTYGROUP", MainMdl.MYLanguage.Str_CashCounterPartyGroup})
            .Add({"FUNDGRPSDF", MainMdl.MYLanguage.Str_FundGroup})
            .Add({"GLCHARTSDFNOBLOCK", MainMdl.MYLanguage.Str_UnblockedGLAccount})
            .Add({"LIMITCLASS", MainMdl.MYLanguage.Str_LimitClass})
            .Add({"CHKBIZDT", MainMdl.MYLanguage.Str_ReturnCurrentBizDate})
            .Add({"CHKBIZDT(LASTBIZDT)", MainMdl.MYLanguage.Str_ReturnLastBusinessDate})
            .Add({"CHKMTHEND(THISBIZDT)", MainMdl.MYLanguage.Str_ReturnCurrentMonthEnd})
            .Add({"CHKMTHEND(LASTMTH)", MainMdl.MYLanguage.Str_ReturnLastMonthEnd})
            .Add({"CHKDFSTARTDT", MainMdl.MYLanguage.Str_ReturnDefaultStart})
            .Add({"CHKDFENDDT", MainMdl.MYLanguage.Str_ReturnDefaultEnd})
            .Add({"PMTRECTYPESDF", MainMdl.MYLanguage.Str_PaymentRecType})
            .Add({"SBLCOUNTERPARTYSDF", MainMdl.MYLanguage.Str_SBLCounterParty})
            .Add({"LIMIT_FUNDGRPSDF", MainMdl.MYLanguage.Str_LimitFundGroup})
        End With

        SetCMB(RepCMBAutoParam, dt, "Code|Description", MainMdl.MYLanguage.Col_Code & "|" & MainMdl.MYLanguage.Col_Description, "0|0", 0, 0)
        cls.ReferalDataTypeObj(RepDataType)
        Dim v_DT As New DataTable

        ' These column names must match those that Save, LoadGrid and ReadParam read and write.
        v_DT = QuickDTColumn(v_DT, "Param|CaptionValue|Type|AutoValue|DefValue")
        grdMst.DataSource = v_DT
    End Sub
    ''' <summary>
    ''' The field initializer creates it before the constructor body runs, so it is ready when New
    ''' calls Init.
    ''' </summary>
    Private cls As New RptStandardSetting
    ''' <summary>
    ''' Builds the controls and localized texts, hooks the shared lookup handlers to cmbProcName and
    ''' CmbProcType, fills the type list, then calls Init.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ApplyUIText()
        ' Add any initialization after the InitializeComponent() call.
        Dim v_cboAllObj() As FendarenControls.FendarenLookUpEdit = {cmbProcName, CmbProcType}

        If IsNothing(v_cboAllObj) = False AndAlso v_cboAllObj.Length > 0 Then
            For Each objItm In v_cboAllObj
                ' Both lookups share one ButtonPressed handler and one ProcessNewValue handler,
                ' which act on the sender.
                AddHandler CType(objItm, DevExpress.XtraEditors.ButtonEdit).ButtonPressed, AddressOf comboControl_ButtonPressed
                AddHandler CType(objItm, DevExpress.XtraEditors.LookUpEditBase).ProcessNewValue, AddressOf comboControl_ProcessNewValue
            Next
        End If

        Dim dt As New DataTable

        ' The columns are named by the localized Col_Type and Col_Description strings, the same
        ' ones used as ValueMember and DisplayMember below. This makes the codes F, U, V, P and E
        ' the edit value that ReadParam and CmbProcType_EditValueChanged test.
        dt = QuickDTColumn(dt, MYLanguage.Col_Type & "|" & MYLanguage.Col_Description)
        With dt.Rows
            .Add({"F", MainMdl.MYLanguage.Col_Function})
            .Add({"U", MainMdl.MYLanguage.Col_Table})
            .Add({"V", MainMdl.MYLanguage.Col_View})
            .Add({"P", MainMdl.MYLanguage.Col_StoredProcedure})
            .Add({"E", MainMdl.MYLanguage.Col_ExportFile})

        End With


        With CmbProcType.Properties
            .DataSource = dt
            .DisplayMember = MainMdl.MYLanguage.Col_Description
            .ValueMember = MainMdl.MYLanguage.Col_Type
        End With
        Init()
    End Sub

    ''' <summary>
    ''' Shows the done message, resets the form with Init and re-enables btnSave, routing errors
    ''' through PresentationPolicy like the button handlers.
    ''' </summary>
    Sub AsyncCompleted(sender As Object, e As EventArgs)
        Try
            MessageBox.Show(MainMdl.MYLanguage.Str_Done, MainMdl.MYLanguage.Str_Successful, MessageBoxButtons.OK, MessageBoxIcon.Information)

            Init()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        Finally
            If btnSave.Enabled = False Then btnSave.Enabled = True
        End Try
    End Sub
#Region "LoadCMB"

    ''' <summary>
    ''' Loads a lookup's list from the service, choosing the query by the control's name, or by its
    ''' properties' name when that is empty. Only cmbProcName is handled; any other control keeps
    ''' its list. v_sKey and ov_sCriteria are passed straight to GetLookUpData.
    ''' </summary>
    Private Sub LoadCMB _
    ( _
        ByVal v_ObjCmb As System.Object, _
        Optional ByVal v_sKey As String = Nothing, _
        Optional ByVal ov_sCriteria As String = Nothing _
    )

        Dim str_Column, str_Key As String
        Dim v_DT As DataTable = New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
        str_Key = v_ObjCmb.name
        If Len(str_Key) = 0 Then str_Key = v_ObjCmb.properties.name
        Select Case UCase(str_Key)
            Case "CMBPROCNAME"
                str_Column = "qProcName|Type"
                v_DT = FendarenServices.UtilityService.GetLookUpData(str_Column, "aaAAARptUserRptProcSetting", v_sKey, ov_sCriteria, Nothing, "qProcName")

                ' With no match, Yes adds the typed name as a new entry of type V and clears the
                ' form. Init runs before SetCMB below, so Init clearing cmbProcName's data source
                ' does not undo that binding.
                If v_DT.Rows.Count = 0 Then
                    If MessageBox.Show(MainMdl.MYLanguage.Str_RecordNotFound & "! " & MainMdl.MYLanguage.Str_CreateNew, MainMdl.MYLanguage.Str_RecordNotFound, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        v_DT.Rows.Add({v_sKey, "V"})
                        Init()
                    End If

                End If
                SetCMB(v_ObjCmb, v_DT, str_Column, MainMdl.MYLanguage.Col_Name & "|" & MainMdl.MYLanguage.Col_Type, "0|0", 0, 0)
        End Select
    End Sub


#End Region
    ''' <summary>
    ''' Ellipsis reloads the full list and opens it, and the Right button opens FormStockWizard.
    ''' sender is late-bound, so ShowPopup resolves on the actual lookup at run time.
    ''' </summary>
    Private Sub comboControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)

        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then 'refresh data
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Right Then
                Dim v_FormStockWizard As New FormStockWizard
                v_FormStockWizard.Show()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Text that is not in the list is used as the search key to reload the list, which then opens.
    ''' </summary>
    Private Sub comboControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Free text typed in the auto-value editor is added to its lookup table as both code and
    ''' description, so a custom auto value becomes selectable.
    ''' </summary>
    Private Sub cmbSubSearch_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles RepCMBAutoParam.ProcessNewValue
        Dim v_DT As DataTable = RepCMBAutoParam.DataSource
        v_DT.Rows.Add(e.DisplayValue, e.DisplayValue)
        sender.SelectedText = e.DisplayValue
    End Sub
    ''' <summary>
    ''' Sets the localized captions, tooltips and column headers from MYLanguage; New calls it once.
    ''' </summary>
    Private Sub ApplyUIText()
        LabelControl2.Text = MainMdl.MYLanguage.Lbl_ProcedureName
        LabelControl6.Text = MainMdl.MYLanguage.Lbl_Type
        LblFileFormat.Text = MainMdl.MYLanguage.Lbl_TypeOfExportFile
        LblPath.Text = MainMdl.MYLanguage.Lbl_Path
        LblStartCol.Text = MainMdl.MYLanguage.Lbl_StartColumn
        LblStartRow.Text = MainMdl.MYLanguage.Lbl_StartRow
        LblFileName.Text = MainMdl.MYLanguage.Lbl_FileName
        ChkTemplate.Text = MainMdl.MYLanguage.Lbl_Template
        CheckFTP.Text = MainMdl.MYLanguage.Str_FTP
        LblUrl.Text = MainMdl.MYLanguage.Str_Url
        LblUser.Text = MainMdl.MYLanguage.Str_UserName
        LblPassword.Text = MainMdl.MYLanguage.Str_Password

        cmbProcName.SuperTip = GetSuperTips(MainMdl.MYLanguage.Stt_ProcedureName, MainMdl.MYLanguage.Stc_ProcedureName)
        CmbProcType.SuperTip = GetSuperTips(MainMdl.MYLanguage.Stt_ReportType, MainMdl.MYLanguage.Stc_ReportType)
        btnReadParam.SuperTip = GetSuperTips(MainMdl.MYLanguage.Stt_ReadQueryParameter, MainMdl.MYLanguage.Stc_ReadQueryParameter)
        btnCancel.SuperTip = GetSuperTips(MainMdl.MYLanguage.Stt_Clear, MainMdl.MYLanguage.Stc_ClearAllFields)
        btnSave.SuperTip = GetSuperTips(MainMdl.MYLanguage.Stt_Save, MainMdl.MYLanguage.Stc_Save)
        btnDelete.SuperTip = GetSuperTips(MainMdl.MYLanguage.Stt_Delete, MainMdl.MYLanguage.Stc_Delete)

        btnReadParam.Text = MainMdl.MYLanguage.Btn_ReadParam
        btnCancel.Text = MainMdl.MYLanguage.Btn_Clear
        btnSave.Text = MainMdl.MYLanguage.Btn_Save
        btnDelete.Text = MainMdl.MYLanguage.Btn_Delete

        GroupControl1.Text = MainMdl.MYLanguage.Hdr_ProcedureSetting
        Parameter.Caption = MainMdl.MYLanguage.Col_Parameter
        GridColumn2.Caption = MainMdl.MYLanguage.Col_Type
        DefValue.Caption = MainMdl.MYLanguage.Col_DefaultValue
        ParamValue.Caption = MainMdl.MYLanguage.Col_Value
        CaptionValue.Caption = MainMdl.MYLanguage.Col_Caption
    End Sub

    Private Sub CmbProcType_EditValueChanged(sender As Object, e As EventArgs) Handles CmbProcType.EditValueChanged
        ' Only type E shows the export-file controls (format, path, template box and file name);
        ' every other type hides them.
        If CmbProcType.EditValue Like "E" Then
            LblFileFormat.Visible = True
            LblPath.Visible = True
            CmbFileFormat.Visible = True
            CmbTemplatrPath.Visible = True
            ChkTemplate.Visible = True
            LblFileName.Visible = True
            txtFileName.Visible = True

        Else
            LblFileFormat.Visible = False
            LblPath.Visible = False
            CmbFileFormat.Visible = False
            CmbTemplatrPath.Visible = False
            ChkTemplate.Visible = False
            LblFileName.Visible = False
            txtFileName.Visible = False

        End If
    End Sub

    Private Sub ChkTemplate_CheckedChanged(sender As Object, e As EventArgs) Handles ChkTemplate.CheckedChanged, CmbFileFormat.EditValueChanged
        ' The first operand already needs the box ticked, so the test is true exactly when
        ' ChkTemplate is True, whatever the format. Template mode disables and clears the file
        ' name, and CSV also disables the start cell, since CSV picks a folder in
        ' CmbTemplatrPath_Click.
        If (ChkTemplate.EditValue Like True And (Trim(CmbFileFormat.Text) Like "XLS" Or Trim(CmbFileFormat.Text) Like "CSV")) Or ChkTemplate.EditValue Like True Then
            PanelTemplate.Visible = True
            txtFileName.Enabled = False
            txtFileName.Text = ""
            txtFileName.BackColor = Color.LightGray
            If Trim(CmbFileFormat.Text) Like "CSV" Then
                CalcCol.Enabled = False
                CalcRow.Enabled = False
            Else
                CalcCol.Enabled = True
                CalcRow.Enabled = True
            End If

        Else
            PanelTemplate.Visible = False
            txtFileName.Enabled = True
            txtFileName.BackColor = Color.White
        End If
        ' TXT takes no template: the box is unticked and the path cleared.
        If Trim(CmbFileFormat.Text) Like "TXT" Then
            ChkTemplate.EditValue = False
            CmbTemplatrPath.Text = ""
        End If


    End Sub

    ''' <summary>
    ''' CSV takes a folder from the folder dialog; XLS opens the file dialog, whose FileOk handler
    ''' records the chosen file; other formats do nothing.
    ''' </summary>
    Private Sub CmbTemplatrPath_Click(sender As Object, e As EventArgs) Handles CmbTemplatrPath.Click
        If Trim(CmbFileFormat.Text) = "CSV" Then
            FolderBrowserDialog1.ShowDialog()
            CmbTemplatrPath.EditValue = FolderBrowserDialog1.SelectedPath

        ElseIf Trim(CmbFileFormat.Text) = "XLS" Then
            OpenFileDialog1.ShowDialog()

        End If

    End Sub

    ''' <summary>
    ''' Opens the chosen file to check that it can be read, records its name as the template path
    ''' and closes the stream. A file that fails to open leaves the path unchanged.
    ''' </summary>
    Private Sub OpenFileDialog1_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        Try
            Dim MyStream As System.IO.Stream
            MyStream = OpenFileDialog1.OpenFile()
            CmbTemplatrPath.Text = OpenFileDialog1.FileName.ToString
            If (MyStream IsNot Nothing) Then
                MyStream.Close()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Ticking shows the FTP fields and loads the stored credentials. Unticking only hides them and
    ''' keeps their text, so Save may still write it.
    ''' </summary>
    Private Sub CheckFTP_CheckedChanged(sender As Object, e As EventArgs) Handles CheckFTP.CheckedChanged
        If CheckFTP.EditValue = True Then
            cmbFTP.Visible = True
            GetFTP()

        Else
            cmbFTP.Visible = False

        End If

    End Sub

    ''' <summary>
    ''' Fills URL, user and password from the FTPUPLOAD setting that Save stores as
    ''' url;user;password; a missing setting or an empty value clears the three fields. A non-empty
    ''' value needs at least two ";" separators, or the indexing below fails.
    ''' </summary>
    Private Sub GetFTP()

        Dim dt As New FendarenServiceRef.RS_Setting.dsClSetting._SettingDataTable
        dt = FendarenServiceRef.FendarenServices.SettingService.GetSettingByType("FTPUPLOAD")
        If dt.Rows.Count > 0 Then
            cmbFTP.Visible = True

            If dt(0).S_Value <> "" Then
                Dim v_sText() As String = Split(dt(0).S_Value, ";")
                txtUrl.Text = v_sText(0)
                txtUser.Text = v_sText(1)
                txtPassword.Text = v_sText(2)

            Else
                txtUrl.Text = ""
                txtUser.Text = ""
                txtPassword.Text = ""
            End If

        Else

            txtUrl.Text = ""
            txtUser.Text = ""
            txtPassword.Text = ""

        End If

    End Sub
End Class
