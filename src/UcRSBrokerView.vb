' Shows broker holdings for one stock in a grid. The user can narrow them by fund, counterparty
' and entity, enter CDS units to get variances, export to Excel and start an initial broker
' holding. Validating the stock combo loads DTBroker from RadarStockService, adds three working
' columns, applies the asset account type exclusion and binds the grid. The fund, counterparty and
' entity combos then build their lists from DTBroker's default view and rewrite its RowFilter when
' their values change, so their lists stay unloaded while DTBroker is Nothing. Each handler passes
' exceptions to ExceptionPolicy under "PresentationPolicy" and rethrows only when the policy
' returns True.
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices

Public Class UcRSBrokerView
    ''' <summary>
    ''' Broker view for the currently validated stock; Nothing until the stock combo is first
    ''' validated. Its DefaultView feeds both the grid and the lists of the three filter combos.
    ''' </summary>
    Dim DTBroker As RS_RadarStock.DsProEqtFo.sp_FoEqtHoldingMst_BrokerViewDataTable

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
        ' All four combos share the same ButtonPressed and ProcessNewValue handlers, which tell
        ' them apart by control Name; only the stock combo has its spin suppressed.
        AddHandler CmbStockCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbStockCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbStockCode.Spin, AddressOf CmbControl_Spin

        AddHandler CmbEntity.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbEntity.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        AddHandler CmbFundCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        AddHandler CmbCPCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbCPCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        Initial()

    End Sub

    Private Sub ApplyUIText()

        GrpStock.Text = MYLanguage.Hdr_StockInformation

        LblStockCode.Text = MYLanguage.Lbl_StockCode
        LblEntity.Text = MYLanguage.Lbl_EntityType
        LblFundCode.Text = MYLanguage.Lbl_FundCode
        LblCPCode.Text = MYLanguage.Lbl_CPCode

        gvColFundCode.Caption = MYLanguage.Col_FundCode
        gvColFundName.Caption = MYLanguage.Col_FundName
        gvColCpCode.Caption = MYLanguage.Col_CounterPartyCode
        gvColCpName.Caption = MYLanguage.Col_CounterPartyName
        gvColUnit.Caption = MYLanguage.Col_Unit
        gvColStockCode.Caption = MYLanguage.Col_StockCode
        gvColStockDesc.Caption = MYLanguage.Col_StockName
        gvColCDSNo.Caption = MYLanguage.Col_CDSAcc
        gvColAssetAccTypeDesc.Caption = MYLanguage.Col_AssetCodeDesc

        btnExcel.Text = MYLanguage.Btn_ExportToExcel
        btnInitial.Text = MYLanguage.Btn_Initial

        btnExcel.SuperTip = GetSuperTips(MYLanguage.Stt_Export, MYLanguage.Stc_ExportToExcel)
        btnInitial.SuperTip = GetSuperTips(MYLanguage.Stt_Initial, MYLanguage.Stc_InitialHoldingByBroker)
        CmbStockCode.SuperTip = GetSuperTips(MYLanguage.Stt_StockCode, MYLanguage.Stc_StockCode)
        CmbFundCode.SuperTip = GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
        CmbCPCode.SuperTip = GetSuperTips(MYLanguage.Stt_CounterPartyCode, MYLanguage.Stc_CounterPartyCode)
        CmbEntity.SuperTip = GetSuperTips(MYLanguage.Stt_CompanyId, MYLanguage.Stc_CompanyIdNew)

    End Sub

    ''' <summary>
    ''' Fills a lookup's list according to its upper-cased Name, with v_sKey narrowing the choices.
    ''' The stock list comes from the utility service; the other three are distinct values taken
    ''' from DTBroker's current default view, so rows hidden by the active RowFilter contribute
    ''' nothing.
    ''' </summary>
    Private Sub LoadCMB(v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional v_sKey As String = Nothing)

        Try

            Select Case UCase(v_ObjCmb.Name)
                Case "CMBSTOCKCODE"
                    QuickCMBLoad("STOCKSDF", v_ObjCmb, v_sKey)

                    ' Only EQT products are listed. An ALL row is inserted at index 0 so it shows
                    ' first; choosing it makes the Validated handler query every stock.
                    Dim DTCMB = FendarenServices.UtilityService.GetLookUpData("qStockCode|StockName", "aaAAASecuritySdf", v_sKey, "qProductType='EQT'")
                    Dim dr As DataRow = DTCMB.NewRow
                    dr("qStockCode") = "ALL"
                    dr("StockName") = "ALL STOCK"
                    DTCMB.Rows.InsertAt(dr, 0)

                    SetCMB(v_ObjCmb, DTCMB, "qStockCode|StockName", "Stock ID | Stock Name", "100|250")

                Case "CMBFUNDCODE"
                    If DTBroker IsNot Nothing Then
                        CmbFundCode.SetMyValue("")

                        Dim DVTemp As DataTable
                        ' ToTable(True, ...) keeps one row per distinct code and name pair among
                        ' the visible rows; for example, three holdings of fund F1 give a single
                        ' F1 entry.
                        DVTemp = DTBroker.DefaultView.ToTable(True, "qFundCode", "FundName")

                        If DVTemp.Rows.Count > 0 Then
                            ' The key matches anywhere in code or name; an empty key lists
                            ' everything. When nothing matches, the list is left empty.
                            Dim DRMatch As DataRow() = DVTemp.Select("qFundCode like '%" & Replace(v_sKey & "", "'", "''") & "%' OR FundName like '%" & Replace(v_sKey & "", "'", "''") & "%'")
                            SetCMB(v_ObjCmb, If(DRMatch.Length > 0, DRMatch.CopyToDataTable, DVTemp.Clone), "qFundCode|FundName", "Fund Code | Fund Name", "100|250")
                        End If
                    End If

                Case "CMBCPCODE"
                    If DTBroker IsNot Nothing Then
                        CmbCPCode.SetMyValue("")

                        Dim DVTemp As DataTable
                        DVTemp = DTBroker.DefaultView.ToTable(True, "qCPCode", "CPName")

                        If DVTemp.Rows.Count > 0 Then
                            ' Same matching as the fund list, on counterparty code or name; single
                            ' quotes in the key are doubled so a key such as O'B stays a valid
                            ' Select expression.
                            Dim DRMatch As DataRow() = DVTemp.Select("qCPCode like '%" & Replace(v_sKey & "", "'", "''") & "%' OR CPName like '%" & Replace(v_sKey & "", "'", "''") & "%'")
                            SetCMB(v_ObjCmb, If(DRMatch.Length > 0, DRMatch.CopyToDataTable, DVTemp.Clone), "qCPCode|CPName", "CP Code | CP Name", "100|250")
                        End If
                    End If

                Case "CMBENTITY"

                    If DTBroker IsNot Nothing Then
                        CmbEntity.SetMyValue("")

                        Dim DVTemp As DataTable
                        ' The entity list has only the company id column, so the key is matched
                        ' against the id alone.
                        DVTemp = DTBroker.DefaultView.ToTable(True, "qCompanyID")

                        If DVTemp.Rows.Count > 0 Then
                            Dim DRMatch As DataRow() = DVTemp.Select("qCompanyID like '%" & Replace(v_sKey & "", "'", "''") & "%'")
                            SetCMB(v_ObjCmb, If(DRMatch.Length > 0, DRMatch.CopyToDataTable, DVTemp.Clone), "qCompanyID", "Entity", "100")
                        End If
                    End If


            End Select

        Catch ex As Exception
            ' HandleException returning True means the policy asks for the exception to be
            ' rethrown; otherwise it is swallowed here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Empties only the named filter combo; the stock combo has no case here, so Delete leaves it
    ''' unchanged.
    ''' </summary>
    Private Sub ClearFilter(v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional v_sKey As String = Nothing)

        Try

            Select Case UCase(v_ObjCmb.Name)
                Case "CMBENTITY"
                    CmbEntity.SetMyValue("")
                Case "CMBFUNDCODE"
                    CmbFundCode.SetMyValue("")
                Case "CMBCPCODE"
                    CmbCPCode.SetMyValue("")

            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)

        Try
            ' OK loads the full list with no key and opens it; Ellipsis blanks EditValue directly;
            ' Search does nothing; Delete goes through ClearFilter.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.OK Then
                LoadCMB(sender, Nothing)
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                sender.EditValue = ""
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Search Then

            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
                ClearFilter(sender, Nothing)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)

        Try
            ' sender is late bound. An empty Text equals Nothing in VB string comparison, so blank
            ' input skips the reload; otherwise the typed text becomes the search key and the
            ' popup reopens with the matches.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub CmbControl_Spin(sender As Object, e As DevExpress.XtraEditors.Controls.SpinEventArgs)
        ' Cancels the editor's spin so the stock code changes only by picking or typing.
        e.Handled = True
    End Sub

    Private Sub Initial()
        LblStockName.Text = ""
    End Sub

    ''' <summary>
    ''' True when the service returns at least one broker position row with the start flag set. If a
    ''' handled exception is not rethrown, the function ends without a Return and yields False.
    ''' </summary>
    Private Function InitialCheck() As Boolean

        Try

            Dim dtCheck As New RS_RadarStock.DsProEqtFo.FoEqtPositionMst_BrokerDataTable

            dtCheck = RadarStockService.GetFoEqtPositionMst_BrokerByStartFlag(True)

            If dtCheck.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Function

    Private Sub CmbStockCode_Validated(sender As Object, e As EventArgs) Handles CmbStockCode.Validated

        Try

            ' The setting is a comma-separated list of asset account types to hide, upper-cased;
            ' for example "ab,cd" becomes the filter "qAssetAccType Not In ('AB','CD')".
            Dim stBreakField As String = FendarenServices.UtilityService.GetCompanySetting("ExcludedAssetAccTypeInBrokerView").ToUpper

            LblStockName.Text = FendarenServices.UtilityService.GetDesc("StockName", "aaAAASecuritySdf", "qStockCode", CmbStockCode.Text, "")

            ' The ALL choice is sent as "%%" rather than as the literal text.
            DTBroker = RadarStockService.GetBrokerViewByStockCode(IIf(CmbStockCode.Text = "ALL", "%%", CmbStockCode.Text))

            GridBrokerView.DataSource = Nothing

            ' Three working columns that the service does not supply: AsPerCDS holds user-entered
            ' CDS units, Variances holds Unit minus AsPerCDS, and Checking holds the text True or
            ' False.
            Dim variances As New DataColumn("AsPerCDS", GetType(Double))
            DTBroker.Columns.Add(variances)

            Dim asPerCDS As New DataColumn("Variances", GetType(Double))
            DTBroker.Columns.Add(asPerCDS)

            Dim Checking As New DataColumn("Checking", GetType(String))
            DTBroker.Columns.Add(Checking)

            ' Every row starts at 0, 0 and "False", so a row stays unchecked until a CDS value
            ' equal to its Unit is entered.
            For i As Integer = 0 To DTBroker.Rows.Count - 1
                DTBroker(i)("AsPerCDS") = 0
                DTBroker(i)("Variances") = 0
                DTBroker(i)("Checking") = "False"
            Next

            ' Resetting RowFilter to the exclusion alone drops any earlier fund, counterparty or
            ' entity condition; the three combos are blanked afterwards to match.
            DTBroker.DefaultView.RowFilter = "qAssetAccType Not In ('" & stBreakField.Replace(",", "','") & "')"

            ' The grid follows DTBroker.DefaultView, so later RowFilter changes reach it.
            GridBrokerView.DataSource = DTBroker

            GridView.BestFitColumns()

            CmbEntity.SetMyValue("")
            CmbFundCode.SetMyValue("")
            CmbCPCode.SetMyValue("")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub btnExcel_Click(sender As Object, e As EventArgs) Handles btnExcel.Click

        Try

            Dim sfdr As New SaveFileDialog

            ' If the dialog is cancelled, FileName stays empty and nothing is exported.
            sfdr.Filter = "Excel file|*.xls"
            sfdr.ShowDialog()

            If sfdr.FileName <> "" Then
                GridBrokerView.ExportToXls(sfdr.FileName)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub btnInitial_Click(sender As Object, e As EventArgs) Handles btnInitial.Click

        Try

            ' Blocks a second initiation. The initiation form runs modally and is disposed when
            ' the Using block ends.
            If InitialCheck() Then
                MessageBox.Show("Holding by broker already been initiated.", MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            Using FormInitial As New FormRadarStockInitialBrokerHolding
                FormInitial.ShowDialog()
            End Using

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub UcRSBrokerView_Load(sender As Object, e As EventArgs) Handles Me.Load

        Try
            ' Button visibility is decided only on Load, so it does not change after the
            ' initiation dialog closes until the control loads again.
            If InitialCheck() Then
                btnInitial.Visible = False
            Else
                btnInitial.Visible = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub Filter_EditValueChanged(sender As Object, e As EventArgs) Handles CmbFundCode.EditValueChanged, CmbCPCode.EditValueChanged, CmbEntity.EditValueChanged

        Try
            ' The filter is rebuilt only once a stock code has been entered.
            If CmbStockCode.Text <> "" Then

                ' A blank combo compares the column with itself, e.g. fund F1 alone adds
                ' "qFundCode = 'F1' AND qCPCode = qCPCode AND qCompanyID = qCompanyID" after the
                ' asset account type exclusion.
                Dim stBreakField As String = FendarenServices.UtilityService.GetCompanySetting("ExcludedAssetAccTypeInBrokerView").ToUpper
                DTBroker.DefaultView.RowFilter = "qAssetAccType Not In ('" & stBreakField.Replace(",", "','") & "') AND qFundCode = " & IIf(CmbFundCode.Text = "", "qFundCode", "'" & CmbFundCode.EditValue & "'") & " AND qCPCode = " & IIf(CmbCPCode.Text = "", "qCPCode", "'" & CmbCPCode.EditValue & "'") & " AND qCompanyID = " & IIf(CmbEntity.Text = "", "qCompanyID", "'" & CmbEntity.EditValue & "'")

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub GridView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView.CellValueChanged

        Try
            ' Null edits are ignored entirely, including the rebind below.
            If IsDBNull(e.Value) = False Then
                If e.Column.Name = "gvColAsPerCDS" Then
                    Dim drCDS As DataRow = GridView.GetDataRow(e.RowHandle)
                    drCDS("AsPerCDS") = e.Value
                    ' For example, Unit 1000 with 950 entered gives a variance of 50 and Checking
                    ' "False"; entering 1000 gives 0 and "True". The arithmetic is late bound on
                    ' DataRow values.
                    drCDS("Variances") = drCDS("Unit") - e.Value

                    If drCDS("Variances") <> 0 Then
                        drCDS("Checking") = "False"
                    Else
                        drCDS("Checking") = "True"
                    End If

                End If

                ' Rebinds after a non-null edit in any column, though only the CDS column
                ' recomputes fields. DTBroker and its DefaultView RowFilter are reused, so the
                ' current filter stays in force.
                GridBrokerView.DataSource = Nothing
                GridBrokerView.DataSource = DTBroker
                GridView.BestFitColumns()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
End Class
