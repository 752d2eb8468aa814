' Lets the user fill in a target fund or stock code for each row of a caller-supplied table, then
' uploads the completed table. The caller hands over the table with PassDT, which binds it to the
' grid. For each row, the Value cell gets a lookup editor chosen by the row's Type. Save checks
' that every row has a Value, sends the table with the current user's ID, and on success closes
' the form. The caller then reads GetResult to learn whether the upload went through.
Imports DevExpress.XtraEditors
Imports FendarenServiceRef

Public Class FormCTMFundStockCodeMapping
    Dim DTUnMap As New DataTable
    Dim CmbFund As New Repository.RepositoryItemLookUpEdit
    Dim CmbStock As New Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Stays False unless the upload call returns True, so closing the form any other way reports
    ''' no upload.
    ''' </summary>
    Dim UploadDone As Boolean = False 

    Public Sub New()
        InitializeComponent()
        ApplyUIText()
        InitCMB()
    End Sub

    Sub InitCMB()
        Try
            ' Both lookup lists are loaded once, at construction. Display and value members are
            ' the same code column, so a chosen entry stores the code itself in the Value cell.
            CmbFund.DataSource = FendarenServices.UtilityService.GetDynamicData("SELECT qFundCode, FundName FROM aaAAAFundSdf WHERE Inactive = 0")
            CmbFund.DisplayMember = "qFundCode"
            CmbFund.ValueMember = "qFundCode"
            CmbFund.PopupWidth = "400"
            CmbFund.BestFit()
            ' Registering the editors with the grid lets CustomRowCellEdit hand them to individual
            ' cells.
            GcCodeMap.RepositoryItems.Add(CmbFund)

            CmbStock.DataSource = FendarenServices.UtilityService.GetDynamicData("SELECT qStockCode, StockName FROM aaAAASecuritySdf WHERE qProductType = 'EQT'")
            CmbStock.DisplayMember = "qStockCode"
            CmbStock.ValueMember = "qStockCode"
            CmbStock.PopupWidth = "400"
            CmbStock.BestFit()
            GcCodeMap.RepositoryItems.Add(CmbStock)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub gvCodeMap_CustomRowCellEdit(sender As Object, e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles GvCodeMap.CustomRowCellEdit
        Try
            ' A row whose Type is neither Fund nor Stock keeps the column's default editor.
            If e.Column.FieldName = "Value" Then
                If GvCodeMap.GetRowCellValue(e.RowHandle, "Type").ToString = "Fund" Then
                    e.RepositoryItem = CmbFund
                ElseIf GvCodeMap.GetRowCellValue(e.RowHandle, "Type").ToString = "Stock" Then
                    e.RepositoryItem = CmbStock
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Str_FundStockCodeMapping
        Me.LblSubTitle.Text = MYLanguage.Str_FundStockCodeMapping
        Me.BtnSave.Text = MYLanguage.Btn_Save
        Me.GvColType.Caption = MYLanguage.Col_Type
        Me.GvColCode.Caption = MYLanguage.Col_Code
        Me.GvColValue.Caption = MYLanguage.Col_Value
        Me.BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Str_Save)
    End Sub

    ''' <summary>
    ''' The table is shared, not copied, so grid edits land in the caller's DataTable.
    ''' </summary>
    Public Sub PassDT(ByRef v_DT As DataTable)
        DTUnMap = v_DT
        Me.GcCodeMap.DataSource = DTUnMap
    End Sub

    Public Function GetResult() As Boolean
        Return UploadDone
    End Function

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            ' Every row must have a Value before anything is uploaded. The first empty one shows
            ' an error and stops the save.
            For i As Integer = 0 To DTUnMap.Rows.Count - 1 Step 1
                If DTUnMap(i)("Value") = "" Then
                    XtraMessageBox.Show(MYLanguage.Str_ImcompleteMapping, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Next

            ' If the service returns False, no message is shown and the form stays open with
            ' UploadDone still False.
            If FendarenServices.MatchingEngineService.UploadFoCTMMapFundandStock(DTUnMap, SecurityManager.CurrentUser.U_ID) Then
                XtraMessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                UploadDone = True
                Me.Close()
            End If
        Catch ex As Exception
            ' The exception policy decides whether the error is rethrown or handled here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
