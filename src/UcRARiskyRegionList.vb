' A user control that shows the AML risky-region list in the GridUC1 grid. When it loads, it sets
' the grid title, hides two toolbar buttons and fills the grid from the lookup service. The grid's
' refresh, new, edit and delete events all come back to FillGrid. New and edit open
' FormRARiskyRegion as a dialog and reload only when it returns OK. Delete asks for confirmation,
' runs a DELETE statement and then reloads.
Imports FendarenServiceRef

Public Class UcRARiskyRegionList

#Region "Event"

    Private Sub UcRARiskyRegionList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ApplyUIText()
            ConfigureToolbar()
            FillGrid()
        Catch ex As Exception
            ' If HandleException returns True, the policy wants the exception rethrown. Otherwise
            ' it is swallowed here. Every handler below follows this pattern.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub ApplyUIText()
        GridUC1._Title = "AML Risky Region"
    End Sub

    Private Sub ConfigureToolbar()
        Try
            ' Item 8 exists only when the toolbar has at least nine items. The count checks keep a
            ' shorter toolbar from throwing, and any failure is ignored so loading continues.
            If GridUC1._ToolBar.Items.Count >= 9 Then
                GridUC1._ToolBar.Items(8).Visible = False
            End If
            If GridUC1._ToolBar.Items.Count > 4 Then
                GridUC1._ToolBar.Items(4).Visible = False
            End If
        Catch
        End Try
    End Sub

    Private Sub FillGrid()
        Try
            ' The pipe-separated names pick the four fields from AML_RiskyRegion. They must match
            ' the field names given to _AddColumn below.
            Dim _dt = FendarenServices.UtilityService.GetLookUpData(
        "qCountryID|CountryName|KeyInDate|KeyInBy",
        "AML_RiskyRegion",
        Nothing, Nothing, Nothing, Nothing)

            Try
                ' The columns are cleared first so that each refresh rebuilds the same four
                ' columns instead of adding duplicates.
                GridUC1._GridView.Bands(0).Columns.Clear()
                GridUC1._AddColumn("Country ID", "qCountryID", 120, True)
                GridUC1._AddColumn("Country Name", "CountryName", 200, True)
                GridUC1._AddColumn("Key In Date", "KeyInDate", 140, False)
                GridUC1._AddColumn("Key In By", "KeyInBy", 120, False)
            Catch
            End Try

            GridUC1._Grid.DataSource = _dt

            GridUC1._GridView.BestFitColumns()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridUC1__FillGrid() Handles GridUC1._FillGrid
        Try
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridUC1__NewRecord() Handles GridUC1._NewRecord
        Try
            Dim frm As New FormRARiskyRegion
            frm.InitAdd()
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridUC1__EditRecord() Handles GridUC1._EditRecord
        Try
            ' A negative handle means no data row has focus, so there is nothing to edit.
            If GridUC1._GridView.FocusedRowHandle < 0 Then Exit Sub
            Dim countryId = CStr(GridUC1._GridView.GetFocusedRowCellValue("qCountryID")).Trim
            Dim countryName = CStr(GridUC1._GridView.GetFocusedRowCellValue("CountryName")).Trim
            ' A blank ID after trimming ends the edit, because the form needs a key.
            If countryId = "" Then Exit Sub
            Dim frm As New FormRARiskyRegion
            frm.InitEdit(countryId, countryName)
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridUC1__DeleteRecord() Handles GridUC1._DeleteRecord
        Try
            If GridUC1._GridView.FocusedRowHandle < 0 Then Exit Sub

            Dim countryId = CStr(GridUC1._GridView.GetFocusedRowCellValue("qCountryID")).Trim
            Dim countryName = CStr(GridUC1._GridView.GetFocusedRowCellValue("CountryName")).Trim
            If countryId = "" Then Exit Sub

            If MessageBox.Show($"Delete country '{countryName}' ({countryId})?", "Confirm Delete",
                               MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                ' SqlEscape doubles every single quote, so O'Hare becomes O''Hare and the value
                ' stays inside the quoted literal.
                Dim sql = $"DELETE FROM AML_RiskyRegion WHERE qCountryID='{SqlEscape(countryId)}'"
                FendarenServices.CommonService.RunQuery(sql)
                FillGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Function SqlEscape(ByVal value As String) As String
        ' Nothing becomes an empty string, so the statement can still be built.
        If value Is Nothing Then Return ""
        Return value.Replace("'", "''")
    End Function

    Private Function ToTitle(ByVal name As String) As String
        If String.IsNullOrWhiteSpace(name) Then Return name
        Dim temp As String = name.Replace("_", " ")
        Return System.Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(temp.ToLower())
    End Function

#End Region

End Class
