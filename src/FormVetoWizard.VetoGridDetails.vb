' Keeps the wizard's pending fund-veto and stock-veto tables (DTFundVeto, DTStockVeto) in step
' with the lookup grids the user picks from. AddandRemoveGridDetails maps the clicked button or
' grid to an add or remove helper. Adding appends a row stamped with the current user and system
' time; adding or removing then rebuilds a row filter on the source lookup table, so keys already
' chosen drop out of the pick list. Sector rows take their value from a FormVetoSector dialog,
' ChangeCellControl swaps the value editor, and the two Update methods send the tables to the
' compliance service.
Imports DevExpress
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views

Imports FendarenServiceRef
Imports FendarenServiceRef.RS_SDFCompliance

Partial Public Class FormVetoWizard
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Each button shares a case with its grid, so a click and the grid's event run the same path;
    ''' sender.name is late-bound.
    ''' </summary>
    Private Sub AddandRemoveGridDetails(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim sfund As String
            Dim sVeto As String
            Dim sStock As String

            Select Case sender.name
                Case "btnVetoFundAdd", "gcFundList"
                    ' If no row is focused the Object becomes a Nothing string, and VB compares
                    ' Nothing equal to String.Empty, so no row is added.
                    sfund = GVFund.GetFocusedRowCellValue("qFundCode")

                    If sfund <> String.Empty Then
                        '2. Add Fund
                        AddVetoFundDT(DTFund, sfund, sVetoChose, sVetoTypeChose, "qFundCode", "VF_FundCode")
                    End If

                Case "btnVetoFundRemove", "gcFundListSelected"

                    ' Deletes whichever row is focused in GVFundSelected, then re-filters the
                    ' DTFund pick list.
                    RemoveVetoFundDT(DTFund, GVFundSelected, "qFundCode", "VF_FundCode")

                Case "btnVetoAdd", "gcVetoList"
                    ' Unlike the fund and stock cases, this one exits early and explicitly when no
                    ' veto row is focused.
                    If GVVeto.GetFocusedRowCellValue("Ve_Veto") Is Nothing Then Exit Sub
                    sVeto = GVVeto.GetFocusedRowCellValue("Ve_Veto")
                    If sVeto <> String.Empty Then
                        ' sVetoAction decides the target: under "EditbyFund" the veto is added to
                        ' DTFundVeto for the fund in CmbStep3Fund, otherwise to DTStockVeto for
                        ' the stock in CmbStep3Stock.
                        If sVetoAction = "EditbyFund" Then
                            'Add veto
                            AddVetoFundDT(DTVeto, CmbStep3Fund.Text.ToString, sVeto, GVVeto.GetFocusedRowCellValue("Ve_VetoType"), "Ve_Veto", "VF_Veto")
                        Else
                            AddVetoStockDT(DTVeto, CmbStep3Stock.Text.ToString(), sVeto, GVVeto.GetFocusedRowCellValue("Ve_VetoType"), "Ve_Veto", "VS_Veto")
                        End If
                    End If
                ' Removal follows the same sVetoAction split, deleting from the fund-veto or
                ' stock-veto grid.
                Case "btnVetoRemove", "gcVetoListSelected"
                    If sVetoAction = "EditbyFund" Then
                        RemoveVetoFundDT(DTVeto, GVVetoForFund, "Ve_Veto", "VF_Veto")
                    Else
                        RemoveVetoStockDT(DTVeto, GVVetoForStock, "Ve_Veto", "VS_Veto")
                    End If
                ' Same flow as the fund case, with the current sVetoChose and sVetoTypeChose
                ' values going into the stock table.
                Case "btnVetoStockAdd", "gcStockList"
                    sStock = GVStock.GetFocusedRowCellValue("qStockCode")

                    If sStock <> String.Empty Then
                        AddVetoStockDT(DTStock, sStock, sVetoChose, sVetoTypeChose, "qStockCode", "VS_StockCode")
                    End If

                Case "btnVetoStockRemove", "gcStockListSelected"

                    RemoveVetoStockDT(DTStock, GVStockSelected, "qStockCode", "VS_StockCode")

            End Select

        Catch ex As Exception

            ' HandleException decides the outcome: True rethrows with the original stack, False
            ' swallows the error.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try

    End Sub

    ''' <summary>
    ''' The new row always gets VF_Value = 1, and the v_sVetoType argument is not read. The filter
    ''' is rebuilt from every VF_* value in DTFundVeto, not just the new key, so v_DT hides all
    ''' chosen items.
    ''' </summary>
    Private Sub AddVetoFundDT(ByVal v_DT As FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable, ByVal v_sFund As String, ByVal v_sVeto As String, ByVal v_sVetoType As String, ByVal v_sKey As String, ByVal v_sKeyCol As String)
        Try
            Dim nDT As FendarenServiceRef.RS_SDFCompliance.dsSDFCompliance._VetoFundRow = DTFundVeto.New_VetoFundRow
            nDT.VF_FundCode = v_sFund
            nDT.VF_Value = 1
            nDT.VF_Veto = v_sVeto
            nDT.KeyInBy = SecurityManager.CurrentUser.U_ID
            nDT.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
            DTFundVeto.Rows.Add(nDT)

            ' Right after Rows.Add the table holds at least one row, so the not-in list is never
            ' built from an empty table here.
            v_DT.DefaultView.RowFilter = v_sKey + " not in (" + ModClientUtility.ConverttoString(DTFundVeto, v_sKeyCol, "'") + ")"
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Stock counterpart of AddVetoFundDT: writes the VS_* columns, sets value 1, and filters v_DT
    ''' against all VS_* values in DTStockVeto.
    ''' </summary>
    Private Sub AddVetoStockDT(ByVal v_DT As FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable, ByVal v_sStock As String, ByVal v_sVeto As String, ByVal v_sVetoType As String, ByVal v_sKey As String, ByVal v_sKeyCol As String)
        Try
            Dim nDT As FendarenServiceRef.RS_SDFCompliance.dsSDFCompliance._VetoStockRow = DTStockVeto.New_VetoStockRow
            nDT.VS_StockCode = v_sStock
            nDT.VS_Veto = v_sVeto
            nDT.VS_Value = 1
            nDT.KeyInBy = SecurityManager.CurrentUser.U_ID
            nDT.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
            DTStockVeto.Rows.Add(nDT)

            v_DT.DefaultView.RowFilter = v_sKey + " not in (" + ModClientUtility.ConverttoString(DTStockVeto, v_sKeyCol, "'") + ")"
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the focused row of v_GV, then recomputes v_DT's filter from DTStockVeto, whatever
    ''' grid the row came from.
    ''' </summary>
    Private Sub RemoveVetoStockDT(ByVal v_DT As FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable, ByVal v_GV As Views.Grid.GridView, ByVal v_sKey As String, ByVal v_sKeyCol As String)
        Try
            If v_GV.GetFocusedDataRow Is Nothing Then Exit Sub
            v_GV.GetFocusedDataRow.Delete()

            ' DataRow.Delete marks a loaded row Deleted and leaves it in Rows, so the filter is
            ' cleared only when the table holds no rows at all.
            If DTStockVeto.Rows.Count < 1 Then
                v_DT.DefaultView.RowFilter = Nothing
            Else
                v_DT.DefaultView.RowFilter = v_sKey + " not in (" + ModClientUtility.ConverttoString(DTStockVeto, v_sKeyCol, "'") + ")"
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Fund counterpart of RemoveVetoStockDT, recomputing v_DT's filter from DTFundVeto.
    ''' </summary>
    Private Sub RemoveVetoFundDT(ByVal v_DT As FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable, ByVal v_GV As Views.Grid.GridView, ByVal v_sKey As String, ByVal v_sKeyCol As String)
        Try
            If v_GV.GetFocusedDataRow Is Nothing Then Exit Sub
            v_GV.GetFocusedDataRow.Delete()

            If DTFundVeto.Rows.Count < 1 Then
                v_DT.DefaultView.RowFilter = Nothing
            Else
                v_DT.DefaultView.RowFilter = v_sKey + " not in (" + ModClientUtility.ConverttoString(DTFundVeto, v_sKeyCol, "'") + ")"
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' sender is late-bound and must expose GetFocusedRowCellValue and GetFocusedDataRow. Only rows
    ''' whose veto is "Sector" open the dialog, with "F" as the second Init argument.
    ''' </summary>
    Private Sub SectorForFund(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim frm As FormVetoSector

        Try
            If sender.GetFocusedRowCellValue("VF_Veto") = "Sector" Then
                Dim sVeto As String
                frm = New FormVetoSector

                frm.Init(sender.GetFocusedRowCellValue("VF_FundCode"), "F", sender.GetFocusedRowCellValue("VF_Value"))
                frm.ShowDialog()

                ' After the modal dialog closes, whatever ReturnSelectedSector gives overwrites
                ' VF_Value; no dialog result is checked.
                sVeto = frm.ReturnSelectedSector()

                CType(sender.GetFocusedDataRow, dsSDFCompliance._VetoFundRow).VF_Value = sVeto
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Stock version of SectorForFund, passing "S" and writing the chosen sector into VS_Value.
    ''' </summary>
    Private Sub SectorForStock(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim frm As FormVetoSector

        Try
            If sender.GetFocusedRowCellValue("VS_Veto") = "Sector" Then
                Dim sVeto As String
                frm = New FormVetoSector

                frm.Init(sender.GetFocusedRowCellValue("VS_StockCode"), "S", sender.GetFocusedRowCellValue("VS_Value"))
                frm.ShowDialog()

                sVeto = frm.ReturnSelectedSector()

                CType(sender.GetFocusedDataRow, dsSDFCompliance._VetoStockRow).VS_Value = sVeto
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' ColumnEdit belongs to the column, not one cell, so the editor chosen from the focused row's
    ''' veto applies to every row drawn in that column.
    ''' </summary>
    Private Sub ChangeCellControl(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs)
        Try
            Dim sVetoColumn As String = ""

            ' Maps the grid name to the veto column of its table.
            Select Case sender.name
                Case "GVStockSelected", "GVVetoForStock"
                    sVetoColumn = "VS_Veto"
                Case "GVFundSelected", "GVVetoForFund"
                    sVetoColumn = "VF_Veto"
            End Select

            ' For "Sector" the column editor is cleared, since its value comes from the
            ' FormVetoSector dialog. Otherwise fund values get a text editor and stock values a
            ' calc editor.
            If sender.GetFocusedRowCellValue(sVetoColumn) = "Sector" Then
                e.Column.ColumnEdit = Nothing
            Else
                If e.Column.FieldName = "VF_Value" Then
                    e.Column.ColumnEdit = RepositoryItemTextEdit1
                ElseIf e.Column.FieldName = "VS_Value" Then
                    e.Column.ColumnEdit = RepositoryItemCalcEdit1
                End If

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Nothing is sent when the table is empty. Rows marked Deleted still count, so a table holding
    ''' only deletions is sent too.
    ''' </summary>
    Private Sub UpdateFundVeto()
        Try
            If DTFundVeto.Rows.Count > 0 Then
                FendarenServices.SDFComplianceService.UpdateFundVeto(DTFundVeto)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Same rule as UpdateFundVeto for DTStockVeto.
    ''' </summary>
    Private Sub UpdateStockVeto()
        Try
            If DTStockVeto.Rows.Count > 0 Then
                FendarenServices.SDFComplianceService.UpdateStockVeto(DTStockVeto)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
