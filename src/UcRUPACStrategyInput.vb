' Edits the percentage split of each fund across the investment pools of one pool group on a value
' date. The grid has a cash pool, pools 2 to 10 and, when the group has more than ten pools, extra
' Pool11-onward columns. Browsing resets the columns, asks the service for the pool count, adds
' the extra columns and extends the Total expression, renames columns from the pool details, then
' loads the data and splits each row's pipe-delimited ExtraPool text into the extra columns.
' Saving requires every row's Total to equal 100, then writes Total into PoolTotal and joins the
' extra columns back into ExtraPool before sending the table. iPoolNo, set by AddNewColumn, drives
' both loading and saving, and the pool ID and date captured at load time decide where a save
' goes.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports DevExpress.XtraEditors

Public Class UcRUPACStrategyInput

    ''' <summary>
    ''' Number of pools in the selected group; AddNewColumn replaces it from the service on each
    ''' browse. Values above 10 mean extra columns are needed, and values below 10 hide unused fixed
    ''' columns.
    ''' </summary>
    Dim iPoolNo As Integer = 10 'Assume default # of pool is 10
    Dim DT As DataTable = New DataTable
    ''' <summary>
    ''' Business date is fetched once when the control is created, and Initialize resets the date
    ''' picker to it each time.
    ''' </summary>
    Dim dtBizdate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Dim C_User As String = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
    Dim sMesg As String = ""
    ''' <summary>
    ''' Pool ID and date that the grid data was last loaded for; SaveFundStrategy writes them back
    ''' into the editors so a save targets the loaded data, not whatever the user changed
    ''' afterwards.
    ''' </summary>
    Dim oLoadedPoolID As Object
    Dim oLoadedDate As Object

    ''' <summary>
    ''' Sets every caption and tooltip from the language resources; the fixed pool columns are
    ''' numbered 2 to 10 because the first pool is the cash pool.
    ''' </summary>
    Private Sub ApplyUIText()
        lblPoolID.Text = MYLanguage.Lbl_PoolID
        lblValueDate.Text = MYLanguage.Lbl_ValueDate

        gccuFundCode.Caption = MYLanguage.Col_uFundCode
        gccCloseFlag.Caption = MYLanguage.Col_CloseFlag
        gccTotal.Caption = MYLanguage.Col_Total & " (%)"
        
        gccCashPool.Caption = MYLanguage.Str_CashPool
        gccPool2.Caption = MYLanguage.Str_Pool & " 2"
        gccPool3.Caption = MYLanguage.Str_Pool & " 3"
        gccPool4.Caption = MYLanguage.Str_Pool & " 4"
        gccPool5.Caption = MYLanguage.Str_Pool & " 5"
        gccPool6.Caption = MYLanguage.Str_Pool & " 6"
        gccPool7.Caption = MYLanguage.Str_Pool & " 7"
        gccPool8.Caption = MYLanguage.Str_Pool & " 8"
        gccPool9.Caption = MYLanguage.Str_Pool & " 9"
        gccPool10.Caption = MYLanguage.Str_Pool & " 10"

        btnChangeDate.Text = MYLanguage.Btn_ChangeDate
        btnBrowse.Text = MYLanguage.Btn_Browse
        btnCancel.Text = MYLanguage.Btn_Cancel
        btnSave.Text = MYLanguage.Btn_Save

        grpStrategyInfo.Text = MYLanguage.Hdr_uFundStrategyInfo
        grpFundStrategy.Text = MYLanguage.Hdr_InvestmentPools
        gcValidation.Text = MYLanguage.Hdr_Validation

        cmbPoolID.SuperTip = GetSuperTips(MYLanguage.Str_PoolID, MYLanguage.Str_SelectPoolID)
        dtpStrategyDate.SuperTip = GetSuperTips(MYLanguage.Col_ValueDate, MYLanguage.Stc_ValueDate)
        btnChangeDate.SuperTip = GetSuperTips(MYLanguage.Btn_ChangeDate, MYLanguage.Stc_MACChangeStrategyDate)
        btnBrowse.SuperTip = GetSuperTips(MYLanguage.Stt_Browse, MYLanguage.Stc_MACViewFundStrategy)
        btnCancel.SuperTip = GetSuperTips(MYLanguage.Stt_Cancel, MYLanguage.Stc_Reset)
        btnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_SaveUFundStrategy)
    End Sub


    ''' <summary>
    ''' The combo's ellipsis and typed-text events are wired by hand here, then Initialize puts the
    ''' control in its empty starting state.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ApplyUIText()

        AddHandler cmbPoolID.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbPoolID.ProcessNewValue, AddressOf comboControl_ProcessNewValue

        Initialize()
    End Sub

    ''' <summary>
    ''' Resets the screen to an empty, unloaded state: it clears the pool selection, restores the
    ''' business date, drops the grid data and remarks, and restores the ten fixed columns. The
    ''' loaded pool and date are recaptured so they match the cleared editors.
    ''' </summary>
    Private Sub Initialize()
        Try
            cmbPoolID.Text = ""
            dtpStrategyDate.DateTime = CDate(dtBizdate)
            oLoadedPoolID = cmbPoolID.EditValue
            oLoadedDate = dtpStrategyDate.EditValue

            gcFundStrategy.DataSource = Nothing

            lstRemarks.Items.Clear()

            grpFundStrategy.Text = MYLanguage.Hdr_InvestmentPools
            InitializeGridCols()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Initialize()
    End Sub

    ''' <summary>
    ''' Browse order matters. Leftover extra columns are removed first, AddNewColumn then sets
    ''' iPoolNo, GetPoolDetails uses iPoolNo to hide columns, and ImportFundStrategy uses it to add
    ''' matching DataTable columns.
    ''' </summary>
    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Try
            If cmbPoolID.Text = "" Then
                MessageBox.Show(MYLanguage.Str_SelectPoolID, MYLanguage.Str_NoSelection, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            'INITIALIZE GRID COLS
            InitializeGridCols()

            'ADD NEW COLUMNS IF THERE IS MORE THAN 10 POOL
            AddNewColumn()

            GetPoolDetails()

            ImportFundStrategy()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Save runs only when validation passes; UpdateGridView must run before SaveFundStrategy so
    ''' PoolTotal and ExtraPool hold the current grid values.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Try
            ' This local Boolean hides the class-level sMesg string, which SaveFundStrategy still
            ' uses for the service's reply. ValidatePoolTotal sets it True when any row fails.
            Dim sMesg As Boolean
            ValidatePoolTotal(sMesg)

            'Validate Pool
            If sMesg = False Then 'IF PASSED VALIDATION
                UpdateGridView()
                SaveFundStrategy()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub comboControl_ButtonPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Only the ellipsis button loads the list; LoadCMB is called with no key, so the whole
            ' list is shown.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub comboControl_ProcessNewValue(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Typed text becomes the search key, so the popup lists only matching pool IDs.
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

    ''' <summary>
    ''' Fills a combo with lookup data chosen by the control's name, compared in upper case. Only
    ''' the pool ID combo is handled; any other control is ignored.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)

        Try
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBPOOLID"
                    Dim DT_PoolID As New DataTable

                    ' The key is wrapped in % wildcards; when no key is given, concatenating
                    ' Nothing yields "%%".
                    DT_PoolID = FendarenServiceRef.FendarenServices.AssetClassPricingService.GetPoolID("%" & v_sKey & "%")
                    ' Two display columns are set up, pool ID and its name, with widths 100 and
                    ' 250 matching the pipe-separated field list.
                    SetCMB(v_ObjCmb, DT_PoolID, "qPoolID|PoolIDName", MYLanguage.Str_PoolID & "|" & MYLanguage.Str_PoolIDName, "100|250", 0, 0)
            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub


    ''' <summary>
    ''' Loads the strategy rows for the selected date and pool, then spreads the ExtraPool text over
    ''' Pool11 onward so the grid's extra columns can bind to them.
    ''' </summary>
    Public Sub ImportFundStrategy()
        Try

            DT = FendarenServiceRef.FendarenServices.AssetClassPricingService.GetFundStrategy(dtpStrategyDate.DateTime, cmbPoolID.Text)

            'modification begin
            Dim cols As DataColumn
            ' Adds one Double column per pool above ten; with iPoolNo 12, Pool11 and Pool12 are
            ' added, and with 10 or fewer the loop does not run.
            For i As Integer = 11 To iPoolNo
                'colum name
                cols = New DataColumn("Pool" & i, GetType(System.Double))
                DT.Columns.Add(cols)
            Next


            'add the value of pool 11 - onwards
            Dim sTemp As String
            Dim iTemp As Integer, sItem As Double
            If iPoolNo > 10 Then
                For i As Integer = 0 To DT.Rows.Count - 1
                    ' ExtraPool holds the extra pool values joined with "|"; each pass takes the
                    ' text before the first pipe and keeps the rest for the next column.
                    sTemp = DT(i)("ExtraPool")
                    For j As Integer = 11 To iPoolNo
                        ' Example: "5|10" with iPoolNo 12 becomes "5|10|", giving Pool11 = 5 with
                        ' "10|" left over, then Pool12 = 10. An empty ExtraPool sets every extra
                        ' column to 0.
                        If sTemp <> "" Then
                            sTemp = Trim(sTemp)
                            sTemp = sTemp & "|"
                            iTemp = InStr(sTemp, "|")
                            sItem = Strings.Left(sTemp, iTemp - 1)
                            DT(i)("Pool" & j) = sItem
                            sTemp = Strings.Right(sTemp, Len(sTemp) - iTemp)
                        Else
                            DT(i)("Pool" & j) = 0
                        End If
                    Next
                Next
            End If
            'modification end

            gcFundStrategy.DataSource = DT
            gvFundStrategy.BestFitColumns()

            'add new col
            gvFundStrategy.Columns.AddField("Total")

            ' The group header shows which pool and date are loaded, and the loaded values are
            ' recorded for SaveFundStrategy.
            grpFundStrategy.Text = MYLanguage.Hdr_InvestmentPools & ": " & cmbPoolID.Text & " - " & dtpStrategyDate.DateTime
            oLoadedPoolID = cmbPoolID.EditValue
            oLoadedDate = dtpStrategyDate.EditValue
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try


    End Sub

    ''' <summary>
    ''' Sends the bound table to the service under the loaded pool and date, shows the service
    ''' message when the update returns True, then reloads so the grid shows the stored data.
    ''' </summary>
    Private Sub SaveFundStrategy()
        Try
            DT = gcFundStrategy.DataSource
            ' Saves under the pool group and date the grid was loaded for.
            cmbPoolID.SetMyValue(oLoadedPoolID)
            dtpStrategyDate.EditValue = oLoadedDate
            If FendarenServiceRef.FendarenServices.AssetClassPricingService.UpdateFundStrategy(dtpStrategyDate.EditValue, DT, cmbPoolID.EditValue, sMesg) Then
                MessageBox.Show(sMesg, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            ImportFundStrategy()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Prepares each grid row for saving by copying the computed Total and packing the extra pool
    ''' columns into ExtraPool, the reverse of the split in ImportFundStrategy.
    ''' </summary>
    Private Sub UpdateGridView()
        Try
            Dim sExtraPool As String
            'LOOP EACH DT ROW 
            For i As Integer = 0 To gvFundStrategy.RowCount - 1
                With gvFundStrategy
                    sExtraPool = ""
                    ' Total is an unbound expression column, so its value is copied into the bound
                    ' PoolTotal column to be stored with the row.
                    .SetRowCellValue(i, gccPoolTotal, .GetRowCellValue(i, gccTotal))

                    'START CONCATENATE EXTRA POOL VALUE
                    If iPoolNo > 10 Then
                        For j As Integer = 11 To iPoolNo
                            ' Example: Pool11 = 5 and Pool12 = 10 build "5|10|", and removing the
                            ' last character leaves "5|10".
                            sExtraPool = sExtraPool & CStr(.GetRowCellValue(i, "Pool" & j)) & "|"
                        Next
                        'Modification Begin
                        sExtraPool = Trim(sExtraPool)
                        sExtraPool = Strings.Left(sExtraPool, Len(sExtraPool) - 1)
                        .SetRowCellValue(i, gccExtraPool, sExtraPool)
                        'Modification End
                    End If
                End With
            Next
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Checks every grid row and returns True in v_bMesg when at least one row's Total is not
    ''' exactly 100, listing the failing fund codes in lstRemarks.
    ''' </summary>
    Private Sub ValidatePoolTotal(ByRef v_bMesg As Boolean)

        Try
            Dim iTotRow As Integer = gvFundStrategy.RowCount - 1
            Dim iErrorRow As Integer = 0
            Dim dTotal As Decimal
            Dim sFundShortName As String

            lstRemarks.Items.Clear()

            For iRow As Integer = 0 To iTotRow

                With gvFundStrategy
                    sFundShortName = .GetRowCellValue(iRow, gccuFundCode)
                    dTotal = .GetRowCellValue(iRow, gccTotal)
                End With

                lstRemarks.SelectedIndex = -1

                ' The comparison is exact: a row of 40 + 60 passes, while 40 + 50 adds a line
                ' showing its fund code and 90 %. The heading line is added only before the first
                ' failing row.
                If dTotal <> 100 Then
                    iErrorRow = iErrorRow + 1
                    If iErrorRow = 1 Then
                        lstRemarks.Items.Add(MYLanguage.Str_MACStrategyValidationMsg & ": ")
                    End If
                    lstRemarks.Items.Add(sFundShortName & " : " & MYLanguage.Str_PoolTotal & " = " & dTotal & " %")
                End If

            Next
            lstRemarks.SelectedIndex = -1

            If iErrorRow <> 0 Then
                MessageBox.Show(MYLanguage.Str_MsgDataValidationFail, MYLanguage.Str_ValidationError, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                v_bMesg = True
            Else
                v_bMesg = False
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Renames pool columns after the funds assigned to the group, by matching each detail row's
    ''' Pools value to a grid field name, and hides fixed columns beyond the group's pool count.
    ''' </summary>
    Public Sub GetPoolDetails()
        Try
            Dim DT_PoolName As New FendarenServiceRef.RS_AssetClassPricingService.DsProGenAc.BoAAAACFundPoolAssignedDataTable
            DT_PoolName = FendarenServiceRef.FendarenServices.AssetClassPricingService.GetPoolDetails(cmbPoolID.EditValue, "%%")

            'GET FUND POOL NAME
            If DT_PoolName.Rows.Count > 0 Then

                For i As Integer = 0 To DT_PoolName.Rows.Count - 1
                    For Each c As DevExpress.XtraGrid.Columns.GridColumn In Me.gvFundStrategy.Columns
                        If c.FieldName = DT_PoolName(i).Pools Then
                            c.Caption = DT_PoolName(i).qFundCode & " (%)"
                            c.ToolTip = DT_PoolName(i).Pools & ": " & DT_PoolName(i).Description
                        End If
                    Next
                Next

                ' With iPoolNo 6, Pool7 to Pool10 are hidden; with 10 or more the loop does not
                ' run. InitializeGridCols makes them visible again on the next browse.
                For i As Integer = iPoolNo + 1 To 10
                    gvFundStrategy.Columns("Pool" & i).Visible = False
                Next
            Else
                ' When the group has no assigned pools, the user is told and the columns keep
                ' their default captions.
                MessageBox.Show(MYLanguage.Str_MACAssignedFund, MYLanguage.Str_FundSetting, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Removes any Pool11-onward columns left from an earlier browse, using the current column
    ''' count as the search limit. It then restores CashPool at visible index 2 and Pool i at index
    ''' i + 1, and makes Total sum the ten fixed columns only.
    ''' </summary>
    Public Sub InitializeGridCols()
        Dim iTotalPool As Integer = gvFundStrategy.Columns.Count
        Dim gccCol As New DevExpress.XtraGrid.Columns.GridColumn
        For i As Integer = 11 To iTotalPool
            If Not gvFundStrategy.Columns.ColumnByFieldName("Pool" & i) Is Nothing Then
                gccCol = gvFundStrategy.Columns.ColumnByFieldName("Pool" & i)
                gvFundStrategy.Columns.Remove(gccCol)
            End If
        Next

        gvFundStrategy.Columns.Item("CashPool").Visible = True
        gvFundStrategy.Columns.Item("CashPool").Caption = MYLanguage.Str_CashPool
        gvFundStrategy.Columns.Item("CashPool").VisibleIndex = 2

        For i = 2 To 10
            gvFundStrategy.Columns.Item("Pool" & i).Visible = True
            gvFundStrategy.Columns.Item("Pool" & i).Caption = MYLanguage.Str_Pool & " " & i
            gvFundStrategy.Columns.Item("Pool" & i).VisibleIndex = (i + 1)
        Next

        'Assign New UnboundExpression to include new pool group
        gccTotal.UnboundExpression = "[CashPool]" & "+" &
            "[Pool2]" & "+" & _
               "[Pool3]" & "+" & _
               "[Pool4]" & "+" & _
               "[Pool5]" & "+" & _
               "[Pool6]" & "+" & _
               "[Pool7]" & "+" & _
               "[Pool8]" & "+" & _
               "[Pool9]" & "+" & _
               "[Pool10]"

    End Sub

    ''' <summary>
    ''' Fetches the group's pool count into iPoolNo and, when it exceeds 10, adds a numeric grid
    ''' column for each extra pool. These continue the visible index sequence, with Pool11 at 12.
    ''' </summary>
    Public Sub AddNewColumn()
        Try
            Dim sTempStr As String
            iPoolNo = FendarenServiceRef.FendarenServices.AssetClassPricingService.GetTotPoolNo(cmbPoolID.EditValue)
            sTempStr = ""
            If iPoolNo > 10 Then
                For i As Integer = 11 To iPoolNo
                    Dim gcCol As New DevExpress.XtraGrid.Columns.GridColumn
                    gvFundStrategy.Columns.Add(gcCol)
                    gcCol.Caption = MYLanguage.Str_Pool & " " & i & " (%)"
                    gcCol.FieldName = "Pool" & i
                    gcCol.Visible = True
                    gcCol.VisibleIndex = i + 1
                    gcCol.DisplayFormat.FormatType = FormatType.Numeric
                    gcCol.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
                    ' Builds the extra terms for Total; with iPoolNo 12 it adds
                    ' "+[Pool11]+[Pool12]" after Pool10.
                    sTempStr = sTempStr & "+[Pool" & i & "]"
                Next
                sTempStr = LTrim(RTrim(sTempStr))
                gccTotal.UnboundExpression = "[CashPool]" & "+" &
                     "[Pool2]" & "+" & _
                        "[Pool3]" & "+" & _
                        "[Pool4]" & "+" & _
                        "[Pool5]" & "+" & _
                        "[Pool6]" & "+" & _
                        "[Pool7]" & "+" & _
                        "[Pool8]" & "+" & _
                        "[Pool9]" & "+" & _
                        "[Pool10]" & sTempStr
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Opens the change-date dialog modally; the Using block disposes the form when it closes, and
    ''' nothing is read back from it here.
    ''' </summary>
    Private Sub btnChangeDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeDate.Click
        Using aFrmACChangeValDate As New FormACChangeValDate()
            aFrmACChangeValDate.ShowDialog()
        End Using

    End Sub

End Class
