' Drives the enquiry control's buttons and template workflow. The user picks a source item (select
' type 1) or a saved template (select type 0), and each is loaded from RadarPortFolioService.
' Templates are saved, modified or deleted, with the grid or pivot layout stored as bytes.
' Printing adds a header with the company logo and a title, and the chart can be shown beside the
' pivot grid or moved into its own window. The handlers share state: DTTemplate, EnquiryDataTable,
' DTFields, filterString, itemType, strSPName, and boolPivotOrGrid, which picks the pivot grid or
' the plain grid. Modify and Delete work on the row that CmbTemplate_EditValueChanged loaded into
' DTTemplate, a new save needs the rows CmbItem_EditValueChanged put in EnquiryDataTable, and Init
' puts the control back into template mode.
Imports OnePortfolio
Imports OnePortFolio.OnePortfolio
Imports System.Math
Imports System.IO
Imports DevExpress.XtraPrinting
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.RS_RadarPortFolio
Imports FendarenServiceRef.RS_RadarPortFolio.dsSDFGeneral
Imports FendarenServiceRef.RS_RadarPortFolio.dsSDFGeneral.aaAAA_SDFSTOREPROCFIELDSDataTable

Partial Public Class UcRPEnquiry
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Restarts paging and hides the chart. It then checks that the combo matching the current
    ''' select type (template for index 0, item otherwise) has a value. If so, it opens MultiPForm
    ''' as a modal dialog holding the query text group, with multiPStr set to "filter"; if not, it
    ''' shows a warning.
    ''' </summary>
    Private Sub btnEnquiry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnquiry.Click
        Try
            page = 0
            SpinEditPage.Enabled = False
            SpinEditPage.EditValue = 1
            grpChart.Visible = False
            chartEnquiry.DataSource = Nothing

            ' True only when the combo for the current mode has a value; any index other than 0,
            ' including -1, is treated as item mode here.
            Dim booloptions As Boolean = False
            If CmbSelectType.SelectedIndex = 0 Then
                If CmbTemplate.EditValue = Nothing Then
                    booloptions = False
                Else
                    booloptions = True
                End If
            Else
                If CmbItem.EditValue = Nothing Then
                    booloptions = False
                Else
                    booloptions = True
                End If
            End If
            If booloptions = True Then
                multiPStr = "filter"
                ' Adding the group to MultiPForm's controls moves it out of its current parent,
                ' because a WinForms control has only one parent. It is then placed at the
                ' dialog's top-left corner.
                MultiPForm.Controls.Add(grpQueryText)

                grpQueryText.Enabled = True
                rbGrid.Checked = True
                grpQueryText.Visible = True
                grpQueryText.Location = New Point(0, 0)

                MultiPForm.Size = New Size(384, 169)
                MultiPForm.Text = MYLanguage.Hdr_QueryText
                ' ShowDialog blocks this handler until the dialog is closed.
                MultiPForm.ShowDialog()
            Else
                MessageBox.Show(MYLanguage.Str_SelectTableEnquiry, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Clears the description, template ID, grid filter and whatever Reset clears. It then sets up
    ''' the chosen mode: index 0 enables only the template combo, and index 1 enables only the item
    ''' combo and disables Save and Delete. Both branches empty the query memo, DTFields, and the
    ''' data source and fields or columns of whichever view boolPivotOrGrid selects. An index of -1,
    ''' as set first by Init, runs neither branch.
    ''' </summary>
    Private Sub CmbSelectType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbSelectType.SelectedIndexChanged

        Try
            txtDescription.Text = ""
            txtTemplateID.Text = ""

            GridView1.ActiveFilterString = ""

            Call Reset()

            If CmbSelectType.SelectedIndex = 0 Then

                CmbTemplate.Enabled = True
                CmbTemplate.EditValue = Nothing
                CmbItem.Enabled = False
                CmbItem.EditValue = Nothing
                ' In template mode the description stays read-only until a template is loaded,
                ' which makes it editable.
                txtDescription.Properties.ReadOnly = True
                txtDescription.EditValue = Nothing
                txtTemplateID.Visible = False
                MmeQuery.EditValue = Nothing
                grpQueryText.Enabled = False
                If boolPivotOrGrid = True Then
                    PivotGCResult.DataSource = Nothing
                Else
                    gridResult.DataSource = Nothing
                End If

                DTFields.Rows.Clear()

                If boolPivotOrGrid = True Then
                    PivotGCResult.Fields.Clear()
                Else
                    GCGridView.Columns.Clear()
                End If

            ElseIf CmbSelectType.SelectedIndex = 1 Then

                btnDelete.Enabled = False
                btnSave.Enabled = False

                CmbItem.Enabled = True
                CmbTemplate.Enabled = False
                CmbTemplate.EditValue = Nothing
                txtDescription.Enabled = False
                txtDescription.Properties.ReadOnly = True
                txtTemplateID.Visible = False
                txtTemplateID.Properties.ReadOnly = True
                MmeQuery.EditValue = Nothing
                grpQueryText.Enabled = False
                If boolPivotOrGrid = True Then
                    PivotGCResult.DataSource = Nothing
                Else
                    gridResult.DataSource = Nothing
                End If

                DTFields.Rows.Clear()

                If boolPivotOrGrid = True Then
                    PivotGCResult.Fields.Clear()
                Else
                    GCGridView.Columns.Clear()
                End If
            End If

            ' Runs for every index, including -1.
            CmbTemplate.Visible = True


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub


    ''' <summary>
    ''' Does nothing unless dvpSave validation passes. The button caption picks the path: Modify
    ''' rewrites row 0 of the loaded DTTemplate, and any other caption creates a new template after
    ''' a confirmation and a duplicate-ID check. Both paths serialize the active view's layout into
    ''' a memory stream and store it through convertToByte. Any service fault mentioning the primary
    ''' key is reported as an existing enquiry ID.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            If dvpSave.Validate Then
                Dim pivot As Stream = New IO.MemoryStream()
                Dim sfd As dsSDFGeneral.aaAAASqlEnqSdfDataTable
                If btnSave.Text.Equals(MYLanguage.Btn_Modify) Then

                    If boolPivotOrGrid = True Then
                        PivotGCResult.SaveLayoutToStream(pivot)
                    Else
                        GCGridView.SaveLayoutToStream(pivot)
                    End If
                    ' SaveLayoutToStream leaves the position at the end of the stream, and
                    ' convertToByte copies from the current position. Without this rewind, the
                    ' stored layout would be empty.
                    pivot.Seek(0, SeekOrigin.Begin)
                    ' Needs DTTemplate to hold a row from CmbTemplate_EditValueChanged; with no
                    ' row, indexing throws and the general catch handles it. The ID written here
                    ' comes from the text box, so it can differ from the ID that was loaded.
                    DTTemplate(0).qEnqScriptID = txtTemplateID.Text
                    DTTemplate(0).Description = txtDescription.Text
                    DTTemplate(0).EnqCondition = filterString
                    DTTemplate(0).KeyInDate = UtilityService.g_dtSysNow
                    DTTemplate(0).KeyInBy = SecurityManager.CurrentUser.U_ID
                    DTTemplate(0).PivotGridLayout = convertToByte(pivot)

                    RadarPortFolioService.UpdateaaAAASqlEnqSdf(DTTemplate)
                    MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    btnSave.Text = MYLanguage.Btn_Save
                    ' Init resets the control to template mode, so the user must reselect a
                    ' template to see it again.
                    Init()
                Else

                    If MessageBox.Show(MYLanguage.Str_ConfirmToSave, MYLanguage.Stt_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                        sfd = New dsSDFGeneral.aaAAASqlEnqSdfDataTable
                        ' Looks up a template with the entered ID. Any row found means the ID is
                        ' taken, and the save stops before anything is built or written.
                        sfd = RadarPortFolioService.GetaaAAASqlEnqSdfByID(txtTemplateID.Text)

                        If sfd.Rows.Count > 0 Then
                            MessageBox.Show(MYLanguage.Str_RecordExist, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        End If

                        Dim sfdTable As dsSDFGeneral.aaAAASqlEnqSdfDataTable = New dsSDFGeneral.aaAAASqlEnqSdfDataTable()

                        Dim sfdRow As dsSDFGeneral.aaAAASqlEnqSdfRow = sfdTable.NewaaAAASqlEnqSdfRow

                        sfdRow.qEnqScriptID = txtTemplateID.Text
                        sfdRow.Description = txtDescription.Text

                        ' Builds the column list from the field rows marked Show, each name in
                        ' brackets and joined by ", ". For example, A shown, B hidden and C shown
                        ' gives "[A], [C]". If no row is shown, the list stays "*".
                        Dim strSelect As String = "*"
                        Dim firstField As Boolean = True
                        For i = 0 To DTFields.Rows.Count - 1
                            If firstField Then
                                If DTFields(i).Item("Show") Then
                                    strSelect = "[" & DTFields(i).Item("COLUMN_NAME").ToString & "]"
                                    firstField = False
                                End If
                            Else
                                If DTFields(i).Item("Show") Then
                                    strSelect += ", [" & DTFields(i).Item("COLUMN_NAME").ToString & "]"
                                End If
                            End If
                        Next

                        ' The new template is built and sent only when a data source has been
                        ' loaded. Otherwise nothing is written.
                        If EnquiryDataTable.Rows.Count > 0 Then

                            ' Uses itemType as set by the last item or template load. "S" sources
                            ' store the column list and source name joined by "|"; for example,
                            ' "[A]" and source "src" give "[A]|src".
                            Select Case itemType
                                Case "S"
                                    sfdRow.EnqSelect = strSelect & "|" & strSPName
                                    Dim paramList As New List(Of String)


                                    ' Loop through all rows and get the cell value from the specified column
                                    For rowIndex As Integer = 0 To grdParamView.DataRowCount - 1
                                        ' Reads the display text, meaning the value as formatted
                                        ' in the grid rather than the raw cell value. The texts
                                        ' are kept in row order.
                                        Dim cellValue As String = grdParamView.GetRowCellDisplayText(rowIndex, "value")
                                        paramList.Add(cellValue)
                                    Next
                                    ' Parameters are joined by "|" in row order; for example, rows
                                    ' "1" and "X" give "1|X". For other item types,
                                    ' StoreProcParams is left unset, and
                                    ' CmbTemplate_EditValueChanged later relies on that null to
                                    ' tell the two kinds of template apart.
                                    sfdRow.StoreProcParams = String.Join("|", paramList)
                                Case Else
                                    ' Other sources store a full statement, for example "SELECT
                                    ' [A], [C] FROM src".
                                    sfdRow.EnqSelect = "SELECT " & strSelect & " FROM " & strSPName
                            End Select

                            ' Stores the current filterString as the template's condition;
                            ' CmbTemplate_EditValueChanged later splits it to refill the query
                            ' memo.
                            sfdRow.EnqCondition = filterString
                            sfdRow.KeyInDate = UtilityService.g_dtSysNow
                            sfdRow.KeyInBy = SecurityManager.CurrentUser.U_ID
                            If boolPivotOrGrid = True Then
                                PivotGCResult.SaveLayoutToStream(pivot)
                            Else
                                GCGridView.SaveLayoutToStream(pivot)
                            End If
                            pivot.Seek(0, SeekOrigin.Begin)
                            ' Same rewind-then-copy order as the modify path.
                            sfdRow.PivotGridLayout = convertToByte(pivot)

                            sfdTable.Rows.Add(sfdRow)

                            ' The table holds just the one added row. The same update call also
                            ' carries the modified row on the Modify path and the deleted row in
                            ' btnDelete_Click.
                            RadarPortFolioService.UpdateaaAAASqlEnqSdf(sfdTable)
                            MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            btnSave.Text = MYLanguage.Btn_Modify
                        End If

                    End If

                    ' Runs after any answer to the confirmation, and also when no data source was
                    ' loaded and nothing was written.
                    CmbTemplate.Visible = True
                    Init()
                End If


            End If

        Catch ex As ServiceModel.FaultException
            ' Only a fault whose message mentions the primary key shows this message. Other service
            ' faults go to the presentation policy.
            If ex.Message.Contains("PRIMARY KEY") Then
                MessageBox.Show(MYLanguage.Str_EnqIDExist, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ElseIf ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Loads the selected source definition. It clears boolSPSchema and the rows of
    ''' EnquiryDataTable, fetches the definition by the item key, takes strSPName from Source and
    ''' itemType from SourceType, and resets the chart, grid filter, filterString and query memo.
    ''' For "S" it calls retreiveParam(False); for any other type it calls GcFieldLoad(True) and
    ''' then GcResultLoad(True).
    ''' </summary>
    Private Sub CmbItem_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbItem.EditValueChanged
        Try
            boolSPSchema = False

            ' Emptying the old table first means that, when the combo is cleared, EnquiryDataTable
            ' has no rows. btnSave_Click and chkSelectAll_CheckedChanged both test that row count.
            EnquiryDataTable.Rows.Clear()

            If CmbItem.EditValue <> Nothing Then


                EnquiryDataTable = RadarPortFolioService.GetaaAAAEnquirySdfByID(CmbItem.EditValue.ToString)

                If EnquiryDataTable.Rows.Count = 0 Then
                    MessageBox.Show(MYLanguage.Str_DataNotExistAtDatabase, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    ' Clearing the combo raises this handler again with no value, and that call
                    ' only clears state. Exit Sub then also skips the select-all tick below.
                    CmbItem.EditValue = Nothing
                    Exit Sub
                End If

                strSPName = EnquiryDataTable.Item(0).Source
                itemType = EnquiryDataTable.Item(0).SourceType
                If boolPivotOrGrid = True Then
                    PivotGCResult.Dock = DockStyle.Fill
                Else
                    gridResult.Dock = DockStyle.Fill
                End If
                grpChart.Visible = False
                chartEnquiry.DataSource = Nothing
                GridView1.ActiveFilterString = ""
                filterString = ""
                MmeQuery.Text = ""

                Select Case itemType

                    Case "S"
                        retreiveParam(False)

                    Case Else
                        If CmbItem.EditValue <> Nothing Then
                            GcFieldLoad(True)

                            ' The combo value is checked again before the result load, so the
                            ' result load and query-text enabling are skipped if the combo was
                            ' cleared meanwhile.
                            If CmbItem.EditValue <> Nothing Then
                                grpQueryText.Enabled = True
                                GcResultLoad(True)
                                MmeQuery.Text = ""
                            End If
                        End If

                End Select
            End If
            ' Checking the box raises chkSelectAll_CheckedChanged only if the box was unchecked.
            chkBoxSelectAll.Checked = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Loads a saved template by ID into DTTemplate and rebuilds the view from it. It restores
    ''' filterString, decides the item type, loads parameters or the default table, refills the
    ''' query memo and description, and restores the saved layout into the active view. Afterwards,
    ''' whether or not a row was found, Delete is enabled, the caption becomes Modify and the
    ''' template ID is copied from the combo text.
    ''' </summary>
    Private Sub CmbTemplate_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbTemplate.EditValueChanged
        Try
            Dim pivotStream As Stream

            ' Resetting the caption to Save first means it ends as Modify only when a template
            ' value is present.
            btnSave.Text = MYLanguage.Btn_Save
            If CmbTemplate.EditValue <> Nothing Then
                DTTemplate.Rows.Clear()
                DTTemplate = RadarPortFolioService.GetaaAAASqlEnqSdfByID(CmbTemplate.EditValue.ToString)
                grpQueryText.Enabled = True
                If DTTemplate.Rows.Count > 0 Then
                    filterString = DTTemplate(0).EnqCondition
                    ' A template's type is inferred from whether StoreProcParams is null. A
                    ' non-null value means "S"; otherwise the type is a single space, which falls
                    ' to Case Else.
                    If Not IsDBNull(DTTemplate.Rows(0).Item("StoreProcParams")) Then
                        itemType = "S"
                    Else
                        itemType = " "
                    End If
                    Select Case itemType
                        Case "S"
                            retreiveParam(True)
                        Case Else
                            LoadDefaultTable()
                    End Select

                    ' Trim keeps a whitespace-only condition from being split. Otherwise the memo
                    ' shows element 1 of splitCriteriaString's result.
                    If Trim(filterString).Length = 0 Then
                        MmeQuery.Text = ""
                    Else
                        MmeQuery.Text = splitCriteriaString()(1)
                    End If

                    txtDescription.Text = DTTemplate(0).Description
                    ' The saved layout bytes are read back into the same view type that
                    ' boolPivotOrGrid currently selects.
                    pivotStream = New MemoryStream(DTTemplate(0).PivotGridLayout)

                    If boolPivotOrGrid = True Then
                        PivotGCResult.RestoreLayoutFromStream(pivotStream)
                    Else
                        GCGridView.RestoreLayoutFromStream(pivotStream)
                    End If

                    pivotStream.Seek(0, SeekOrigin.Begin)

                End If
                ' These lines run even when no template row was found; btnDelete_Click checks the
                ' row count itself before deleting.
                btnDelete.Enabled = True
                btnSave.Text = MYLanguage.Btn_Modify
                btnSave.Enabled = True
                txtTemplateID.Text = CmbTemplate.Text
                txtDescription.Enabled = True
                txtDescription.Properties.ReadOnly = False
            End If
            chkBoxSelectAll.Checked = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' After confirmation, marks row 0 of DTTemplate as deleted and sends the table to the service,
    ''' then resets with Init. Nothing happens if no template row is loaded.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            If MessageBox.Show(MYLanguage.Str_DeleteRequest, MYLanguage.Stt_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                If DTTemplate.Rows.Count > 0 Then
                    DTTemplate(0).Delete()
                    RadarPortFolioService.UpdateaaAAASqlEnqSdf(DTTemplate)
                    Init()
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Closes MultiPForm first, then prints through link 2 when the chart box is checked and
    ''' through link 1 otherwise. Both links share the same header handler and the same paper and
    ''' orientation settings.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        MultiPForm.Close()

        Try


            If chkChart.Checked = True Then
                ' Removing before adding keeps exactly one header subscription, however many times
                ' the user prints. For link 2 the first removal does nothing; for link 1 it
                ' removes the one wired by the Handles clause.
                RemoveHandler PrintableComponentLink2.CreateReportHeaderArea, AddressOf PrintableComponentLink1_CreateReportHeaderArea
                AddHandler PrintableComponentLink2.CreateReportHeaderArea, AddressOf PrintableComponentLink1_CreateReportHeaderArea

                ' Index 0, 1 and 2 map to A3, A4 and A5. Any other index leaves the paper kind as
                ' it was.
                Select Case cmbSize.SelectedIndex
                    Case 0
                        PrintableComponentLink2.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A3
                    Case 1
                        PrintableComponentLink2.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A4
                    Case 2
                        PrintableComponentLink2.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A5
                End Select

                Select Case cmbLayout.SelectedIndex
                    Case 0
                        PrintableComponentLink2.Landscape = True
                    Case 1
                        PrintableComponentLink2.Landscape = False
                End Select
                ' CreateDocument builds the pages with the current settings before the preview
                ' shows them.
                PrintableComponentLink2.CreateDocument()
                PrintableComponentLink2.ShowPreview()

            Else
                RemoveHandler PrintableComponentLink1.CreateReportHeaderArea, AddressOf PrintableComponentLink1_CreateReportHeaderArea
                AddHandler PrintableComponentLink1.CreateReportHeaderArea, AddressOf PrintableComponentLink1_CreateReportHeaderArea

                Select Case cmbSize.SelectedIndex
                    Case 0
                        PrintableComponentLink1.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A3
                    Case 1
                        PrintableComponentLink1.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A4
                    Case 2
                        PrintableComponentLink1.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A5
                End Select

                Select Case cmbLayout.SelectedIndex
                    Case 0
                        PrintableComponentLink1.Landscape = True
                    Case 1
                        PrintableComponentLink1.Landscape = False
                End Select
                PrintableComponentLink1.CreateDocument()
                PrintableComponentLink1.ShowPreview()

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try


    End Sub

    ''' <summary>
    ''' Draws the report header. The title from txtMessage is centred in bold 11-point Tahoma. The
    ''' first row of the company table supplies the logo, which is scaled to a height of 50 while
    ''' keeping its proportions, and the title box is placed to the right of that width. The logo is
    ''' drawn with a grey right border only when chkLogo is checked, but the title keeps its offset
    ''' either way. With no company row, the title is drawn into an empty rectangle at the origin.
    ''' </summary>
    Private Sub PrintableComponentLink1_CreateReportHeaderArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs) Handles PrintableComponentLink1.CreateReportHeaderArea
        Try
            Dim strTitle As String = txtMessage.Text
            e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Center)
            e.Graph.Font = New Font("Tahoma", 11, System.Drawing.FontStyle.Bold)
            Dim dsCompany As New DataSet
            Dim strSql As String
            Dim newLogoRect As RectangleF
            strSql = "Select * From dbo.aaAAACompanySdf"
            dsCompany.Tables.Clear()
            dsCompany = FendarenServiceRef.FendarenServices.CommonService.RunQuery(strSql)
            If dsCompany.Tables(0).Rows.Count > 0 Then
                Dim b As Byte() = New Byte(-1) {}
                ' A null logo value fails this cast, and the exception goes to the catch below.
                b = CType(dsCompany.Tables(0).Rows(0).Item("CompanyLogo"), Byte())
                Dim comLogo As Image = Image.FromStream(New MemoryStream(b))

                ' The title box starts 20 units right of the logo's scaled width. With a
                ' 200×100 logo it sits at x = 120, y = 20 and is 300×50.
                newLogoRect = New RectangleF(Convert.ToSingle(50 / comLogo.Size.Height * comLogo.Size.Width) + 20, 20, 300, 50)

                ' The height works out to 50 / h × h = 50. A 200×100 logo gives a 100×50 box at
                ' the origin.
                Dim logoRect As New RectangleF(New PointF(0, 0),
                                               New SizeF(Convert.ToSingle(50 / comLogo.Size.Height * comLogo.Size.Width),
                                                         Convert.ToSingle(50 / comLogo.Size.Height * comLogo.Size.Height)
                                                         )
                                               )
                If chkLogo.Checked = True Then
                    e.Graph.DrawImage(comLogo, logoRect, DevExpress.XtraPrinting.BorderSide.Right, Color.Gray)
                End If
            End If

            e.Graph.DrawString(strTitle, Color.Black, newLogoRect, DevExpress.XtraPrinting.BorderSide.None)


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Works only in pivot mode, where the pivot grid's dock state is the toggle. Docked left, it
    ''' returns to fill and the chart is hidden and unbound; otherwise the chart is shown at 600×397
    ''' and bound to the pivot grid, which is docked left beside it. In grid mode a warning is shown
    ''' instead.
    ''' </summary>
    Private Sub btnChart_Click(sender As Object, e As EventArgs) Handles btnChart.Click
        Try
            If boolPivotOrGrid = True Then
                If PivotGCResult.Dock = DockStyle.Left Then
                    PivotGCResult.Dock = DockStyle.Fill
                    grpChart.Visible = False
                    chartEnquiry.DataSource = Nothing

                Else
                    grpChart.Visible = True
                    chartEnquiry.Size = New Size(600, 397)
                    PivotGCResult.Dock = DockStyle.Left
                    chartEnquiry.DataSource = PivotGCResult
                End If
            Else
                MessageBox.Show(MYLanguage.Str_ChartAvailability, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Acts only when DsQuery has a table or DTFields has rows, EnquiryDataTable has rows and
    ''' DTFields is not empty. "S" sources pass the checkbox state to setFieldTableSelection; others
    ''' pass it to GcFieldLoad.
    ''' </summary>
    Private Sub chkSelectAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkBoxSelectAll.CheckedChanged
        Try
            If DsQuery.Tables.Count > 0 Or DTFields.Rows.Count > 0 Then
                If EnquiryDataTable.Rows.Count > 0 Then
                    Select Case itemType
                        Case "S"
                            If DTFields.Rows.Count > 0 Then
                                If chkBoxSelectAll.Checked Then
                                    Call setFieldTableSelection(True)
                                Else
                                    Call setFieldTableSelection(False)
                                End If
                            End If
                        Case Else
                            If DTFields.Rows.Count > 0 Then
                                If chkBoxSelectAll.Checked Then
                                    GcFieldLoad(True)
                                Else
                                    Call GcFieldLoad(False)
                                End If
                            End If
                    End Select
                End If

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Opens the chart designer on chartEnquiry as a modal dialog.
    ''' </summary>
    Private Sub btnChartType_Click(sender As Object, e As EventArgs) Handles btnChartType.Click
        Try
            Dim m_ChartDesigner As New DevExpress.XtraCharts.Designer.ChartDesigner(chartEnquiry)

            m_ChartDesigner.ShowDialog()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Moves chartEnquiry into a new 800×500 window centred on screen; adding the chart there
    ''' removes it from its current parent. The detach button is disabled, and chartForm_Closed is
    ''' subscribed to the window's FormClosed event.
    ''' </summary>
    Private Sub btnDetach_Click(sender As Object, e As EventArgs) Handles btnDetach.Click
        Try
            btnDetach.Enabled = False
            Dim chartForm As New System.Windows.Forms.Form


            AddHandler chartForm.FormClosed, AddressOf chartForm_Closed


            chartForm.Controls.Add(chartEnquiry)

            chartForm.StartPosition = FormStartPosition.CenterScreen
            chartForm.Size = New Size(800, 500)
            chartForm.ShowIcon = False
            chartForm.Text = ""


            chartForm.Show()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub PivotGCResult_Resize(sender As Object, e As EventArgs) Handles PivotGCResult.Resize
        ' Keeps the loading label at x = 80 and halfway down the view. For a height of 401, 200.5
        ' rounds to 200 under CInt's banker's rounding.
        labelLoading.Location = New Point(80, CInt(PivotGCResult.Height / 2))
    End Sub

    Private Sub gridResult_Resize(sender As Object, e As EventArgs) Handles gridResult.Resize
        labelLoading.Location = New Point(80, CInt(gridResult.Height / 2))
    End Sub

    ''' <summary>
    ''' Resets the control to template mode.
    ''' </summary>
    Friend Sub Init()

        Try
            ' Going through -1 makes the change to 0 raise SelectedIndexChanged even when the
            ' index was already 0. This forces the template-mode reset.
            CmbSelectType.SelectedIndex = -1
            CmbSelectType.SelectedIndex = 0
            ' Defaults match btnPrint_Click's mappings: layout 0 is landscape and size 0 is A3.
            cmbLayout.SelectedIndex = 0
            cmbSize.SelectedIndex = 0

            Call Reset()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Copies from the stream's current position to its end and returns the bytes. Callers rewind
    ''' the stream first, and the passed stream is not disposed here.
    ''' </summary>
    Private Shared Function convertToByte(ByVal pivotStream As Stream) As Byte()
        Using ms As New MemoryStream()
            pivotStream.CopyTo(ms)
            Return ms.ToArray()
        End Using
    End Function

End Class
