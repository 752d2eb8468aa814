' A DevExpress user control for running transaction uploads in one of two modes chosen in
' CmbIntExt. Index 0 is internal and shows a fixed list of upload types. Index 1 is external: it
' lists managers from the SDF service, looks for each manager's Excel file, loads it with
' LoadDataFromExcel, and counts the transactions already posted for the business date. CmbCycle
' sets the business date through the utility service and reloads the grid for the current mode.
' BtnProcess_Click validates and asks for confirmation, adding a short-selling prompt when
' bShortSelling is set, then calls RunProcess. Every method sends exceptions to ExceptionPolicy
' with "PresentationPolicy" and rethrows only when that policy returns True.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns

Partial Public Class UcRPTranProcess
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' The Excel application object is created by the field initializer, so it starts whenever an
    ''' instance of this control is built, before the constructor body runs.
    ''' </summary>
    Dim xlApp As Microsoft.Office.Interop.Excel.Application = New Microsoft.Office.Interop.Excel.Application

    ''' <summary>
    ''' These tables get their columns in the constructor, and LoadGridExt clears their rows at the
    ''' start of each external load, so any rows they hold come from the latest load only.
    ''' </summary>
    Dim DTBnd As New DataTable("BND")
    Dim DTCsh As New DataTable("CSH")
    Dim DTEqt As New DataTable("EQT")

    Dim sUTFlag As String = "%%"
    ''' <summary>
    ''' When True, BtnProcess_Click asks an extra Yes/No question before it continues.
    ''' CmbIntExt_SelectedIndexChanged resets it to False on every mode change.
    ''' </summary>
    Dim bShortSelling As Boolean = False


    ''' <summary>
    ''' InitializeComponent must run first because ApplyUIText and Init both work with the
    ''' designer-created controls. The table columns are added only after Init, which is harmless
    ''' because Init leaves CmbIntExt at -1 and so loads no external data.
    ''' </summary>
    Public Sub New()
        Try
            Call InitializeComponent()
            Call ApplyUIText()
            Call Init()

            'BND
            Dim dCol As DataColumn
            ' Each table's columns are added in a fixed order. The names must match what other
            ' code reads or writes by name.
            dCol = New DataColumn("qStockCode", GetType(String))
            DTBnd.Columns.Add(dCol)
            dCol = New DataColumn("qFundCode", GetType(String))
            DTBnd.Columns.Add(dCol)
            dCol = New DataColumn("TradeDate", GetType(Date))
            DTBnd.Columns.Add(dCol)
            dCol = New DataColumn("qTrnCode", GetType(String))
            DTBnd.Columns.Add(dCol)
            dCol = New DataColumn("FaceValue", GetType(Double))
            DTBnd.Columns.Add(dCol)
            dCol = New DataColumn("Cost", GetType(Double))
            DTBnd.Columns.Add(dCol)
            dCol = New DataColumn("Price", GetType(Double))
            DTBnd.Columns.Add(dCol)
            dCol = New DataColumn("Yield", GetType(Double))
            DTBnd.Columns.Add(dCol)
            dCol = New DataColumn("Proceed", GetType(Double))
            DTBnd.Columns.Add(dCol)
            dCol = New DataColumn("AccInt", GetType(Double))
            DTBnd.Columns.Add(dCol)
            dCol = New DataColumn("ValueDate", GetType(Date))
            DTBnd.Columns.Add(dCol)
            dCol = New DataColumn("Select", GetType(Boolean))
            DTBnd.Columns.Add(dCol)
            dCol = New DataColumn("MngCode", GetType(String))
            DTBnd.Columns.Add(dCol)
            dCol = New DataColumn("qCPCode", GetType(String))
            DTBnd.Columns.Add(dCol)

            'CSH
            dCol = New DataColumn("qTrnCode", GetType(String))
            DTCsh.Columns.Add(dCol)
            dCol = New DataColumn("qFundCode", GetType(String))
            DTCsh.Columns.Add(dCol)
            dCol = New DataColumn("qStockCode", GetType(String))
            DTCsh.Columns.Add(dCol)
            dCol = New DataColumn("TradeDate", GetType(Date))
            DTCsh.Columns.Add(dCol)
            dCol = New DataColumn("MaturityDate", GetType(Date))
            DTCsh.Columns.Add(dCol)
            dCol = New DataColumn("xCPCode", GetType(String))
            DTCsh.Columns.Add(dCol)
            dCol = New DataColumn("Rate", GetType(Double))
            DTCsh.Columns.Add(dCol)
            ' Unlike the bond table, where FaceValue is a Double, the cash table holds FaceValue
            ' as a String.
            dCol = New DataColumn("FaceValue", GetType(String))
            DTCsh.Columns.Add(dCol)
            dCol = New DataColumn("FoCshAccruedValuation", GetType(Integer))
            DTCsh.Columns.Add(dCol)
            dCol = New DataColumn("Select", GetType(Boolean))
            DTCsh.Columns.Add(dCol)
            dCol = New DataColumn("MngCode", GetType(String))
            DTCsh.Columns.Add(dCol)

            'EQT
            dCol = New DataColumn("qTrnCode", GetType(String))
            DTEqt.Columns.Add(dCol)
            dCol = New DataColumn("qFundCode", GetType(String))
            DTEqt.Columns.Add(dCol)
            dCol = New DataColumn("qStockCode", GetType(String))
            DTEqt.Columns.Add(dCol)
            dCol = New DataColumn("TradeDate", GetType(Date))
            DTEqt.Columns.Add(dCol)
            dCol = New DataColumn("AlloQty", GetType(Double))
            DTEqt.Columns.Add(dCol)
            dCol = New DataColumn("NetProceed", GetType(Double))
            DTEqt.Columns.Add(dCol)
            dCol = New DataColumn("BrokerageFee", GetType(Double))
            DTEqt.Columns.Add(dCol)
            dCol = New DataColumn("ClearingFee", GetType(Double))
            DTEqt.Columns.Add(dCol)
            dCol = New DataColumn("StampDuty", GetType(Double))
            DTEqt.Columns.Add(dCol)
            dCol = New DataColumn("SettleDate", GetType(Date))
            DTEqt.Columns.Add(dCol)
            dCol = New DataColumn("AlloPrice", GetType(Double))
            DTEqt.Columns.Add(dCol)
            dCol = New DataColumn("GSTFee", GetType(Double))
            DTEqt.Columns.Add(dCol)
            dCol = New DataColumn("OtherFee", GetType(Double))
            DTEqt.Columns.Add(dCol)
            dCol = New DataColumn("qCPCode", GetType(String))
            DTEqt.Columns.Add(dCol)
            dCol = New DataColumn("Select", GetType(Boolean))
            DTEqt.Columns.Add(dCol)
            dCol = New DataColumn("MngCode", GetType(String))
            DTEqt.Columns.Add(dCol)

        Catch ex As Exception
            ' Throw with no argument rethrows the exception and keeps its original stack trace. If
            ' the policy returns False, the error is swallowed and the constructor returns with
            ' whichever tables were already built.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                ' re-throws the current exception
                Throw
            End If
        End Try
    End Sub

#Region "Process"
    Private Sub BtnProcess_Click(sender As Object, e As EventArgs) Handles BtnProcess.Click
        Try

            ' Validation runs before any prompt, so invalid input ends the click without showing a
            ' dialog.
            If DvpTranProcess.Validate Then
                Dim Automation As Boolean = False
                ' Automation becomes True only when the user answers Yes to the short-selling
                ' warning. If the flag is False, the warning is skipped entirely.
                If bShortSelling Then
                    If DevExpress.XtraEditors.XtraMessageBox.Show("Short selling detected, are you sure you want to proceed?", MainMdl.MYLanguage.Str_Warning, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                        Automation = True
                    End If
                End If
                ' Work continues only if no short selling is flagged or the user accepted the
                ' warning.
                If bShortSelling = False Or Automation = True Then

                    ' The list is cleared before the second confirmation, so it is emptied even if
                    ' the user then answers No.
                    Me.ListExtUpload.Items.Clear()
                    If DevExpress.XtraEditors.XtraMessageBox.Show(MYLanguage.Str_ConfirmTranProcess, MYLanguage.Stt_Process, System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                        ' The completed counter is reset to zero before each run.
                        Me.iCompletedCount = 0
                        If Me.CmbIntExt.SelectedIndex = 0 Then
                            ' In internal mode the provider is validated a second time just before
                            ' the checks on the selected rows.
                            If DvpTranProcess.Validate Then
                                'Internal Process
                                If Me.GvTranInt.RowCount = 0 Then
                                    DevExpress.XtraEditors.XtraMessageBox.Show(MYLanguage.Str_SelectProcessToRun, MYLanguage.Str_NoProcessSelected, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Exit Sub
                                Else
                                    ' At least one row of the internal grid's table must have
                                    ' iProcess set to 1. A grid with rows but none ticked shows
                                    ' the "no item selected" error and stops.
                                    If CType(Me.GridTranInt.DataSource, DataTable).Select("iProcess=1").Length = 0 Then
                                        DevExpress.XtraEditors.XtraMessageBox.Show(MYLanguage.Str_SelectItemToRun, MYLanguage.Str_NoItemSelected, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        Exit Sub
                                    End If
                                    Call RunProcess()
                                End If
                            Else
                                Exit Sub
                            End If

                        ElseIf CmbIntExt.SelectedIndex = 1 Then
                            ' External mode calls RunProcess without checking first that any
                            ' manager row is selected.
                            Call RunProcess()
                        Else
                            ' A mode index of -1, meaning nothing chosen, ends the click without
                            ' running anything.
                            Exit Sub
                        End If
                    Else
                        Exit Sub
                    End If
                Else
                    'Do nothing user choose no.
                End If
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                ' re-throws the current exception
                Throw
            End If
        End Try
    End Sub


    Private Sub CmbIntExt_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbIntExt.SelectedIndexChanged
        Try
            ' Switching mode clears any earlier short-selling flag, so the warning has to be
            ' raised again for the new mode.
            bShortSelling = False
            If Me.CmbIntExt.SelectedIndex = 0 Then

                ' If this assignment changes the cycle, CmbCycle_TextChanged also fires and
                ' reloads the grid, so the grid can load twice in one switch.
                Me.CmbCycle.SelectedIndex = 0
                Me.PnExternalManager.Visible = False
                Me.GridTranInt.Visible = True
                Me.GridTranExt.Visible = False
                Me.cmbUTFlag.SelectedIndex = 0
                ' The UT flag is editable only in internal mode. External mode resets it to index
                ' 0 and locks it.
                Me.cmbUTFlag.Enabled = True
                Call LoadGridInt()
            ElseIf Me.CmbIntExt.SelectedIndex = 1 Then
                Me.PnExternalManager.Visible = True
                Me.CmbCycle.SelectedIndex = 0
                Me.GridTranExt.Visible = True
                Me.GridTranInt.Visible = False
                Me.cmbUTFlag.SelectedIndex = 0
                Me.cmbUTFlag.Enabled = False
                Call LoadGridExt()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                ' re-throws the current exception
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbCycle_TextChanged(sender As Object, e As EventArgs) Handles CmbCycle.TextChanged
        Try
            ' The business date comes from the service, using the cycle index and 0. The grid is
            ' then rebuilt for whichever mode is active; if no mode is chosen, nothing is loaded.
            Me.DtBizDate.DateTime = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(Me.CmbCycle.SelectedIndex, 0)
            If Me.CmbIntExt.SelectedIndex = 0 Then
                Call LoadGridInt()
            ElseIf Me.CmbIntExt.SelectedIndex = 1 Then
                Call LoadGridExt()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                ' re-throws the current exception
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnMapFundCode_Click(sender As Object, e As EventArgs) Handles BtnMapFundCode.Click
        Try
            ' The Using block disposes the dialog as soon as ShowDialog returns.
            Using Frm As New FormCTMMapFundList
                Frm.ShowDialog()
            End Using
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                ' re-throws the current exception
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnMapCashStockCode_Click(sender As Object, e As EventArgs) Handles BtnMapCashStockCode.Click
        Try
            Using Frm As New FormEFMMapCashCPList
                Frm.ShowDialog()
            End Using
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                ' re-throws the current exception
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "User Defined Function"
    Private Sub Init()
        Try
            Me.GridTranInt.DataSource = Nothing
            ' Setting both combos to -1 leaves no mode or cycle selected. The mode handler then
            ' does nothing apart from resetting bShortSelling.
            Me.CmbCycle.SelectedIndex = -1
            Me.CmbIntExt.SelectedIndex = -1
            ' The date is set from a string by implicit conversion. It stays until a cycle change
            ' sets it through the service.
            Me.DtBizDate.DateTime = "01-Jan-3000"
            Me.GridTranExt.Visible = False
            Me.GridTranExt.Dock = DockStyle.Fill
            Me.GridTranInt.Dock = DockStyle.Fill
            Me.cmbUTFlag.SelectedIndex = -1

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                ' re-throws the current exception
                Throw
            End If
        End Try
    End Sub


    Private Sub LoadGridInt()
        Try
            Dim dtInt As New DataTable
            Me.GridTranInt.DataSource = Nothing
            ' The column spec order (Type, iProcess, Item, Status, Total, Done, Pending, Failed,
            ' qProductType, WorkSheet) is the positional order that the Rows.Add calls below
            ' follow.
            dtInt = QuickDTColumn(dtInt, "Type|iProcess,Integer,0|Item|Status|Total|Done|Pending|Failed|qProductType|WorkSheet")
            Dim drInt As DataRowCollection = dtInt.Rows

            ' Outside internal mode the table keeps its columns but has no rows.
            If Me.CmbIntExt.SelectedIndex = 0 Then
                ' The first three rows supply ten values, including an empty WorkSheet. The later
                ' rows supply nine, so their WorkSheet is left unset.
                dtInt.Rows.Add("Internal", 0, "Cash Upload", 0, 0, 0, 0, 0, "CSH", "")
                dtInt.Rows.Add("Internal", 0, "Equity Upload", 0, 0, 0, 0, 0, "EQT", "")
                dtInt.Rows.Add("Internal", 0, "Bond Upload", 0, 0, 0, 0, 0, "BND", "")
                dtInt.Rows.Add("Internal", 0, "Linked Note Upload", 0, 0, 0, 0, 0, "LNK")
                dtInt.Rows.Add("Internal", 0, "Forex Upload", 0, 0, 0, 0, 0, "FRX")
                dtInt.Rows.Add("Internal", 0, "Forward Upload", 0, 0, 0, 0, 0, "FWD")
                dtInt.Rows.Add("Internal", 0, "Unit Trust Upload", 0, 0, 0, 0, 0, "UTF")
                dtInt.Rows.Add("Internal", 0, "Common Transaction Upload", 0, 0, 0, 0, 0, "AAA")
            End If

            Me.ListExtUpload.Items.Clear()
            Me.GridTranInt.DataSource = dtInt
            ' BestFitColumns sizes the columns to the rows that were just bound.
            CType(Me.GridTranInt.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                ' re-throws the current exception
                Throw
            End If
        End Try

    End Sub

    Private Sub LoadGridExt()
        Try
            ' The selection column is made editable so that manager rows can be ticked.
            Me.GvColSelection.OptionsColumn.AllowEdit = True
            Dim sdfSDF As FendarenServiceRef.RS_SDFGeneral.dsSDFGeneral.aaAAAMngSdfDataTable
            ' The argument 1 asks the service only for the managers returned for that flag value.
            ' The extra columns below are added to the returned table, not to its typed schema.
            sdfSDF = FendarenServiceRef.FendarenServices.SDFGeneralService.GetaaAAAManagerSdfByIntExt(1)

            '-Add a column 
            Dim dCol As DataColumn
            'Column:Selected
            dCol = New DataColumn("Select", GetType(Boolean))
            sdfSDF.Columns.Add(dCol)

            'File Exist
            dCol = New DataColumn("FileExist", GetType(String))
            sdfSDF.Columns.Add(dCol)

            'BndTotal
            dCol = New DataColumn("BondTotal", GetType(Integer))
            sdfSDF.Columns.Add(dCol)
            dCol = New DataColumn("BondDone", GetType(Integer))
            sdfSDF.Columns.Add(dCol)

            'CashTotal
            dCol = New DataColumn("CashTotal", GetType(Integer))
            sdfSDF.Columns.Add(dCol)
            dCol = New DataColumn("CashDone", GetType(Integer))
            sdfSDF.Columns.Add(dCol)

            'EquityTotal
            dCol = New DataColumn("EquityTotal", GetType(Integer))
            sdfSDF.Columns.Add(dCol)
            dCol = New DataColumn("EquityDone", GetType(Integer))
            sdfSDF.Columns.Add(dCol)

            'Clear Row
            Me.ListExtUpload.Items.Clear()
            ' All three shared tables are cleared before any file is read, so a reload does not
            ' pile rows on top of an earlier load.
            DTBnd.Rows.Clear()
            DTCsh.Rows.Clear()
            DTEqt.Rows.Clear()
            'Initiate 
            Dim dt As Date = Me.DtBizDate.DateTime.Date
            ' Each manager's counters start at zero. Those zeros are the values passed to
            ' LoadDataFromExcel along with the manager code, file path and start row.
            For i As Integer = 0 To sdfSDF.Rows.Count - 1
                sdfSDF(i)("Select") = False
                sdfSDF(i)("BondTotal") = 0
                sdfSDF(i)("BondDone") = 0
                sdfSDF(i)("CashTotal") = 0
                sdfSDF(i)("CashDone") = 0
                sdfSDF(i)("EquityTotal") = 0
                sdfSDF(i)("EquityDone") = 0

                Dim FilePath As String
                ' When the company setting is on, the file name is Path plus "-" plus the business
                ' date formatted as dd-MMM-yyyy. The .xls file is tried first, and the .xlsx file
                ' only if the .xls one is missing.
                If (FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("ExtMgrUploadFileWithDate")) Then
                    FilePath = sdfSDF(i).Path & "-" & dt.ToString("dd-MMM-yyyy") & ".xls"
                    If System.IO.File.Exists(FilePath) Then
                        sdfSDF(i)("FileExist") = "Yes"
                        LoadDataFromExcel(sdfSDF(i).qManagerCode, FilePath, sdfSDF(i)("BondTotal"), sdfSDF(i)("CashTotal"), sdfSDF(i)("EquityTotal"), sdfSDF(i)("FileExist"), sdfSDF(i).StartRow)
                    Else
                        FilePath = sdfSDF(i).Path & "-" & dt.ToString("dd-MMM-yyyy") & ".xlsx"
                        If System.IO.File.Exists(FilePath) Then
                            sdfSDF(i)("FileExist") = "Yes"
                            LoadDataFromExcel(sdfSDF(i).qManagerCode, FilePath, sdfSDF(i)("BondTotal"), sdfSDF(i)("CashTotal"), sdfSDF(i)("EquityTotal"), sdfSDF(i)("FileExist"), sdfSDF(i).StartRow)
                        Else
                            sdfSDF(i)("FileExist") = "No"
                        End If
                    End If
                Else
                    ' When the setting is off, Path itself is the full file name and is checked as
                    ' given.
                    If System.IO.File.Exists(sdfSDF(i).Path) Then
                        sdfSDF(i)("FileExist") = "Yes"
                        LoadDataFromExcel(sdfSDF(i).qManagerCode, sdfSDF(i).Path, sdfSDF(i)("BondTotal"), sdfSDF(i)("CashTotal"), sdfSDF(i)("EquityTotal"), sdfSDF(i)("FileExist"), sdfSDF(i).StartRow)
                    Else
                        sdfSDF(i)("FileExist") = "No"
                    End If
                End If

                ' The Done count is queried only for managers whose Total is above zero. It counts
                ' position transactions with codes BP or BS on the business date for this
                ' manager's active funds. Single quotes in the manager code are doubled before it
                ' goes into the filter.
                If sdfSDF(i)("BondTotal") > 0 Then
                    Dim dtBndCount As New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
                    dtBndCount = QuickDTColumn(dtBndCount, "countNum")
                    dtBndCount = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData("count(*) as countNum", "aaAAAMngSdf as M inner join aaAAAFundSdf as F on M.qManagerCode = F.qManagerCode and F.Inactive = 0 inner join BoAAAPositionTrn as T on F.qFundCode = T.qFundCode and T.TradeDate = '" & Me.DtBizDate.DateTime.Date & "' and T.qTrnCode in ('BP','BS')", Nothing, " M.qManagerCode = '" & Replace(sdfSDF(i).qManagerCode, "'", "''") & "'", Nothing, Nothing)
                    ' A count(*) query always returns exactly one row, so reading row 0 is safe
                    ' even when the count is zero.
                    sdfSDF(i)("BondDone") = dtBndCount(0)("countNum")
                End If

                ' Cash uses the same count, restricted to the RP transaction code.
                If sdfSDF(i)("CashTotal") > 0 Then
                    Dim dtCshCount As New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
                    dtCshCount = QuickDTColumn(dtCshCount, "countNum")
                    dtCshCount = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData("count(*) as countNum", "aaAAAMngSdf as M inner join aaAAAFundSdf as F on M.qManagerCode = F.qManagerCode and F.Inactive = 0 inner join BoAAAPositionTrn as T on F.qFundCode = T.qFundCode and T.TradeDate = '" & Me.DtBizDate.DateTime.Date & "' and T.qTrnCode in ('RP')", Nothing, " M.qManagerCode = '" & Replace(sdfSDF(i).qManagerCode, "'", "''") & "'", Nothing, Nothing)
                    sdfSDF(i)("CashDone") = dtCshCount(0)("countNum")
                End If
                ' Equity uses the same count, restricted to the SP and SS codes.
                If sdfSDF(i)("EquityTotal") > 0 Then
                    Dim dtEqtCount As New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
                    dtEqtCount = QuickDTColumn(dtEqtCount, "countNum")
                    dtEqtCount = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData("count(*) as countNum", "aaAAAMngSdf as M inner join aaAAAFundSdf as F on M.qManagerCode = F.qManagerCode and F.Inactive = 0 inner join BoAAAPositionTrn as T on F.qFundCode = T.qFundCode and T.TradeDate = '" & Me.DtBizDate.DateTime.Date & "' and T.qTrnCode in ('SP','SS')", Nothing, " M.qManagerCode = '" & Replace(sdfSDF(i).qManagerCode, "'", "''") & "'", Nothing, Nothing)
                    sdfSDF(i)("EquityDone") = dtEqtCount(0)("countNum")
                End If
            Next

            ' The data source is set to Nothing before the new table is bound, so the grid drops
            ' its old binding before taking the new one.
            Me.GridTranExt.DataSource = Nothing
            Me.GridTranExt.DataSource = sdfSDF
            CType(Me.GvTranExt, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                ' re-throws the current exception
                Throw
            End If
        End Try

    End Sub

#End Region
End Class
