' Lets the user pick a value date, fetches unit price check data for that date from the unit
' pricing service, and opens it as an HTML table in an Outlook email draft. The constructor
' applies the language texts and fills in a default date. The button click reads the date and
' calls the service, then hands the table to DisplayEmail. DisplayEmail builds the body with the
' shared ConvertToHtmlFile. Both handlers route errors through the presentation exception policy.
Imports DevExpress.XtraEditors
Imports FendarenMultilingual
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_UnitPricing
Imports System.Text

Public Class FormUnitPricingDateInput

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
        ' The default comes from the business-date service, so the form opens with a date already
        ' filled in.
        DateEditValueDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0).ToString
    End Sub

    'Propose
    'To apply UI Text based on the multilingual option
    Private Sub ApplyUIText()
        'Set the value based on the selected language for control
        With MainMdl.MYLanguage
            Me.LblTitle.Text = .Hdr_GenPriceChangeEmail

            Me.LblPriceValueDate.Text = .Lbl_ValueDate

            'Set the value based on the selected language for Form Text
            Me.Text = .Hdr_GenPriceChangeEmail

            Me.BtnGenerateEmail.Text = .Btn_GenerateEmail

            Me.DateEditValueDate.SuperTip = GetSuperTips(.Stt_ValueDate, .Stc_ValueDate)

            Me.BtnGenerateEmail.SuperTip = GetSuperTips(.Stt_GenerateEmail, .Stc_GenerateEmail)

        End With
    End Sub

    Private Sub BtnGenerateEmail_Click(sender As Object, e As EventArgs) Handles BtnGenerateEmail.Click
        Try
            'Call BO to get unit pricing data by value date
            If DateEditValueDate.Text <> Nothing Then
                Dim strValueDate As String = DateEditValueDate.EditValue.ToString
                Dim dtUnitPricing As New DsProGenUp.sp_UnitPriceCheckDataTable
                dtUnitPricing = FendarenServices.UnitPricingService.GetUnitPriceCheckByDate(strValueDate)

                'Display the email
                DisplayEmail(dtUnitPricing)
            End If
        Catch ex As Exception
            ' The exception is rethrown only when the presentation policy asks for it; otherwise
            ' it is swallowed here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub DisplayEmail(ByVal dtPricing As DsProGenUp.sp_UnitPriceCheckDataTable)
        Try
            ' Outlook is driven through late-bound COM, so the members below are resolved at run
            ' time, and a machine without Outlook raises an exception that goes to the policy.
            Dim EmailMessage = CreateObject("Outlook.Application").CreateItem(0)

            'Assign the e-mail details
            EmailMessage.Subject = "Unit Price Check"

            EmailMessage.htmlBody = ConvertToHtmlFile(dtPricing)

            'Importance: 2 = High
            EmailMessage.Importance = 2

            ' The draft is only shown for the user to review and send; nothing here sends it.
            EmailMessage.Display()
            EmailMessage = Nothing
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Writes a header row of column names, then one row per data row holding each value's
    ''' ToString. For example, 2 columns and 3 rows give 4 rows of 2 cells each, and an empty table
    ''' gives only the header row.
    ''' </summary>
    Public Shared Function ConvertToHtmlFile(ByVal myTable As System.Data.DataTable) As String
        Dim builder As StringBuilder = New StringBuilder()

        If myTable Is Nothing Then
            Throw New ArgumentNullException("myTable")
        End If

        builder.Append("<html xmlns='http://www.w3.org/1999/xhtml'>")
        builder.Append("<head>")
        builder.Append("<title>")
        builder.Append("Page-")
        ' A new GUID makes each generated page title unique.
        builder.Append(Guid.NewGuid.ToString())
        builder.Append("</title>")
        builder.Append("</head>")
        builder.Append("<body>")
        builder.Append("<table border='1px' cellpadding='5' cellspacing='0' ")
        builder.Append("style='border: solid 1px Silver; font-size: x-small;'>")

        builder.Append("<tr align='left' valign='top'>")
        For Each column As System.Data.DataColumn In myTable.Columns
            builder.Append("<td align='left' valign='top' style='border: solid 1px black;'>")
            builder.Append(column.ColumnName)
            builder.Append("</td><p>")
        Next
        builder.Append("</tr><p>")

        For Each row As System.Data.DataRow In myTable.Rows
            builder.Append("<tr align='left' valign='top'>")
            For Each column As System.Data.DataColumn In myTable.Columns
                builder.Append("<td align='left' valign='top' style='border: solid 1px black;'>")
                builder.Append(row(column.ColumnName).ToString())
                builder.Append("</td><p>")
            Next
            builder.Append("</tr><p>")
        Next
        builder.Append("</table><p>")
        builder.Append("</body>")
        builder.Append("</html>")

        Return builder.ToString()
    End Function

End Class
