' Builds daily unit-price export files from unit-pricing data fetched through the service
' reference: local and foreign price text files, a comma-separated NAV text file, and Excel sheets
' for the pricing template and the price feed. The type combo sets which buttons show and, for the
' price files, the sTA mode that decides both which dates are gathered and the line layout.
' Price-file clicks pick dates with DayOfWeek, WorkDay, Holiday and lBefoWorkDay, then call
' LoadData once per date; LoadData fills the class-level staging fields and passes them through
' WriteDataToTable into the local or foreign table. ExportFile then writes those tables and clears
' them. Excel, FMS and UT clicks call LoadExcelData to fill DTPricing, DTPriceFeed or DTUTPrice,
' and OpenFile or ExportFile renders the result. The staging tables get their columns only in the
' Load handler, so every export path relies on Load having run first.
Imports System.Globalization
Imports System.IO
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Math
Imports DevExpress.XtraEditors

Public Class UcRUPExportFile


    ''' <summary>
    ''' Output folder, set only by the folder-browser click and reused by both button paths and
    ''' ExportFile.
    ''' </summary>
    Private sPath As String
    ''' <summary>
    ''' Field initialisers run before the constructor body, so the business-date service is called
    ''' as soon as the control is built. init re-reads it, and the price-file click overwrites it
    ''' with the date typed in dtpDate. Several methods declare a parameter or local also named
    ''' sDate, and those hide this field.
    ''' </summary>
    Private sDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' Export kind shared between the click handlers and ExportFile ("LocalPrice", "ForeignPrice"
    ''' or "UTPrice"). OpenFile reuses it as the Excel window caption, and FileInUse appends it to
    ''' path.
    ''' </summary>
    Dim sFile As String
    ''' <summary>
    ''' Rows with a foreign flag of 0, filled by WriteDataToTable across one or more LoadData calls
    ''' and emptied in ExportFile's Finally.
    ''' </summary>
    Dim dtUPricing As New DataTable
    ''' <summary>
    ''' Rows with a foreign flag of 1, with the same six columns and lifetime as dtUPricing.
    ''' </summary>
    Dim dtUpricingForeign As New DataTable
    ''' <summary>
    ''' Gets no columns in the shown code and is only cleared after each price-file export.
    ''' </summary>
    Dim dtUCRCA As New DataTable
    Dim row As DataRow
    Dim row1 As DataRow
    Dim row2 As DataRow
    ''' <summary>
    ''' Staging values for one source row. LoadData or CreateWeekendData sets them, and
    ''' WriteDataToTable reads them, so the two must run in that order for every row.
    ''' </summary>
    Dim sCRCA, sFund, sTranID, sEntryDate, sTranDate, sUnits, sAmount, sNAV, sUser, sPriceType, sBuyPrice, sSellPrice As String
    Dim sForeignFlag As String
    ''' <summary>
    ''' UP method of the current source row; when the pricing-mode combo is not on its first entry,
    ''' WriteDataToTable keeps only rows where this is 4.
    ''' </summary>
    Dim iUPMethod As Integer
    ''' <summary>
    ''' Cursor date for the multi-day loops in the price-file click, stepped one day at a time up to
    ''' the selected date.
    ''' </summary>
    Dim dPrintDate, dPrintDate2 As Date

    Dim sLocalForeign As String
    ''' <summary>
    ''' Set by txtType: 0 for the first export type and 1 for the fallback types. It chooses the
    ''' date back-fill in the click handler, the weekend mapping in LoadData and the line layout in
    ''' ExportFile. Types 1, 2, 4 and 5 leave it unchanged.
    ''' </summary>
    Dim sTA As Integer
    ''' <summary>
    ''' Holds a month-end date as text in the current culture; comparisons with Date values convert
    ''' it back. If the lookup returns no row, it keeps the previous value.
    ''' </summary>
    Dim sMonthEnd As String

    'Start Dev for RUP Pricing Format Specification -
    Dim DTPricing As DataTable = New DataTable
    ''' <summary>
    ''' Final Excel rows: an optional heading row followed by the sorted body copied from DTPricing,
    ''' without its sort-index column.
    ''' </summary>
    Dim DTPrice As DataTable = New DataTable
    ''' <summary>
    ''' First filled with body rows by LoadExcelData, then cleared and rebuilt by OpenFile as header
    ''' row, body rows and footer row.
    ''' </summary>
    Dim DTPriceFeed As DataTable = New DataTable
    Dim DTPriceFeedFin As DataTable = New DataTable
    ''' <summary>
    ''' Rows for the comma-separated NAV file, filled for type 5 and cleared by the UT button after
    ''' export.
    ''' </summary>
    Dim DTUTPrice As DataTable = New DataTable
    ''' <summary>
    ''' Folder prefix used by FileInUse and WorkbookIsOpen, which append sFile directly to it.
    ''' </summary>
    Dim path As String
    ''' <summary>
    ''' Result slot written by FileInUse and read by WorkbookIsOpen.
    ''' </summary>
    Dim isOpen As Boolean
    ''' <summary>
    ''' True for the FMS button, which leaves DistriStatus blank and drops the DistriStatus heading;
    ''' false for the plain Excel button.
    ''' </summary>
    Dim bFMS As Boolean
    ''' <summary>
    ''' Whether any price rows were loaded. LoadData resets it to True on entry, and the click
    ''' handler folds each day's result into it.
    ''' </summary>
    Dim bDataExist As Boolean = True
    'END Dev for RUP Pricing Format Specification -

    Public Sub New()

        ' The exception policy decides whether an error is rethrown; when it does not ask for a
        ' rethrow, the constructor finishes with whatever controls were already set.
        Try
            'This call is required by the Windows Form designer.
            InitializeComponent()
            'This setup call goes after InitializeComponent().
            ApplyUIText()
            ' The three date pickers start on the business date in dd/MMM/yyyy text form.
            dtpDate.Text = Format(sDate, "dd/MMM/yyyy")
            dtpExcelDate.Text = Format(sDate, "dd/MMM/yyyy")
            dtpLastValDate.Text = Format(sDate, "dd/MMM/yyyy")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Copies localized captions from the shared language object onto the labels and buttons, and
    ''' attaches tooltip titles and bodies built by GetSuperTips.
    ''' </summary>
    Private Sub ApplyUIText()
        With MainMdl.MYLanguage
            LblType.Text = .Lbl_TypeOfExportFile
            LblExcelDate.Text = .Lbl_Date
            lblLastvaldate.Text = .Lbl_LastValueDate
            LblDate.Text = .Lbl_Date
            LblSelectedPath.Text = .Lbl_SelectPath
            LblPricingMethod.Text = .Lbl_PricingMode

            BtnGenerateExcel.Text = .Btn_GenerateExcel
            GrpControlTypeOfExp.Text = .Hdr_TypeOfExportFile
            btnLocalFile.Text = .Btn_LocalFile
            btnForeignFile.Text = .Btn_ForeignFile
            BtnGenerateFMS.Text = .Btn_GenerateFMS

            'Brief Description
            BtnGenerateExcel.SuperTip = GetSuperTips(.Stt_GenerateExcel, .Stc_GenerateExcel)
            txtType.SuperTip = GetSuperTips(.Stt_ExportType, .Stc_ExportTypeSelect)
            dtpExcelDate.SuperTip = GetSuperTips(.Stt_ValueDate, .Stc_ValueDate)
            dtpLastValDate.SuperTip = GetSuperTips(.Stt_LastValueDate, .Stc_LastValueDate)
        End With
    End Sub

    ''' <summary>
    ''' Runs once when the control loads. It resets the date pickers and gives every staging table
    ''' its columns; a second call would add the same column names again and fail.
    ''' </summary>
    Public Sub UcRUPExportfile_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            dtpDate.Text = sDate
            dtpLastValDate.Text = sDate
            ' The export code reads these tables by column position, so the column order set here
            ' is part of the file layout.
            CreatePriceTable()
            CreatePriceForeignTable()
            TemporaryTable()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Called when switching to export types 1, 2, 4 and 5. It refreshes the business date and
    ''' writes it into the Excel and last-value pickers as dd/MM/yyyy text.
    ''' </summary>
    Private Sub init()
        Try
            sDate = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
            Dim sdd As String = Format(sDate, "dd/MM/yyyy")
            dtpExcelDate.Text = sdd
            dtpLastValDate.Text = sdd
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    'Browse Path
    Public Sub txtSelectedPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSelectedPath.Click
        ' The dialog result is not checked, so a cancel writes back whatever SelectedPath
        ' already held, empty on first use.
        Try
            FolderBrowserDialog1.ShowDialog()
            txtSelectedPath.Text = FolderBrowserDialog1.SelectedPath
            sPath = txtSelectedPath.Text
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    'TOM's Export File
    Private Sub btnPriceFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnForeignFile.Click, btnLocalFile.Click
        ' Handles both price-file buttons. It validates the form, reads the selected date, works
        ' out which days to load, loads each day into the local or foreign table, and hands the
        ' result to ExportFile.
        Try

            If DxValidationProvider1.Validate = True Then


                Dim sDesc, sDate2 As String

                ' The file kind is chosen by the button caption, so only the exact text "Local
                ' Price File" gives the local file; any other caption, including a translated one,
                ' gives the foreign file.
                sDesc = CType(sender, SimpleButton).Text
                sDate2 = dtpDate.Text
                ' The picker text is parsed as en-GB, matching the dd/MMM/yyyy text the change
                ' handlers write.
                sDate = Date.Parse(sDate2, CultureInfo.CreateSpecificCulture("en-GB"))
                If Directory.Exists(sPath) = False Then
                    Directory.CreateDirectory(sPath)
                End If

                ' Checks the date, path and Excel-date fields for blank text.
                If ValidateEntry() = False Then
                    MessageBox.Show("Validation Fail! Missing Fields.", "Fail", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                If sDesc = "Local Price File" Then
                    sFile = "LocalPrice"
                Else
                    sFile = "ForeignPrice"
                End If

                'Daily_Price_dd/mm/yyyy.txt
                If DayOfWeek(sDate, "MY") = "Mon" Then
                    'Data (Friday, Saturday, Sunday, Monday)
                    If sTA = 0 Then 'TOM's
                        ' Mode 0 on a Monday: lBefoWorkDay is measured from Saturday (two days
                        ' back). When it is 0, Friday is a working day and the loop loads
                        ' Saturday, Sunday and Monday, each stamped with its own date. A Monday
                        ' that is itself a holiday is reported as "Hol" by DayOfWeek and takes the
                        ' other branch.
                        If lBefoWorkDay(sDate.AddDays(-2)) = 0 Then
                            'Friday is working day
                            dPrintDate = sDate.AddDays(-2)
                            ' Starts False so only days that actually returned rows can turn it
                            ' True.
                            bDataExist = False
                            While dPrintDate <= sDate
                                sTranDate = Format(dPrintDate, "dd/MM/yyyy")
                                ' Each call adds to the price tables; bDataExist stays True once
                                ' any day has rows, so ExportFile writes when at least one day
                                ' loaded.
                                bDataExist = bDataExist Or LoadData(sFile, dPrintDate)
                                dPrintDate = dPrintDate.AddDays(1)
                            End While
                        Else
                            'Sat Hol,Sun Hol
                            dPrintDate = sDate.AddDays(-1 * lBefoWorkDay(sDate.AddDays(-2)))
                            ' Here Friday is not a working day. If lBefoWorkDay gives n
                            ' non-working days before Saturday, the start is Monday minus n minus
                            ' 2. Example: with a Friday holiday, WorkDay from Saturday lands on
                            ' Thursday, so n is 1 and the loop covers Friday through Monday.
                            dPrintDate = dPrintDate.AddDays(-2)
                            bDataExist = False
                            While dPrintDate <= sDate
                                sTranDate = Format(dPrintDate, "dd/MM/yyyy")
                                bDataExist = bDataExist Or LoadData(sFile, dPrintDate)
                                dPrintDate = dPrintDate.AddDays(1)
                            End While
                        End If
                    Else
                        ' Mode 1 loads only the selected date; LoadData keeps weekend and holiday
                        ' dates as they are in this mode.
                        bDataExist = LoadData(sFile, sDate)
                    End If
                Else
                    'Data (Before Working Day, Same date of print date)
                    If sTA = 0 Then 'TOM's
                        ' Any other day in mode 0: a count of 0 means the day before was a working
                        ' day, so only the selected date is needed.
                        If lBefoWorkDay(sDate) = 0 Then
                            bDataExist = LoadData(sFile, sDate)
                        Else
                            ' Back-fills the gap. Example: Wednesday after a Tuesday holiday gives
                            ' WorkDay Monday, a count of 1, and loads Tuesday and Wednesday.
                            dPrintDate = sDate.AddDays(-1 * lBefoWorkDay(sDate))
                            bDataExist = False
                            While dPrintDate <= sDate
                                sTranDate = Format(dPrintDate, "dd/MM/yyyy")
                                bDataExist = bDataExist Or LoadData(sFile, dPrintDate)
                                dPrintDate = dPrintDate.AddDays(1)
                            End While
                        End If
                    Else
                        bDataExist = LoadData(sFile, sDate)
                    End If
                End If

                ' When no day produced rows, ExportFile writes nothing but still clears the
                ' tables.
                ExportFile(sFile, bDataExist)

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    'Data Table For Export File

    Private Sub CreatePriceTable()
        ' Six untyped columns, which DataTable stores as strings; ExportFile's fixed-width layout
        ' relies on SellPrice being position 3.
        Try
            dtUPricing.Columns.Add("FundCode")
            dtUPricing.Columns.Add("PriceType")
            dtUPricing.Columns.Add("ValDate")
            dtUPricing.Columns.Add("SellPrice")
            dtUPricing.Columns.Add("BuyPrice")
            dtUPricing.Columns.Add("NAV")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Same column set and order as the local table, so both go through the same layout rules in
    ''' ExportFile.
    ''' </summary>
    Private Sub CreatePriceForeignTable()
        Try
            dtUpricingForeign.Columns.Add("FundCode")
            dtUpricingForeign.Columns.Add("PriceType")
            dtUpricingForeign.Columns.Add("ValDate")
            dtUpricingForeign.Columns.Add("SellPrice")
            dtUpricingForeign.Columns.Add("BuyPrice")
            dtUpricingForeign.Columns.Add("NAV")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    'Validate entry
    Private Function ValidateEntry() As Boolean

        ' Returns False on the first blank field in the order date, path, Excel date; if the
        ' policy swallows an error, the function returns whatever value was last set.
        Try
            ValidateEntry = True
            If Trim(dtpDate.Text) = "" Then
                ValidateEntry = False
            ElseIf Trim(txtSelectedPath.Text) = "" Then
                ValidateEntry = False
            ElseIf Trim(dtpExcelDate.Text) = "" Then
                ValidateEntry = False
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

    ''' <summary>
    ''' Writes the staged rows for one export kind to a text file in sPath. It asks before replacing
    ''' an existing file and offers to open the result. Exit Sub inside the Try still runs the
    ''' Finally block, so the price tables are emptied even when the user cancels.
    ''' </summary>
    Private Sub ExportFile(ByVal sFile As String, ByVal bDataExist As Boolean)
        Dim Fid As StreamWriter
        Dim sDate As String
        Dim slength As Integer
        ' Width of the fund-code field in the fixed-width layouts; 10 unless the attribute table
        ' supplies a value.
        Dim sLength2 As Integer = 10
        Dim dt As DataTable
        Dim iResult As MsgBoxResult

        Try
            If bDataExist = True Then

                ' Local name for the file stamp: the picker's dd/MMM/yyyy text with the slashes
                ' removed.
                sDate = dtpDate.Text.Replace("/", "")

                dt = FendarenServiceRef.FendarenServices.UtilityService.GetDynamicData("SELECT value FROM aaAAARptAttributeSdf WHERE qRptAttGrp='TATOMFILEFUND' ")
                If dt.Rows.Count >= 1 Then
                    ' The first row's value is converted implicitly to Integer; a non-numeric
                    ' value raises an error and goes to the exception policy.
                    sLength2 = dt.Rows(0).Item(0)
                End If

                Dim SS As String
                SS = sPath

                'Local Price File
                If sFile = "LocalPrice" Then
                    ' ToTable returns a new sorted table, so the field now points at that copy; it
                    ' has the same columns, and the Finally block clears the copy. FundCode is
                    ' text, so the sort is ordinal by characters.
                    Dim dv As DataView = New DataView(dtUPricing)
                    dv.Sort = "FundCode asc"
                    dtUPricing = dv.ToTable()

                    ' An existing file of the same name is only replaced after the user confirms;
                    ' cancelling leaves the old file in place and writes nothing.
                    If System.IO.File.Exists(SS & "\" & "daily_Price_" & sDate & " (Local).txt") Then
                        If MsgBox("daily_Price_" & sDate & " (Local).txt already exist at " & SS & ".Do you want replace it?", MsgBoxStyle.OkCancel, "Export File") = MsgBoxResult.Ok Then
                            System.IO.File.Delete(SS & "\" & "daily_Price_" & sDate & " (Local).txt")
                        Else
                            Exit Sub
                        End If

                    End If

                    ' CreateText overwrites or creates the file; the handle is closed only on the
                    ' normal path below.
                    Fid = System.IO.File.CreateText(SS & "\" & "daily_Price_" & sDate & " (Local).txt")

                    ' Mode 0 writes every column. Nothing follows column 0 and two spaces follow
                    ' each later column, the last one included, so FundCode and PriceType run
                    ' together.
                    If sTA = 0 Then
                        For k As Integer = 0 To dtUPricing.Rows.Count - 1
                            For m As Integer = 0 To dtUPricing.Columns.Count - 1
                                Fid.Write(dtUPricing(k)(m).ToString)
                                ' With six columns, 1 < 5 holds, so separators are always written
                                ' here. Example: fund "123", type " " and a date give "123 " then
                                ' two spaces then the date.
                                If 1 < dtUPricing.Columns.Count - 1 Then
                                    If m = 0 Then
                                        Fid.Write("")
                                    Else
                                        Fid.Write("  ")
                                    End If
                                End If
                            Next
                            Fid.Write(Fid.NewLine)
                        Next

                    Else
                        ' Mode 1 writes only columns 0 to 3 (FundCode, PriceType, ValDate,
                        ' SellPrice); BuyPrice and NAV are left out because the loop stops three
                        ' columns short.
                        For k As Integer = 0 To dtUPricing.Rows.Count - 1
                            For m As Integer = 0 To dtUPricing.Columns.Count - 3
                                slength = Len(dtUPricing(k)(m).ToString)
                                dtUPricing(k)(m).ToString()
                                ' SellPrice is right-aligned in 8 characters. "1.2345" (6
                                ' characters) gets two leading spaces; a longer value is written
                                ' whole with no padding.
                                If m = 3 Then
                                    While slength < 8
                                        Fid.Write(" ")
                                        slength += 1
                                    End While
                                    Fid.Write(dtUPricing(k)(m).ToString)
                                Else
                                    ' FundCode is left-aligned and padded to sLength2. With the
                                    ' default 10, "123" is followed by 7 spaces; a longer code is
                                    ' written in full.
                                    If m = 0 Then
                                        Fid.Write(dtUPricing(k)(m).ToString)
                                        While slength < sLength2
                                            Fid.Write(" ")
                                            slength += 1
                                        End While
                                    Else
                                        Fid.Write(dtUPricing(k)(m).ToString)
                                    End If
                                End If
                            Next
                            Fid.Write(Fid.NewLine)
                        Next
                    End If

                    Fid.Close()

                    ' Foreign Price File
                ElseIf sFile = "ForeignPrice" Then

                    ' Same sort-and-replace as the local branch, applied to the foreign table.
                    Dim dv As DataView = New DataView(dtUpricingForeign)
                    dv.Sort = "FundCode asc"
                    dtUpricingForeign = dv.ToTable()

                    If System.IO.File.Exists(SS & "\" & "daily_Price_" & sDate & " (Foreign).txt") Then
                        If MsgBox("daily_Price_" & sDate & " (Foreign).txt already exist at " & SS & ".Do you want replace it?", MsgBoxStyle.OkCancel, "Export File") = MsgBoxResult.Ok Then
                            System.IO.File.Delete(SS & "\" & "daily_Price_" & sDate & " (Foreign).txt")
                        Else
                            Exit Sub
                        End If
                    End If


                    Fid = System.IO.File.CreateText(SS & "\" & "daily_Price_" & sDate & " (Foreign).txt")

                    If sTA = 0 Then
                        For k As Integer = 0 To dtUpricingForeign.Rows.Count - 1
                            For m As Integer = 0 To dtUpricingForeign.Columns.Count - 1
                                Fid.Write(dtUpricingForeign(k)(m).ToString)
                                If 1 < dtUpricingForeign.Columns.Count - 1 Then
                                    If m = 0 Then
                                        Fid.Write("")
                                    Else
                                        Fid.Write("  ")
                                    End If
                                End If
                            Next
                            Fid.Write(Fid.NewLine)
                        Next
                    Else
                        For k As Integer = 0 To dtUpricingForeign.Rows.Count - 1
                            ' Foreign mode 1 uses the same four columns, but values are also cut
                            ' to the field width, so every line keeps fixed columns.
                            For m As Integer = 0 To dtUpricingForeign.Columns.Count - 3
                                slength = Len(dtUpricingForeign(k)(m).ToString)
                                dtUpricingForeign(k)(m).ToString()
                                If m = 3 Then
                                    ' Clamps the measured length so the padding loop below cannot
                                    ' run past the width. Example: "9.87654321" (10 characters) is
                                    ' clamped to 8, gets no padding, and is written as "9.876543".
                                    While slength > 8
                                        slength = 8
                                    End While
                                    While slength <> 8
                                        Fid.Write(" ")
                                        slength += 1
                                    End While
                                    Fid.Write(Strings.Left(dtUpricingForeign(k)(m).ToString, 8))
                                Else
                                    If m = 0 Then
                                        ' Takes at most sLength2 characters of the fund code, then
                                        ' pads the remainder with spaces.
                                        Fid.Write(Strings.Left(dtUpricingForeign(k)(m).ToString, sLength2))
                                        While slength > sLength2
                                            slength = sLength2
                                        End While
                                        While slength <> sLength2
                                            Fid.Write(" ")
                                            slength += 1
                                        End While
                                    Else
                                        Fid.Write(dtUpricingForeign(k)(m).ToString)
                                    End If
                                End If
                            Next
                            Fid.Write(Fid.NewLine)
                        Next
                    End If

                    Fid.Close()
                ElseIf sFile = "UTPrice" Then

                    ' UT export: sorted like the price files, but taken from DTUTPrice, which
                    ' LoadExcelData fills for type 5.
                    Dim dv As DataView = New DataView(DTUTPrice)
                    dv.Sort = "FundCode asc"
                    DTUTPrice = dv.ToTable()

                    'Change Date Format - "ddMMyyyy"
                    sDate = Format(CDate(dtpDate.EditValue), "ddMMyyyy")

                    If System.IO.File.Exists(SS & "\" & "NAV" & sDate & ".txt") Then
                        If MsgBox("NAV" & sDate & ".txt already exist at " & SS & ".Do you want replace it?", MsgBoxStyle.OkCancel, "Export File") = MsgBoxResult.Ok Then
                            System.IO.File.Delete(SS & "\" & "NAV" & sDate & ".txt")
                        Else
                            Exit Sub
                        End If

                    End If

                    Fid = System.IO.File.CreateText(SS & "\" & "NAV" & sDate & ".txt")

                    ' Comma-separated output: a comma after every column except the last.
                    For k As Integer = 0 To DTUTPrice.Rows.Count - 1
                        For m As Integer = 0 To DTUTPrice.Columns.Count - 1
                            Fid.Write(DTUTPrice(k)(m).ToString)
                            If 1 < DTUTPrice.Columns.Count - 1 Then
                                If m = DTUTPrice.Columns.Count - 1 Then
                                    Fid.Write("")
                                Else
                                    Fid.Write(",")
                                End If
                            End If
                        Next
                        Fid.Write(Fid.NewLine)
                    Next

                    Fid.Close()

                End If

                ' Only reached when a file was written. The prompt title names the export kind.
                If sFile = "LocalPrice" Then
                    iResult = MsgBox("Do you want open now?", MsgBoxStyle.OkCancel, "Open Local Price File")
                ElseIf sFile = "ForeignPrice" Then
                    iResult = MsgBox("Do you want open now?", MsgBoxStyle.OkCancel, "Open Foreign Price File")
                ElseIf sFile = "UTPrice" Then
                    iResult = MsgBox("Do you want open now?", MsgBoxStyle.OkCancel, "Open UT Price Data Export File")
                End If

                ' Opens the file with its default application; the path is rebuilt from the same
                ' stamp used to create it.
                If iResult = MsgBoxResult.Ok Then
                    If sFile = "LocalPrice" Then
                        Process.Start(SS & "\" & "daily_Price_" & sDate & " (Local).txt")
                    ElseIf sFile = "ForeignPrice" Then
                        Process.Start(SS & "\" & "daily_Price_" & sDate & " (Foreign).txt")
                    ElseIf sFile = "UTPrice" Then
                        Process.Start(SS & "\" & "NAV" & sDate & ".txt")
                    End If
                Else
                    Exit Sub
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        Finally
            ' Clears the price tables whatever the outcome, so the next click starts empty;
            ' DTUTPrice is cleared by its own button instead.
            dtUpricingForeign.Clear()
            dtUPricing.Clear()
            dtUCRCA.Clear()
        End Try

    End Sub

    ''' <summary>
    ''' Maps a date to the day whose prices should be used, then stages every row for that day
    ''' through WriteDataToTable. Rows keep their own value date here, unlike LoadData, and the UP
    ''' method is left as set by the last LoadData row.
    ''' </summary>
    Private Sub CreateWeekendData(ByVal sDate As Date)
        Dim sHolCountry As String = "MY"

        Try
            Dim dtTemp As New DataTable
            ' Uses the month-end returned for the business date, unlike LoadData, which asks about
            ' the month before the picker date.
            dtTemp = FendarenServiceRef.FendarenServices.RadarReportService.GetDynamicReportData(2, "dbo.fn_GetMonthEndDate", Nothing, Nothing, FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0).Date & "|0", Nothing, Nothing, Nothing)
            If dtTemp.Rows.Count <> 0 Then
                sMonthEnd = CDate(dtTemp(0)(0))
            End If

            'Check Select Date is Month End Date
            If sDate = sMonthEnd Then
                ' A month-end date is used as it stands. A Saturday moves to the previous working
                ' day. A Sunday moves to Saturday when Saturday was month-end, otherwise to the
                ' previous working day.
                sDate = sDate
            ElseIf DayOfWeek(sDate, sHolCountry) = "Sat" Then
                If sDate.AddDays(1) = sMonthEnd Then
                    sDate = WorkDay(sDate, -1, sHolCountry)
                Else
                    sDate = WorkDay(sDate, -1, sHolCountry)
                End If
            ElseIf DayOfWeek(sDate, sHolCountry) = "Sun" Then
                If sDate.AddDays(-1) = sMonthEnd Then
                    sDate = sDate.AddDays(-1)
                Else
                    sDate = WorkDay(sDate, -1, sHolCountry)
                End If
            End If

            ' Fetches the unit-pricing rows for the mapped date and the "Price" file.
            Dim dtUPT As FendarenServiceRef.RS_UnitPricing.DsProGenUp.sp_RptUPricingTrnSelectByDateDataTable = FendarenServiceRef.FendarenServices.UnitPricingService.GetUnitPricingtrnByDateNFile(sDate, "Price")
            Dim dr As FendarenServiceRef.RS_UnitPricing.DsProGenUp.sp_RptUPricingTrnSelectByDateRow

            For I As Integer = 0 To dtUPT.Rows.Count - 1
                dr = dtUPT(I)

                ' A zero unit count leaves sCRCA at the previous row's value.
                If dr.UnitsCreated > 0 Then
                    sCRCA = "UTCR"
                ElseIf dr.UnitsCreated < 0 Then
                    sCRCA = "UTCA"
                End If

                sFund = dr.FundPrefixMap
                sEntryDate = Format(dr.KeyInDate, "dd/MM/yyyy")
                sTranDate = Format(dr.qValDate, "dd/MM/yyyy")
                sUnits = dr.UnitsCreated
                sNAV = FormatNumber(dr.ValPrice, 4)
                sUser = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
                sForeignFlag = dr.ForeignFlag

                ' Fund "010" gets price type "O"; every other fund gets a single space.
                sPriceType = If(sFund = "010", "O", " ")
                sBuyPrice = FormatNumber(dr.BuyPrice, 4)
                sSellPrice = FormatNumber(dr.SellPrice, 4)

                'For buy and sell price insertion for fund 010,only buy price = sell price, sell price<>buy price
                If sFund = "010" Then
                    ' Fund "010" produces two rows: first type "O" with its own sell price, then
                    ' type "S" with the sell price set to the buy price. Other funds produce one
                    ' row.
                    sSellPrice = sSellPrice
                    sPriceType = "O"
                    WriteDataToTable()

                    'only buy price = sell price, sell price<>buy price
                    sSellPrice = sBuyPrice
                    sPriceType = "S"
                End If
                WriteDataToTable()

            Next

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Stages one date's pricing rows into the local or foreign table and returns whether that date
    ''' had any rows. Weekend and holiday dates are mapped to a date that has prices, but rows keep
    ''' the requested date.
    ''' </summary>
    Private Function LoadData(ByVal sFile As String, ByVal sDate As Date) As Boolean

        Dim sHolCountry As String = "MY"
        Dim dTempDate As Date
        ' Reset on every call; the callers combine per-day results themselves.
        bDataExist = True

        Try
            Dim dtTemp As New DataTable

            Dim dtUPT As FendarenServiceRef.RS_UnitPricing.DsProGenUp.sp_RptUPricingTrnSelectByDateDataTable = New FendarenServiceRef.RS_UnitPricing.DsProGenUp.sp_RptUPricingTrnSelectByDateDataTable()
            Dim dr As FendarenServiceRef.RS_UnitPricing.DsProGenUp.sp_RptUPricingTrnSelectByDateRow = dtUPT.NewRow()

            ' Asks for the month-end of the month before the picker's date, passing that date as
            ' dd/MMM/yyyy text with "|0" appended; the first cell of the result is the month-end.
            dtTemp = FendarenServiceRef.FendarenServices.RadarReportService.GetDynamicReportData(2, "dbo.fn_GetMonthEndDate", Nothing, Nothing, Format(DateAdd(DateInterval.Month, -1, dtpDate.EditValue), "dd/MMM/yyyy") & "|0", Nothing, Nothing, Nothing)
            If dtTemp.Rows.Count <> 0 Then
                sMonthEnd = CDate(dtTemp(0)(0))
            End If

            ' The picked data date: the month-end itself, or a normal working day, is used as is.
            ' In mode 1, weekends and holidays are used as is. In mode 0, a Saturday moves to the
            ' previous working day, and a Sunday or holiday moves back to month-end when month-end
            ' falls within the last two or three days, otherwise to the previous working day.
            If sMonthEnd = sDate Then
                dTempDate = sDate
            ElseIf DayOfWeek(sDate, sHolCountry) = "Sat" Then
                If sTA = 1 Then
                    dTempDate = sDate
                Else
                    If sDate.AddDays(1) = sMonthEnd Then
                        dTempDate = WorkDay(sDate, -1, sHolCountry)
                    Else
                        dTempDate = WorkDay(sDate, -1, sHolCountry)
                    End If
                End If
            ElseIf DayOfWeek(sDate, sHolCountry) = "Sun" Then
                If sTA = 1 Then
                    dTempDate = sDate
                Else
                    ' Example: mode 0, the date is a Sunday and the month-end was the Friday two
                    ' days before, so Friday's prices are used.
                    If sDate.AddDays(-1) = sMonthEnd Then
                        dTempDate = sDate.AddDays(-1)
                    ElseIf sDate.AddDays(-2) = sMonthEnd Then
                        dTempDate = sDate.AddDays(-2)
                    Else
                        dTempDate = WorkDay(sDate, -1, sHolCountry)
                    End If
                End If
            ElseIf Holiday(sDate, sHolCountry) Then
                ' The holiday branch looks back up to three days for month-end, one more day than
                ' the Sunday branch.
                If sTA = 1 Then
                    dTempDate = sDate
                Else
                    If sDate.AddDays(-1) = sMonthEnd Then
                        dTempDate = sDate.AddDays(-1)
                    ElseIf sDate.AddDays(-2) = sMonthEnd Then
                        dTempDate = sDate.AddDays(-2)
                    ElseIf sDate.AddDays(-3) = sMonthEnd Then
                        dTempDate = sDate.AddDays(-3)
                    Else
                        dTempDate = WorkDay(sDate, -1, sHolCountry)
                    End If
                End If
            Else
                dTempDate = sDate
            End If

            ' Fetches the rows for the mapped date, not the requested one.
            dtUPT = FendarenServiceRef.FendarenServices.UnitPricingService.GetUnitPricingtrnByDateNFile(dTempDate, "Price")
            If dtUPT.Rows.Count <> 0 Then
                For I As Integer = 0 To dtUPT.Rows.Count - 1
                    dr = dtUPT(I)

                    If dr.UnitsCreated > 0 Then
                        sCRCA = "UTCR"
                    ElseIf dr.UnitsCreated < 0 Then
                        sCRCA = "UTCA"
                    End If

                    sFund = dr.FundPrefixMap
                    sEntryDate = Format(dr.KeyInDate, "dd/MM/yyyy")
                    ' Every row is stamped with the requested date, so a weekend or holiday line
                    ' carries its own date with the mapped day's prices.
                    sTranDate = Format(sDate, "dd/MM/yyyy")
                    sUnits = dr.UnitsCreated
                    sNAV = FormatNumber(dr.ValPrice, 4)
                    sUser = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
                    sForeignFlag = dr.ForeignFlag
                    ' Stored for WriteDataToTable's UP-method filter.
                    iUPMethod = dr.UPMethod

                    sPriceType = If(sFund = "010", "O", " ")
                    sBuyPrice = FormatNumber(dr.BuyPrice, 4)
                    sSellPrice = FormatNumber(dr.SellPrice, 4)

                    'For buy and sell price insertion for fund 010,only buy price = sell price, sell price<>buy price
                    If sFund = "010" Then
                        sSellPrice = sSellPrice
                        sPriceType = "O"
                        WriteDataToTable()

                        'only buy price = sell price, sell price<>buy price
                        sSellPrice = sBuyPrice
                        sPriceType = "S"
                    End If
                    WriteDataToTable()

                Next
            Else
                ' Shown once for each empty date, so a multi-day loop can show several messages.
                MsgBox("No Record exist on the date selected! Proses terminated!", MsgBoxStyle.Information, "No Record Exist")
                bDataExist = False
            End If

            ' When the policy swallows an error, the function ends without a Return and yields
            ' False.
            Return bDataExist

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

    ''' <summary>
    ''' Returns "Hol" for any holiday first, otherwise the invariant three-letter day name. A
    ''' holiday Saturday therefore reads as "Hol", not "Sat".
    ''' </summary>
    Public Function DayOfWeek(ByVal v_dtDate As Date, ByVal v_sHolCountry As String) As String

        DayOfWeek = ""
        Try
            ' The holiday check calls the service twice at most, and every DayOfWeek call pays
            ' that cost.
            If Holiday(v_dtDate, v_sHolCountry) Then
                DayOfWeek = "Hol"
                Exit Function
            End If
            ' The abbreviated name comes from the invariant culture, since callers compare it
            ' with "Mon", "Sat" and "Sun".
            DayOfWeek = v_dtDate.ToString("ddd", CultureInfo.InvariantCulture)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
            DayOfWeek = ""
        End Try
    End Function

    ''' <summary>
    ''' Steps a signed number of working days from a start date, skipping weekends and holidays.
    ''' Example: one day back from a Monday steps to Sunday, jumps two days to Friday, and if Friday
    ''' is a holiday, the final check moves it to Thursday.
    ''' </summary>
    Public Function WorkDay(ByVal v_dtBeginDate As Date,
                                ByVal v_iNoOfDay As Integer,
                                ByVal v_sHolidayCountry As String) As Date
        Dim sDayOfWeek As String
        Dim dtDate As Date
        Dim v_iDirection As Integer

        Try
            dtDate = v_dtBeginDate

            ' Direction is -1 for a negative count and +1 otherwise; a count of 0 skips the inner
            ' loop and only the holiday check applies.
            If v_iNoOfDay < 0 Then
                v_iDirection = -1
            Else
                v_iDirection = 1
            End If

            ' The outer loop repeats until the landing date is not a holiday, adding one more step
            ' each time.
            Do
                While v_iNoOfDay <> 0
                    v_iNoOfDay = v_iNoOfDay - v_iDirection

                    dtDate = dtDate.AddDays(v_iDirection)
                    sDayOfWeek = DayOfWeek(dtDate, v_sHolidayCountry)
                    ' Backward from Saturday moves one more day to Friday; forward moves two days
                    ' to Monday.
                    If sDayOfWeek = "Sat" Then
                        If v_iDirection = -1 Then
                            dtDate = dtDate.AddDays(-1)
                        Else
                            dtDate = dtDate.AddDays(2)
                        End If
                    End If

                    ' Backward from Sunday moves two days to Friday; forward moves one day to
                    ' Monday.
                    If sDayOfWeek = "Sun" Then
                        If v_iDirection = -1 Then
                            dtDate = dtDate.AddDays(-2)
                        Else
                            dtDate = dtDate.AddDays(1)
                        End If
                    End If

                    ' A holiday step is not counted, so one more step is added in the current
                    ' direction.
                    If sDayOfWeek = "Hol" Then
                        If v_iDirection = -1 Then
                            v_iNoOfDay = v_iNoOfDay - 1
                        Else
                            v_iNoOfDay = v_iNoOfDay + 1
                        End If

                    End If

                End While

                ' Covers a weekend jump that lands on a holiday, which the inner checks never saw.
                If Not Holiday(dtDate, v_sHolidayCountry) Then Exit Do

                If v_iDirection = -1 Then
                    v_iNoOfDay = v_iNoOfDay - 1
                Else
                    v_iNoOfDay = v_iNoOfDay + 1
                End If
            Loop

            Return dtDate

        Catch ex As Exception
            ' Rethrows with only the message, so the original exception type and stack are not
            ' kept.
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' True when the date is a country holiday for that exact date, or a recurring common holiday
    ''' matching its day and month (ddMM), which then applies every year.
    ''' </summary>
    Public Function Holiday(ByVal v_dtDate As Date,
                            ByVal v_sCountryCode As String) As Boolean

        Try
            Holiday = False

            Dim dt As New FendarenServiceRef.RS_SDFCommon.dsSDFCommon.aaAAAHolidaySdfDataTable
            ' The specific-date lookup runs first; the common lookup is skipped when it finds a
            ' row.
            dt = FendarenServiceRef.FendarenServices.SDFCommonService.GetHolidayByCountryHol(v_sCountryCode, v_dtDate)

            If dt.Rows.Count > 0 Then Return True

            ' Day and month only, so a recurring holiday matches regardless of year.
            Dim v_sSQLString As String = Format(v_dtDate, "ddMM")
            Dim dt2 As New FendarenServiceRef.RS_SDFCommon.dsSDFCommon.aaAAACommonHolidaySdfDataTable
            dt2 = FendarenServiceRef.FendarenServices.SDFCommonService.GetCommonHolidayByHol(v_sCountryCode, v_sSQLString)

            If dt2.Rows.Count > 0 Then Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Function

    ''' <summary>
    ''' Counts the non-working days between the previous working day and the given date: the day gap
    ''' minus 1.
    ''' </summary>
    Private Function lBefoWorkDay(ByVal v_Date As Date) As Long

        Try
            ' Example: for a Tuesday after a working Monday the gap is 1, giving 0. If Monday was
            ' a holiday, WorkDay returns Friday, the gap is 4, and the result is 3.
            lBefoWorkDay = CInt(DateDiff(DateInterval.Day, WorkDay(v_Date, -1, "MY"), v_Date, Microsoft.VisualBasic.FirstDayOfWeek.Sunday, Microsoft.VisualBasic.FirstWeekOfYear.Jan1) - 1)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

    ''' <summary>
    ''' Copies the staging fields into a new row of the local or foreign table. sForeignFlag 0 means
    ''' local and 1 means foreign; any other number adds nothing, and non-numeric text fails in CDbl
    ''' and goes to the policy.
    ''' </summary>
    Private Sub WriteDataToTable()
        Try
            ' Both rows are created on every call, but only the matching one is added.
            row = dtUPricing.NewRow()
            row2 = dtUpricingForeign.NewRow()
            ' On the first pricing-mode entry every row is kept; on any other entry only UP method
            ' 4 rows are kept.
            If CDbl(sForeignFlag) = 0 Then
                If cboPricingMode.SelectedIndex = 0 Then
                    row("FundCode") = sFund
                    row("ValDate") = sTranDate
                    row("SellPrice") = sSellPrice
                    row("BuyPrice") = sBuyPrice
                    row("NAV") = sNAV
                    row("PriceType") = sPriceType
                    dtUPricing.Rows.Add(row)
                Else
                    If iUPMethod = 4 Then
                        row("FundCode") = sFund
                        row("ValDate") = sTranDate
                        row("SellPrice") = sSellPrice
                        row("BuyPrice") = sBuyPrice
                        row("NAV") = sNAV
                        row("PriceType") = sPriceType
                        dtUPricing.Rows.Add(row)
                    End If
                End If
            ElseIf CDbl(sForeignFlag) = 1 Then
                If cboPricingMode.SelectedIndex = 0 Then
                    row2("FundCode") = sFund
                    row2("ValDate") = sTranDate
                    row2("SellPrice") = sSellPrice
                    row2("BuyPrice") = sBuyPrice
                    row2("NAV") = sNAV
                    row2("PriceType") = sPriceType
                    dtUpricingForeign.Rows.Add(row2)
                Else
                    If iUPMethod = 4 Then
                        row2("FundCode") = sFund
                        row2("ValDate") = sTranDate
                        row2("SellPrice") = sSellPrice
                        row2("BuyPrice") = sBuyPrice
                        row2("NAV") = sNAV
                        row2("PriceType") = sPriceType
                        dtUpricingForeign.Rows.Add(row2)
                    End If
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Rewrites the picker text as dd/MMM/yyyy, the form the click handler later parses as en-GB;
    ''' an empty value converts to the default date and is left alone.
    ''' </summary>
    Private Sub dtpDate_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpDate.EditValueChanged

        Try
            Dim dtmDate As Date = dtpDate.EditValue
            If dtmDate <> Nothing Then
                dtpDate.Text = Format(CDate(dtmDate), "dd/MMM/yyyy")
            End If
        Catch ex As Exception
            MsgBox(MainMdl.MYLanguage.Str_InvalidValueDate, MsgBoxStyle.OkCancel)
        End Try

    End Sub

    'Start Dev for RUP Pricing Format Specification -
    Private Sub txtType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtType.SelectedIndexChanged

        ' Index 0 shows the price-file buttons in mode 0. Indexes 1, 2 and 4 show the Excel/FMS
        ' group. Index 5 shows the UT button. Any other index shows the price-file buttons in mode
        ' 1.
        If txtType.SelectedIndex = 0 Then
            GroupControl1.Visible = True
            GroupControl2.Visible = False
            GroupControl1.Text = "TOM's Export File"
            btnLocalFile.Visible = True
            btnForeignFile.Visible = True
            BtnUTPrice.Visible = False
            LblPricingMethod.Visible = True
            cboPricingMode.Visible = True
            ' Only indexes 0 and the fallback set sTA; choosing 1, 2, 4 or 5 keeps the previous
            ' mode.
            sTA = 0

        ElseIf txtType.SelectedIndex = 1 Then
            lblLastvaldate.Visible = False
            dtpLastValDate.Visible = False
            GroupControl1.Visible = False
            GroupControl2.Visible = True
            BtnGenerateFMS.Visible = True
            BtnGenerateExcel.Visible = False
            GroupControl2.Text = "Generate FMS File"
            ' Each Excel-group choice refreshes the business date into the pickers.
            init()


        ElseIf txtType.SelectedIndex = 2 Then
            lblLastvaldate.Visible = False
            dtpLastValDate.Visible = False
            GroupControl1.Visible = False
            GroupControl2.Visible = True
            BtnGenerateFMS.Visible = False
            BtnGenerateExcel.Visible = True
            GroupControl2.Text = "Generate Excel File"
            init()

        ElseIf txtType.SelectedIndex = 4 Then
            lblLastvaldate.Visible = False
            dtpLastValDate.Visible = False
            GroupControl1.Visible = False
            GroupControl2.Visible = True
            BtnGenerateFMS.Visible = False
            BtnGenerateExcel.Visible = True
            GroupControl2.Text = "Generate Price Feed File"
            init()

        ElseIf txtType.SelectedIndex = 5 Then
            GroupControl1.Visible = True
            GroupControl2.Visible = False
            btnLocalFile.Visible = False
            btnForeignFile.Visible = False
            BtnUTPrice.Visible = True
            LblPricingMethod.Visible = False
            cboPricingMode.Visible = False
            GroupControl1.Text = "Generate UT Price Data Export"
            init()

        Else
            ' Covers index 3 and anything above 5; mode 1 switches LoadData and ExportFile to
            ' their alternate rules.
            GroupControl1.Visible = True
            GroupControl2.Visible = False
            sTA = 1
            GroupControl1.Text = "TOM's Export File"
            btnLocalFile.Visible = True
            btnForeignFile.Visible = True
            BtnUTPrice.Visible = False
            LblPricingMethod.Visible = True
            cboPricingMode.Visible = True

        End If

    End Sub
    ''' <summary>
    ''' Rebuilds the Excel-date text as dd/MM/yyyy by formatting the edit value and parsing it back
    ''' with en-GB.
    ''' </summary>
    Private Sub dtpExcelDate_EditValueChanged(sender As Object, e As EventArgs)

        Try
            Dim Fromdate As String
            Dim Todate As Date

            Dim DateCultureInfo As New CultureInfo("en-GB", True)
            Dim dtmDate As Date = dtpExcelDate.EditValue

            If dtpExcelDate.Text <> "" Then
                ' Round-tripping through ParseExact checks that the parts form a real date before
                ' the text is written back.
                Fromdate = Format(dtmDate, "dd") & "/" & Format(dtmDate, "MM") & "/" & Format(dtmDate, "yyyy")
                Todate = DateTime.ParseExact(Fromdate, "dd/MM/yyyy", DateCultureInfo)

                Fromdate = Format(Todate, "dd") & "/" & Format(Todate, "MM") & "/" & Format(Todate, "yyyy")
                dtpExcelDate.Text = Fromdate
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub


    ''' <summary>
    ''' Plain Excel: loads rows for the current type, shows them in a new Excel window, then empties
    ''' the staging tables for the next run.
    ''' </summary>
    Private Sub BtnGenerateExcel_Click(sender As Object, e As EventArgs) Handles BtnGenerateExcel.Click
        Try
            ' False keeps DistriStatus values and the DistriStatus heading.
            bFMS = False
            LoadExcelData()
            OpenFile()
            DTPricing.Clear()
            DTPrice.Clear()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Same as the Excel button but with FMS rules: DistriStatus is blank and has no heading. It
    ''' also clears the price-feed table.
    ''' </summary>
    Private Sub BtnGenerateFMS_Click(sender As Object, e As EventArgs) Handles BtnGenerateFMS.Click
        Try
            bFMS = True
            LoadExcelData()
            OpenFile()

            DTPricing.Clear()
            DTPrice.Clear()
            DTPriceFeed.Clear()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub


    ''' <summary>
    ''' UT export: checks the form, makes sure the folder exists, loads type-5 rows into DTUTPrice,
    ''' and writes the comma-separated NAV file.
    ''' </summary>
    Private Sub btnUTPrice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUTPrice.Click
        Try
            If DxValidationProvider1.Validate = True Then


                If Directory.Exists(sPath) = False Then
                    Directory.CreateDirectory(sPath)
                End If

                If ValidateEntry() = False Then
                    MessageBox.Show("Validation Fail! Missing Fields.", "Fail", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                ' LoadExcelData's type-5 branch does not read bFMS.
                bFMS = True

                LoadExcelData()
                ' Passes True directly, so the file is written even when DTUTPrice has no rows.
                ExportFile("UTPrice", True)

                DTUTPrice.Clear()

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Turns the staged rows into a new, unsaved Excel workbook and hands the window to the user.
    ''' Type 4 produces the price feed with header and footer rows; every other type produces the
    ''' pricing template.
    ''' </summary>
    Sub OpenFile()

        Try

            Dim oExcel As New Process()
            Dim dr As DataRow
            Dim dr2 As DataRow
            Dim dr3 As DataRow
            Dim dtSource As New DataTable
            Dim dtSource2 As New DataTable

            Dim DV, DV2 As DataView
            DV = DTPricing.DefaultView
            DV2 = DTPriceFeed.DefaultView
            ' The Excel date is parsed as en-GB; its day decides the sort direction below.
            Dim ExcelDate As Date = DateTime.Parse(dtpExcelDate.Text, CultureInfo.CreateSpecificCulture("en-GB"))

            Dim strDate As String
            Dim rowIndex, colIndex As Integer

            ' Two-digit day of month, for example "01" on the first.
            strDate = Strings.Left(Format(ExcelDate, "dd"), 2)

            ' Type 4: body rows sorted by price date, then fund code, both compared as text.
            If txtType.SelectedIndex = 4 Then
                DV2.Sort = "PriceDate asc,FundCode asc"
                dtSource2 = DV2.ToTable()


                ' The loaded rows now live only in the sorted copy, so the table can be rebuilt in
                ' file order.
                DTPriceFeed.Clear()
                dr = DTPriceFeed.NewRow()
                Dim strpricedate As String = Format(Now(), "yyyy/MM/dd")
                ' "HH" is the 24-hour clock. CInt then "000000" restores the leading zero, and the
                ' apostrophe makes Excel keep it as text: 09:05:07 gives "'090507".
                Dim strtime As String = Format(Now(), "HHmmss")

                dr(DTPriceFeed.Columns("BodyIndicator")) = "H"
                dr(DTPriceFeed.Columns("SourceCode")) = "Price_feed.xlsx"
                ' The header row reuses body columns: the source name in SourceCode, the
                ' generation date (yyyy/MM/dd) in FundCode, and the generation time in FundName.
                dr(DTPriceFeed.Columns("FundCode")) = strpricedate
                dr(DTPriceFeed.Columns("FundName")) = "'" & Format(CInt(strtime), "000000")

                DTPriceFeed.Rows.Add(dr)
                For I As Integer = 0 To dtSource2.Rows.Count - 1
                    dr2 = DTPriceFeed.NewRow()
                    For icolumn As Integer = 0 To dtSource2.Columns.Count - 1
                        ' Copies the sorted row column by column; ToTable keeps the same column
                        ' order, so positions match.
                        dr2(DTPriceFeed.Columns(icolumn)) = dtSource2.Columns(icolumn).Table.Rows(I).ItemArray(icolumn)
                    Next
                    DTPriceFeed.Rows.Add(dr2)
                Next

                ' The footer holds "F" and the number of body rows; for example, 25 body rows give
                ' 25 in SourceCode.
                dr3 = DTPriceFeed.NewRow()
                dr3(DTPriceFeed.Columns("BodyIndicator")) = "F"
                dr3(DTPriceFeed.Columns("SourceCode")) = dtSource2.Rows.Count

                DTPriceFeed.Rows.Add(dr3)

                sFile = "Price Feed (DRAVAREL Format) - " & Format(Now(), "yyyyMMdd")

            Else
                ' On the first of the month, rows sort by value date descending, otherwise
                ' ascending, then by sort index. VALDT is dd/MM/yyyy text, so the order is by
                ' string.
                If strDate = "01" Then
                    DV.Sort = "VALDT desc,FundSortIndex asc"
                Else
                    DV.Sort = "VALDT asc,FundSortIndex asc"
                End If

                ' Sorted copy; DTPricing keeps its rows until the button clears it.
                dtSource = DV.ToTable()

                'Generate Column Name 
                dr = DTPrice.NewRow()

                ' A heading row written as data, so it appears as row 1 in the sheet.
                dr(DTPrice.Columns("FundCode")) = "FUND_CODE"
                dr(DTPrice.Columns("NAV")) = "NAV"
                dr(DTPrice.Columns("VALDT")) = "VALDT"
                If bFMS = False Then
                    dr(DTPrice.Columns("DistriStatus")) = "DistriStatus"
                End If

                DTPrice.Rows.Add(dr)

                For I As Integer = 0 To dtSource.Rows.Count - 1
                    dr2 = DTPrice.NewRow()
                    ' The first four columns are copied by position; FundSortIndex is used only
                    ' for sorting and is not copied.
                    dr2(DTPrice.Columns("FundCode")) = dtSource.Columns(0).Table.Rows(I).ItemArray(0)            'FundCode
                    dr2(DTPrice.Columns("NAV")) = dtSource.Columns(1).Table.Rows(I).ItemArray(1)                'NAV
                    dr2(DTPrice.Columns("VALDT")) = dtSource.Columns(2).Table.Rows(I).ItemArray(2)              'ValDT
                    dr2(DTPrice.Columns("DistriStatus")) = dtSource.Columns(3).Table.Rows(I).ItemArray(3)       'DistriStatus

                    DTPrice.Rows.Add(dr2)

                Next

                ' Caption for the Excel window, with the Excel date as ddMMyy.
                sFile = "FMS Excel Template - " & Format(ExcelDate, "ddMMyy")
            End If

            rowIndex = 0
            colIndex = 0

            ' Starts a new Excel instance through COM interop; it stays open for the user, and
            ' nothing here saves or releases it.
            Dim Excel As New Excel.Application()
            Dim wBook As Excel.Workbook
            Dim wSheet As Excel.Worksheet

            wBook = Excel.Workbooks.Add
            ' Relies on the new workbook having a sheet named "Sheet1".
            wSheet = wBook.Worksheets("Sheet1")

            If txtType.SelectedIndex = 4 Then

                For rowIndex = 0 To DTPriceFeed.Rows.Count - 1
                    For colIndex = 0 To DTPriceFeed.Columns.Count - 1
                        ' Cell values are written as text. A leading apostrophe from LoadExcelData
                        ' makes Excel keep codes such as "'007" as text, so the zeros stay.
                        If rowIndex = 0 Then
                            wSheet.Cells(rowIndex + 1, colIndex + 1) = DTPriceFeed(rowIndex)(colIndex).ToString
                            With wSheet
                                .Cells(1, 3).NumberFormat = "yyyy/MM/dd;@"
                            End With
                        Else
                            wSheet.Cells(rowIndex + 1, colIndex + 1) = DTPriceFeed(rowIndex)(colIndex).ToString
                            With wSheet
                                ' Body rows format column 3 (fund code) as plain digits and column
                                ' 9 (price date) as yyyy/MM/dd; in the header, the same date
                                ' format is set on the date in column 3.
                                .Cells(rowIndex + 1, 3).NumberFormat = "###"
                                .Cells(rowIndex + 1, 9).NumberFormat = "yyyy/MM/dd;@"
                            End With
                        End If
                    Next
                Next

                DTPriceFeed.Clear()
            Else


                ' Row 0 is the heading row and gets no number formats.
                For rowIndex = 0 To DTPrice.Rows.Count - 1
                    For colIndex = 0 To DTPrice.Columns.Count - 1
                        If rowIndex = 0 Then
                            wSheet.Cells(rowIndex + 1, colIndex + 1) = DTPrice(rowIndex)(colIndex).ToString
                        Else
                            wSheet.Cells(rowIndex + 1, colIndex + 1) = DTPrice(rowIndex)(colIndex).ToString
                            With wSheet
                                ' Column 1 fund code, column 2 NAV with four decimals, column 3
                                ' value date as text, so Excel does not reinterpret the dd/MM/yyyy
                                ' string.
                                .Cells(rowIndex + 1, 1).NumberFormat = "###"
                                .Cells(rowIndex + 1, 2).NumberFormat = "##0.0000"
                                .Cells(rowIndex + 1, 3).NumberFormat = "@"
                            End With
                        End If
                    Next
                Next
            End If


            ' Hands the visible, maximised window to the user, who decides whether to save.
            Excel.Visible = True
            Excel.Caption = sFile
            Excel.WindowState = Microsoft.Office.Interop.Excel.XlWindowState.xlMaximized
            Excel.UserControl = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Adds the columns for the Excel, price-feed and UT tables. All are untyped string columns,
    ''' and OpenFile and ExportFile address several of them by position.
    ''' </summary>
    Private Sub TemporaryTable()

        Try

            ' FundSortIndex exists only in this source table; OpenFile sorts on it and does not
            ' copy it to DTPrice.
            DTPricing.Columns.Add("FundCode")
            DTPricing.Columns.Add("NAV")
            DTPricing.Columns.Add("VALDT")
            DTPricing.Columns.Add("DistriStatus")
            DTPricing.Columns.Add("FundSortIndex")

            DTPrice.Columns.Add("FundCode")
            DTPrice.Columns.Add("NAV")
            DTPrice.Columns.Add("VALDT")
            DTPrice.Columns.Add("DistriStatus")

            DTPriceFeed.Columns.Add("BodyIndicator")
            DTPriceFeed.Columns.Add("SourceCode")
            DTPriceFeed.Columns.Add("FundCode")
            DTPriceFeed.Columns.Add("FundName")
            DTPriceFeed.Columns.Add("Currency")
            DTPriceFeed.Columns.Add("BID")
            DTPriceFeed.Columns.Add("OFFER")
            DTPriceFeed.Columns.Add("NAV")
            DTPriceFeed.Columns.Add("PriceDate")
            DTPriceFeed.Columns.Add("Yield")


            DTUTPrice.Columns.Add("FundCode")
            DTUTPrice.Columns.Add("Date")
            DTUTPrice.Columns.Add("Sell")
            DTUTPrice.Columns.Add("Buy")
            DTUTPrice.Columns.Add("Amount")
            DTUTPrice.Columns.Add("ExPrice")
            DTUTPrice.Columns.Add("CumPrice")
            DTUTPrice.Columns.Add("NetDiv")
            DTUTPrice.Columns.Add("CrossDiv")
            DTUTPrice.Columns.Add("DivFlag")
            DTUTPrice.Columns.Add("Sen")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Fills one staging table according to the export type: 4 fills DTPriceFeed, 5 fills
    ''' DTUTPrice, and every other type fills DTPricing. Each row is reshaped into the text that
    ''' OpenFile or ExportFile will write.
    ''' </summary>
    Private Sub LoadExcelData()

        Try
            Dim dr As DataRow
            Dim dValueDate As Date
            Dim sValDate As String
            Dim Fund As String
            Dim ExcelDate As Date
            Dim DateCultureInfo As IFormatProvider
            ' The Excel-date picker text, parsed as en-GB; only the template branch uses it as the
            ' query date.
            Dim chinesedate As Date = DateTime.Parse(dtpExcelDate.Text, CultureInfo.CreateSpecificCulture("en-GB"))

            Dim ds As DataSet = New DataSet()

            DateCultureInfo = New CultureInfo("en-GB", True)

            'Put Into Dtb
            Dim iType As Integer = txtType.SelectedIndex

            Dim Table As DataTable = New DataTable()

            ' Price feed: the query date is dd/MMM/yyyy from the Excel date, and the company ID
            ' has its quotes doubled before being placed in the statement text.
            If iType = 4 Then
                Dim sdd As String = Format(dtpExcelDate.DateTime, "dd") & "/" & Format(dtpExcelDate.DateTime, "MMM") & "/" & Format(dtpExcelDate.DateTime, "yyyy")

                ' Calls the stored procedure with the date, the company ID and the literal
                ' arguments 'allfunds' and 'AM', and reads the first result table.
                Table = FendarenServiceRef.FendarenServices.CommonService.RunQuery("execute spRptPriceStandee '" & sdd & "','" & Replace(MdlGlobalVariable.g_CurrentCompanyID, "'", "''") & "','allfunds','AM'").Tables(0)

                Dim drFeed As DataRow
                For I As Integer = 0 To Table.Rows.Count - 1
                    drFeed = Table.Rows(I)

                    ExcelDate = CDate(drFeed("qValDate"))
                    sValDate = Format(ExcelDate, "yyyy") & "/" & Format(ExcelDate, "MM") & "/" & Format(ExcelDate, "dd")

                    dr = DTPriceFeed.NewRow()
                    dr(DTPriceFeed.Columns("BodyIndicator")) = "B"
                    dr(DTPriceFeed.Columns("SourceCode")) = "PFC"

                    ' A code with a leading zero is re-padded through CInt to two digits for one
                    ' company and three for others, with an apostrophe prefix. Example: "007"
                    ' gives "'007", or "'07" for the two-digit company.
                    If drFeed("FundPrefixMap").StartsWith("0") Then
                        If MdlGlobalVariable.g_CurrentCompanyID = "VELNONOR" Then
                            Fund = "'" & Format(CInt(drFeed("FundPrefixMap")), "00")
                        Else
                            Fund = "'" & Format(CInt(drFeed("FundPrefixMap")), "000")
                        End If

                        dr(DTPriceFeed.Columns("FundCode")) = Fund
                    Else
                        Fund = drFeed("FundPrefixMap").ToString

                        ' Other all-digit codes also get the apostrophe; codes with letters are
                        ' written unchanged.
                        If Integer.TryParse(Fund, Nothing) Then
                            dr(DTPriceFeed.Columns("FundCode")) = "'" & Fund
                        Else
                            dr(DTPriceFeed.Columns("FundCode")) = Fund
                        End If
                    End If

                    dr(DTPriceFeed.Columns("FundName")) = drFeed("FundName")
                    dr(DTPriceFeed.Columns("Currency")) = drFeed("FundCurrency")
                    dr(DTPriceFeed.Columns("BID")) = ""
                    dr(DTPriceFeed.Columns("OFFER")) = ""
                    ' NAV comes from the buy price. BID, OFFER and Yield are left empty.
                    dr(DTPriceFeed.Columns("NAV")) = drFeed("BuyPrice")
                    dr(DTPriceFeed.Columns("PriceDate")) = sValDate
                    dr(DTPriceFeed.Columns("Yield")) = ""

                    DTPriceFeed.Rows.Add(dr)
                Next

            ElseIf iType = 5 Then
                ' UT export uses the main date picker, not the Excel date.
                Dim strDate As DateTime = dtpDate.EditValue
                Dim strDate2 As String

                Dim dtUpt As FendarenServiceRef.RS_UnitPricing.DsProGenUp.spRptPriceStandeeDataTable = FendarenServiceRef.FendarenServices.UnitPricingService.GetUnitPricingTrnByValDateWithFund(strDate)
                Dim dr3 As FendarenServiceRef.RS_UnitPricing.DsProGenUp.spRptPriceStandeeRow

                For I As Integer = 0 To dtUpt.Rows.Count - 1

                    dr3 = CType(dtUpt.Rows(I), FendarenServiceRef.RS_UnitPricing.DsProGenUp.spRptPriceStandeeRow)

                    ExcelDate = CDate(dr3("qValDate"))
                    strDate2 = Format(ExcelDate, "dd") & "/" & Format(ExcelDate, "MM") & "/" & Format(ExcelDate, "yyyy")

                    dr = DTUTPrice.NewRow()

                    If dr3("FundPrefixMap").StartsWith("0") Then
                        If MdlGlobalVariable.g_CurrentCompanyID = "VELNONOR" Then
                            Fund = Format(CInt(dr3("FundPrefixMap")), "00")
                        Else
                            Fund = Format(CInt(dr3("FundPrefixMap")), "000")
                        End If

                        dr(DTUTPrice.Columns("FundCode")) = Fund
                    Else
                        Fund = dr3("FundPrefixMap").ToString

                        dr(DTUTPrice.Columns("FundCode")) = Fund
                    End If

                    dr(DTUTPrice.Columns("Date")) = strDate2

                    Dim dBuyPrice As Decimal = dr3("BuyPrice").ToString

                    ' Sell, Buy and Amount all carry the buy price rounded to four decimals;
                    ' Math.Round rounds midpoints to even by default.
                    dr(DTUTPrice.Columns("Sell")) = Math.Round(dr3("BuyPrice"), 4)
                    dr(DTUTPrice.Columns("Buy")) = Math.Round(dr3("BuyPrice"), 4)
                    dr(DTUTPrice.Columns("Amount")) = Math.Round(dr3("BuyPrice"), 4)

                    ' Method "C" gets the buy price as ex- and cum-price, 0.0001 for both
                    ' dividends, and flag "E". Any other method gets "0.0000" text and an empty
                    ' flag.
                    If dr3("UnitCreationMethod").ToString = "C" Then
                        dr(DTUTPrice.Columns("ExPrice")) = Math.Round(dr3("BuyPrice"), 4)
                        dr(DTUTPrice.Columns("CumPrice")) = Math.Round(dr3("BuyPrice"), 4)
                        dr(DTUTPrice.Columns("NetDiv")) = 0.0001
                        dr(DTUTPrice.Columns("CrossDiv")) = 0.0001
                        dr(DTUTPrice.Columns("DivFlag")) = "E"

                    Else
                        dr(DTUTPrice.Columns("ExPrice")) = "0.0000"
                        dr(DTUTPrice.Columns("CumPrice")) = "0.0000"
                        dr(DTUTPrice.Columns("NetDiv")) = "0.0000"
                        dr(DTUTPrice.Columns("CrossDiv")) = "0.0000"
                        dr(DTUTPrice.Columns("DivFlag")) = ""
                    End If

                    dr(DTUTPrice.Columns("Sen")) = "Sen"

                    DTUTPrice.Rows.Add(dr)
                Next

            Else

                ' Template branch: fetches prices for the Excel date and stamps each row with its
                ' own value date as dd/MM/yyyy.
                Dim DTnew As FendarenServiceRef.RS_UnitPricing.DsProGenUp.spRptPriceStandeeDataTable = FendarenServiceRef.FendarenServices.UnitPricingService.GetUnitPricingTrnByValDateWithFund(chinesedate)
                Dim dr3 As FendarenServiceRef.RS_UnitPricing.DsProGenUp.spRptPriceStandeeRow

                For I As Integer = 0 To DTnew.Rows.Count - 1

                    dr3 = DTnew(I)

                    dValueDate = dr3.qValDate
                    sValDate = Format(dValueDate, "dd") & "/" & Format(dValueDate, "MM") & "/" & Format(dValueDate, "yyyy")
                    ' Formatting and then parsing with en-GB checks the value date before it is
                    ' written back in the same dd/MM/yyyy form.
                    ExcelDate = DateTime.ParseExact(sValDate, "dd/MM/yyyy", DateCultureInfo)

                    dr = DTPricing.NewRow()
                    sValDate = Format(ExcelDate, "dd") & "/" & Format(ExcelDate, "MM") & "/" & Format(ExcelDate, "yyyy")

                    If dr3.FundPrefixMap.StartsWith("0") = True Then
                        ' Same zero-padding rule as the price feed, but two specific company IDs
                        ' use two digits here.
                        If MdlGlobalVariable.g_CurrentCompanyID = "VELNONOR" Or MdlGlobalVariable.g_CurrentCompanyID = "PM" Then
                            Fund = "'" & Format(CInt(dr3.FundPrefixMap), "00")
                        Else
                            Fund = "'" & Format(CInt(dr3.FundPrefixMap), "000")
                        End If

                        dr(DTPricing.Columns("FundCode")) = Fund
                    Else
                        Fund = dr3.FundPrefixMap.ToString

                        If MdlGlobalVariable.g_CurrentCompanyID = "VELNONOR" Or MdlGlobalVariable.g_CurrentCompanyID = "PM" Then
                            ' For those two company IDs, two non-numeric codes are replaced: "7B"
                            ' becomes "07", which then gets the apostrophe below, and "SC" becomes
                            ' a fixed name.
                            If Fund = "7B" Then
                                Fund = "07"
                            ElseIf Fund = "SC" Then
                                Fund = "VELNONOR SCF"
                            Else
                                Fund = Fund
                            End If
                        End If

                        ' All-digit codes get an apostrophe so Excel keeps them as text.
                        If Integer.TryParse(Fund, Nothing) Then
                            dr(DTPricing.Columns("FundCode")) = "'" & Fund
                        Else
                            dr(DTPricing.Columns("FundCode")) = Fund
                        End If

                    End If

                    dr(DTPricing.Columns("NAV")) = dr3.BuyPrice
                    dr(DTPricing.Columns("VALDT")) = sValDate
                    ' Zero-padded to two digits because the sort is by text: index 3 becomes "'03"
                    ' and sorts before "'10". Indexes above 99 would break that order.
                    dr(DTPricing.Columns("FundSortIndex")) = "'" & Format(dr3.FundSortIndex, "00")

                    ' FMS output always leaves DistriStatus blank; Excel output blanks only "N/A".
                    If bFMS = False Then
                        If dr3.DistriStatus = "N/A" Then
                            dr(DTPricing.Columns("DistriStatus")) = " "
                        Else
                            dr(DTPricing.Columns("DistriStatus")) = dr3.DistriStatus
                        End If
                    Else
                        dr(DTPricing.Columns("DistriStatus")) = " "
                    End If


                    DTPricing.Rows.Add(dr)
                Next
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Reports through isOpen and its return value whether path plus sFile is locked by another
    ''' process, by trying to open it exclusively for reading and writing. A missing file counts as
    ''' not in use.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining Or System.Runtime.CompilerServices.MethodImplOptions.NoOptimization)> _
    Function FileInUse() As Boolean
        isOpen = False
        Dim fName As String = path & sFile
        If System.IO.File.Exists(fName) = True Then
            Try
                Dim iFileNumber As Short = FreeFile()
                ' Opening with LockReadWrite fails when any other handle is open, and that failure
                ' is the in-use signal; a successful open is closed immediately.
                FileOpen(iFileNumber, fName, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
                FileClose(iFileNumber)
            Catch
                isOpen = True
            End Try
        End If

        Return isOpen
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining Or System.Runtime.CompilerServices.MethodImplOptions.NoOptimization)>
    Private Sub WorkbookIsOpen()
        ' Deletes the file at path plus sFile only when FileInUse found it unlocked; errors from
        ' Kill go to the exception policy.
        Try
            FileInUse()
            If isOpen = False Then
                Kill(path & sFile)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Rewrites the Excel-date text as dd/MMM/yyyy, the form that OpenFile and LoadExcelData parse
    ''' as en-GB; an empty value is left alone.
    ''' </summary>
    Private Sub dtpExceDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpExcelDate.EditValueChanged

        Try
            Dim dtmDate As Date = dtpExcelDate.EditValue
            If dtmDate <> Nothing Then
                dtpExcelDate.Text = Format(CDate(dtmDate), "dd/MMM/yyyy")
            End If
        Catch ex As Exception
            MsgBox(MainMdl.MYLanguage.Str_InvalidValueDate, MsgBoxStyle.OkCancel)

        End Try
    End Sub

    ''' <summary>
    ''' Same dd/MMM/yyyy rewrite for the last-value date; a conversion failure shows the
    ''' invalid-date message instead of throwing.
    ''' </summary>
    Private Sub dtpLastValDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpLastValDate.EditValueChanged

        Try
            Dim dtmDate As Date = dtpLastValDate.EditValue
            If dtmDate <> Nothing Then
                dtpLastValDate.Text = Format(CDate(dtmDate), "dd/MMM/yyyy")
            End If
        Catch ex As Exception
            MsgBox(MainMdl.MYLanguage.Str_InvalidValueDate, MsgBoxStyle.OkCancel)

        End Try

    End Sub

End Class
