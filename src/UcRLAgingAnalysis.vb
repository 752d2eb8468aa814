' A user control that builds a loan aging analysis grid. The user picks a value date, a tenor in
' days and a loan account code (or the "%%" placeholder), and Generate passes these to the loan
' service, whose result becomes the grid's data source. The tenor sets the captions of five
' day-bucket columns, and changing it empties the grid so captions and data cannot disagree. The
' account lookup is filled on demand from the utility service when the ellipsis button is pressed
' or new text is entered. Each handler passes exceptions to the presentation exception policy and
' rethrows only when the policy asks.
Imports System.Data.SqlClient
Imports System.Diagnostics.Eventing
Imports System.ServiceModel
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ComboBox
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenCommonLib
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_UtilityService

Public Class UcRLAgingAnalysis

    Public Sub New()
        InitializeComponent()

        'Event Control here
        AddHandler cmbLoanAccCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbLoanAccCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        'Messeage deploy according current language
        ApplyUIText()

        ' Add any initialization after the InitializeComponent() call.
        Initialise()

    End Sub

    ''' <summary>
    ''' Resets every filter to its default and empties the result grid; the constructor and the
    ''' Clear button both use it.
    ''' </summary>
    Private Sub Initialise()

        'default dat
        dtpValueDate.EditValue = FendarenServices.UtilityService.GetBoBizDate(0, 0)
        ' A tenor of 7 gives the buckets 1 - 7, 8 - 14, 15 - 21, 22 - 28 and > 28.
        txtTenor.Text = 7 'default 7 days
        ' Matches the placeholder row that LoadCMB inserts at the top of an unfiltered lookup.
        cmbLoanAccCode.SetMyValue("%%")

        'set colume caption wit actual day
        SetDayRangeCaption()

        'refresh grid view
        gcAgingAnalysis.DataSource = Nothing
        gvAgingAnalysis.BestFitColumns()

    End Sub

    Private Sub ApplyUIText()

        Dim curLanguage As Class_EN_US = MYLanguage

        'Label 
        lblValueDtae.Text = curLanguage.Lbl_ValueDate
        lblLoanAccCode.Text = curLanguage.Lbl_LoanAccCode
        lblTenor.Text = curLanguage.Lbl_TenorDays

        'Button
        btnGenerate.Text = curLanguage.Btn_Generate
        btnExport.Text = curLanguage.Btn_Export
        btnClear.Text = curLanguage.Btn_Clear

        'Header text
        grpFilter.Text = curLanguage.Hdr_FilterCriteria
        grpResult.Text = "Aging Analysis Report"

        'Grid Caption
        gccLoanAccNo.Caption = curLanguage.Stt_LoanAccCode
        gccBorrCode.Caption = curLanguage.Stt_BorrowerCode
        gccBorrName.Caption = curLanguage.Stt_BorrowerName
        gccCurrencyCode.Caption = curLanguage.Col_CurrencyCode
        gccLoanAmt.Caption = "Loan Amount"
        gccOSAmt.Caption = "Outstanding Amount"
        gccDueDate.Caption = "Due Date"
        gccNoDaysPastDue.Caption = "No. of Days Past Due"
        gccOSPmtPrincipal.Caption = curLanguage.Stt_PrincipalAmt
        gccOSPmtInt.Caption = "Interest Amount"
        gccDaysCurrent.Caption = "Current"  'Current day

        gbPastDue.Caption = "O/S Payment Amount"
        gbDays.Caption = "Days"
        gbDetails.Caption = "Loan Information"

        'control tooltip
        dtpValueDate.SuperTip = GetSuperTips(curLanguage.Stt_ValueDate, curLanguage.Stc_ValueDate)
        txtTenor.SuperTip = GetSuperTips(curLanguage.Stt_Tenor, "Please Enter Tenor Value")
        cmbLoanAccCode.SuperTip = GetSuperTips(curLanguage.Stt_LoanAccCode, curLanguage.Stc_LoanAccCode)

        'button tooltip
        btnGenerate.SuperTip = GetSuperTips(curLanguage.Stt_Generate, "Click here to generate Loan Aging Analysis Report")
        btnExport.SuperTip = GetSuperTips(curLanguage.Stt_Export, curLanguage.Stc_ExportToExcel)
        btnClear.SuperTip = GetSuperTips(curLanguage.Stt_Clear, curLanguage.Stc_Clear)

    End Sub

    ''' <summary>
    ''' Dispatches on the upper-cased control name, so only the loan account combo is handled and
    ''' any other control falls through unchanged. A key narrows the lookup to matching entries,
    ''' while no key loads every active row plus the placeholder row.
    ''' </summary>
    Private Sub LoadCMB(v_ObjCmb As Object, Optional v_sKey As String = Nothing)

        Try

            Select Case UCase(v_ObjCmb.Name)

                Case "CMBLOANACCCODE"

                    Dim dtLonData As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
                    dtLonData = FendarenServices.UtilityService.GetLookUpData("qLoanAccCode|qBorrowerCode", "BoLonApplicationSdf", v_sKey, "Status = 'A'", Nothing, Nothing)

                    ' VB's = treats Nothing and an empty string alike, so an empty key also gets
                    ' the placeholder row.
                    If v_sKey = Nothing Then
                        Dim dRow As RS_UtilityService.dsSDFGeneral.GeneralLookUpRow
                        dRow = dtLonData.NewGeneralLookUpRow
                        dRow.Item("qLoanAccCode") = "%%"
                        dRow.Item("qBorrowerCode") = "%%"
                        ' Inserting at index 0 keeps the placeholder first in the popup.
                        dtLonData.Rows.InsertAt(dRow, 0)
                    End If

                    ' The lookup shows two columns, account code and borrower code, 100 and 250
                    ' wide, with captions from the language table.
                    SetCMB(v_ObjCmb, dtLonData, "qLoanAccCode|qBorrowerCode", MYLanguage.Stt_LoanAccCode & "|" & MYLanguage.Stt_BorrowerCode, "100|250", 0, 0)

            End Select

        Catch ex As Exception
            ' The policy returns True when the exception should propagate; a bare Throw rethrows
            ' it with its original stack.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try


    End Sub

    Private Sub cmbControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs)

        Try
            ' Only the ellipsis button reloads the full list, and the popup opens after loading so
            ' it shows fresh rows.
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

    Private Sub CmbControl_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs)
        Try
            ' The <> Nothing test is also False for empty text, so clearing the editor starts no
            ' lookup; otherwise the typed text becomes the search key.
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
    ''' Splits past-due days into four buckets, each one tenor wide, plus an open bucket. For tenor
    ''' 10 the captions are 1 - 10, 11 - 20, 21 - 30, 31 - 40 and &gt; 40. CType throws on text that
    ''' is not a whole number.
    ''' </summary>
    Private Sub SetDayRangeCaption()

        Dim Tenor As Integer = CType(txtTenor.Text, Integer)

        gccDaysR1.Caption = "1 - " & (Tenor * 1).ToString
        gccDaysR2.Caption = ((Tenor * 1) + 1).ToString & " - " & (Tenor * 2).ToString
        gccDaysR3.Caption = ((Tenor * 2) + 1).ToString & " - " & (Tenor * 3).ToString
        gccDaysR4.Caption = ((Tenor * 3) + 1).ToString & " - " & (Tenor * 4).ToString
        gccDaysR5.Caption = "> " & (Tenor * 4).ToString

        gvAgingAnalysis.BestFitColumns()

    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click

        Try
            Initialise()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click

        Try
            Dim fileName As String
            Using SaveDialog As New SaveFileDialog
                SaveDialog.Filter = "Excel file|*.xls"
                ' If the dialog is cancelled, FileName stays empty and the check below skips the
                ' export.
                SaveDialog.ShowDialog()
                fileName = SaveDialog.FileName
            End Using

            If fileName <> "" Then
                ' Any existing file at the path is deleted before the grid is written.
                If System.IO.File.Exists(fileName) Then
                    System.IO.File.Delete(fileName)
                End If

                gvAgingAnalysis.ExportToXls(fileName)
                MessageBox.Show(MYLanguage.Str_ExportDone, MYLanguage.Str_Export, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try

    End Sub

    Private Sub btnGenerate_Click(sender As Object, e As EventArgs) Handles btnGenerate.Click

        Try

            ' Generation runs only when the validation provider accepts its controls.
            If (dvpAR.Validate()) Then

                ' The grid is emptied first so stale rows do not stay on screen if the service
                ' call throws.
                gcAgingAnalysis.DataSource = Nothing
                ' The tenor goes as raw text, and the account is the combo's value, which may be
                ' the "%%" placeholder.
                gcAgingAnalysis.DataSource = FendarenServices.RadarLoanService.GenAgingAnalysis(dtpValueDate.EditValue,
                                                                                             txtTenor.Text,
                                                                                             cmbLoanAccCode.EditValue)

                gvAgingAnalysis.BestFitColumns()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try

    End Sub

    ''' <summary>
    ''' A new tenor changes the bucket captions, so the old results no longer fit them and the grid
    ''' is emptied until Generate runs again.
    ''' </summary>
    Private Sub txtTenor_EditValueChanged(sender As Object, e As EventArgs) Handles txtTenor.EditValueChanged

        Try
            ' Empty text is skipped because SetDayRangeCaption cannot convert it to a number.
            If txtTenor.Text <> "" Then
                'set title day
                SetDayRangeCaption()
                gcAgingAnalysis.DataSource = Nothing
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try

    End Sub
End Class
