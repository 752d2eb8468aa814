' Supplies the print and editing handlers for a fund bank grid control. Two handlers draw the
' printed page footer (page numbering) and header (a title with the business date, plus the print
' time and current user). A button handler opens a dialog for a new fund code in the selected
' currency, rejects codes already in the grid's DataTable, and appends a row with looked-up
' details and zeroed figures. Validating the currency box reloads the grid, defaulting an empty
' currency to MYR.
Imports FendarenServiceRef
Imports System.Windows.Forms
Imports System.Drawing
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns

Partial Public Class UCRCFundBankDetails
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Draws the page number right-aligned across the full printable width, inside a 30-unit strip
    ''' at the top of the marginal footer.
    ''' </summary>
    Private Sub PrintableComponentLink1_CreateMarginalFooterArea(sender As Object, e As CreateAreaEventArgs)
        ' Specify the bounds of the Marginal Footer area.
        Dim footerRect As New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 30)
        ' Specify the background color.
        e.Graph.BackColor = Color.White
        ' Set the string format with the alignment that differs from the default one. 
        e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Far)
        ' Specify page information.
        Dim footerPageInfo As PageInfo = PageInfo.NumberOfTotal
        ' With PageInfo.NumberOfTotal, {0} receives the current page number and {1} the total page
        ' count.
        Dim pageInfoFormat As String = "Page {0} of {1}"
        ' Draw the page information in the bounds of the Marginal Footer area.
        e.Graph.DrawPageInfo(footerPageInfo, pageInfoFormat, Color.Black, footerRect, BorderSide.None)
    End Sub

    ''' <summary>
    ''' Stacks two bands so they do not overlap: the title spans y 20 to 40 at the left, and the
    ''' time and user span y 40 to 80 at the right.
    ''' </summary>
    Private Sub PrintableComponentLink1_CreateMarginalHeaderArea(sender As Object, e As CreateAreaEventArgs)
        Try
            ' Specify the header text.
            Dim headerText As String = String.Format("Fund Cash Flow Details as at {0}", FendarenServices.UtilityService.GetBoBizDate().ToString("dd-MMM-yyyy"))

            ' Specify the text format.
            e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Near)
            ' Specify the header text bounds.
            Dim footerRect1 As New RectangleF(0, 20, e.Graph.ClientPageSize.Width, 20)
            ' Draw the header text in the specified bounds.
            e.Graph.DrawString(headerText, Color.Black, footerRect1, BorderSide.None)


            ' vbNewLine puts the time and the user ID on separate lines, which is why this band is
            ' 40 units tall.
            Dim currentTimeUser As String = String.Format("{0}{1}{2}", DateTime.Now.ToShortTimeString, vbNewLine, SecurityManager.CurrentUser.U_ID)


            ' Specify the text format.
            e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Far)
            ' Specify the header text bounds.
            Dim footerRect2 As New RectangleF(0, 40, e.Graph.ClientPageSize.Width, 40)
            ' Draw the header text in the specified bounds.
            e.Graph.DrawString(currentTimeUser, Color.Black, footerRect2, BorderSide.None)
        Catch ex As Exception
            ' The policy decides whether to rethrow; otherwise the error is swallowed and the
            ' header may be only partly drawn.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnAddNew_Click(sender As Object, e As EventArgs) Handles btnAddNew.Click
        Try
            ' The grid's data source must be a DataTable, since the new row is added to this same
            ' table instance.
            Dim dt As DataTable = CType(GCBank.DataSource, DataTable)

            Dim addNewFundForm As New FormRCAddFundBankDetails
            addNewFundForm.set_CurrencyCode(CmbCurrency.Text)
            ' ShowDialog blocks, so the fund code read next reflects what the user entered.
            addNewFundForm.ShowDialog()
            Dim NewFundCode As String = ""
            NewFundCode = addNewFundForm.Get_NewFundCode

            ' Stops at the first row whose qFundCode equals the new code, so no duplicate fund row
            ' is added.
            For index = 0 To dt.Rows.Count - 1
                If NewFundCode = dt.AsEnumerable()(index)("qFundCode") Then
                    MessageBox.Show(MYLanguage.Str_FundCodeExisting, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                End If

            Next

            ' An empty code adds nothing.
            If NewFundCode <> "" Then
                Dim dr As DataRow = dt.NewRow()
                dr("qFundCode") = NewFundCode
                dr("qCurrencyCode") = CmbCurrency.Text
                ' PlaceFlag, FundName, qCPCode and CreditLimit each come from a separate lookup
                ' keyed by the fund code. All balance and flow figures start at zero, and Select
                ' starts True.
                dr("PlaceFlag") = FendarenServices.UtilityService.GetDesc("PlaceFlag", "aaAAAFundSdf", "qFundCode", NewFundCode, "")
                dr("FundName") = FendarenServices.UtilityService.GetDesc("FundName", "aaAAAFundSdf", "qFundCode", NewFundCode, "")
                dr("qCPCode") = FendarenServices.UtilityService.GetDesc("qCPCode", "aaAAAFundSdf", "qFundCode", NewFundCode, "")
                dr("GLBankBalance") = 0
                dr("InFlow") = 0
                dr("OutFlow") = 0
                dr("Select") = True
                dr("AdditionalCash") = 0
                dr("CapitalInOut") = 0
                dr("ActualBankBalance") = 0
                dr("EffectiveBankBalance") = 0
                dr("CashAvailable") = 0
                ' Uses the code already stored in the row, which equals NewFundCode.
                dr("CreditLimit") = FendarenServices.UtilityService.GetDesc("CreditLimit", "aaAAAFundSdf", "qFundCode", CStr(dr("qFundCode")), "")
                dr("CPT1") = 0
                dr("CPT2") = 0
                dr("CPT3") = 0
                dr("CPTT") = 0
                dt.Rows.Add(dr)
                GCBank.Enabled = True
                ' Rebinds the same table and refits the columns so the new row's values are fully
                ' visible.
                GCBank.DataSource = dt
                GvBank.BestFitColumns()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Whenever validation completes, the grid reloads for the chosen currency, and an empty entry
    ''' becomes MYR first.
    ''' </summary>
    Private Sub CmbCurrency_Validated(sender As Object, e As EventArgs) Handles CmbCurrency.Validated
        Try
            If CmbCurrency.Text = "" Then
                CmbCurrency.EditValue = "MYR"
                CmbCurrency.Text = "MYR"
                Me.LoadGrid()
            Else
                Me.LoadGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
