' Lists uploaded bond transactions in a grid so one can be chosen and expanded into allocation
' rows for a caller. The caller first runs Initialized, or Initialized2 to also hide one fund,
' which loads DTBnd, tags each row Buy or Sell and binds the grid. The edit button enriches DTBnd
' through BndDTwithLimit, filters it to the focused parcel and stock, and closes the form. The
' caller then reads ReturnSelectedTran, which gives Nothing after Cancel.
Imports DevExpress.XtraTreeList
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Columns
Public Class FormRBBndUploadedTrans

    ''' <summary>
    ''' Shared by loading, editing and returning; its DefaultView filter decides which rows the
    ''' caller gets back.
    ''' </summary>
    Dim DTBnd As New DataTable
    Dim DTBnd2 As New DataTable
    Dim DTBnd3 As New DataTable
    ''' <summary>
    ''' Set only by Initialized2; after Initialized it stays Nothing, which concatenates as an empty
    ''' string in the edit filter.
    ''' </summary>
    Dim sFundCode As String
    Dim sAct As String

    Private Sub ApplyUIText()
        ' ===============================
        ' Apply Multilingual Text at Runtime
        ' ===============================
        Me.Text = MYLanguage.Hdr_BondUploadedTrans
        LbTitle.Text = MYLanguage.Hdr_BondUploadedTrans
        LbSubTitle.Text = MYLanguage.Str_UploadedTrans

        gccTrnCode.Caption = MYLanguage.Col_TranCode
        gccParcelID.Caption = MYLanguage.Col_ParcelID
        gccMasterID.Caption = MYLanguage.Col_MasterID
        gccFundCode.Caption = MYLanguage.Col_FundCode
        gccStockCode.Caption = MYLanguage.Col_StockCode
        gccTradeDate.Caption = MYLanguage.Col_TradeDate
        gccMaturityDate.Caption = MYLanguage.Col_MaturityDate
        gccMarketValue.Caption = MYLanguage.Col_Cost

        btnBndEditTrn.Text = MYLanguage.Btn_Edit
        btnBndEditTrn.SuperTip = GetSuperTips(MYLanguage.Stt_Edit, MYLanguage.Stc_Edit)
        btnCancel.Text = MYLanguage.Btn_Cancel
        btnCancel.SuperTip = GetSuperTips(MYLanguage.Stt_Cancel, MYLanguage.Stc_Cancel)


    End Sub

    Sub Initialized(ByVal v_sAct As String)
        Try
            Call ApplyUIText()
            sAct = v_sAct
            ' The service result replaces DTBnd; when it has no rows the method exits before the
            ' TranMode column, date subtitle and grid binding.
            DTBnd = FendarenServiceRef.FendarenServices.RadarBondService.GetFoBndTranbyUploadedFlag("F|X", "%%", "%%", "%%")

            If DTBnd.Rows.Count = 0 Then
                Exit Sub
            End If

            ' The empty default leaves codes other than the four below with a blank mode, e.g.
            ' "TS" becomes "Sell" while an unknown code stays "".
            Dim dcTranMode As New DataColumn("TranMode", GetType(System.String))
            dcTranMode.DefaultValue = ""
            DTBnd.Columns.Add(dcTranMode)
            For i As Integer = 0 To (DTBnd.Rows.Count - 1)
                Select Case DTBnd(i)("qTrnCode")
                    Case "BP", "TP"
                        DTBnd(i)("TranMode") = "Buy"
                    Case "BS", "TS"
                        DTBnd(i)("TranMode") = "Sell"
                End Select
            Next
            LbSubTitle.Text = String.Format("{0} {1}", LbSubTitle.Text, FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0))
            gcBndUploadedTrn.DataSource = DTBnd
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Sub Initialized2(ByVal v_sAct As String, ByVal v_Fundcode As String)
        Try
            Call ApplyUIText()
            sAct = v_sAct
            sFundCode = v_Fundcode
            DTBnd = FendarenServiceRef.FendarenServices.RadarBondService.GetFoBndTranbyUploadedFlag("F|X", "%%", "%%", "%%")

            If DTBnd.Rows.Count = 0 Then
                Exit Sub
            End If

            Dim dcTranMode As New DataColumn("TranMode", GetType(System.String))
            dcTranMode.DefaultValue = ""
            DTBnd.Columns.Add(dcTranMode)
            For i As Integer = 0 To (DTBnd.Rows.Count - 1)
                Select Case DTBnd(i)("qTrnCode")
                    Case "BP", "TP"
                        DTBnd(i)("TranMode") = "Buy"
                    Case "BS", "TS"
                        DTBnd(i)("TranMode") = "Sell"
                End Select
            Next
            LbSubTitle.Text = String.Format("{0} {1}", LbSubTitle.Text, FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0))
            ' Hides the given fund's rows in the view only; the rows stay in DTBnd.
            DTBnd.DefaultView.RowFilter = "qFundCode <>'" & v_Fundcode & "'"
            gcBndUploadedTrn.DataSource = DTBnd
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnBndEditTrn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBndEditTrn.Click
        Dim sStockCode, sTranMode As String
        Dim dtTrade, dtValueDate As Date
        Dim dsFX As Double
        Dim sParCodeXX As String
        Try
            If gcBndUploadedView.SelectedRowsCount <= 0 Then
                MsgBox(MYLanguage.Str_NoRowSelectedContent, MsgBoxStyle.Information, MYLanguage.Str_NoRowSelected)
                Exit Sub
            End If

            sParCodeXX = gcBndUploadedView.GetFocusedRowCellValue("ParID")
            sStockCode = gcBndUploadedView.GetFocusedRowCellValue("qStockCode")

            dtTrade = gcBndUploadedView.GetFocusedRowCellValue("TradeDate")
            dtValueDate = gcBndUploadedView.GetFocusedRowCellValue("ValueDate")
            ' Whole days from trade to value date, e.g. the 1st to the 3rd gives 2.
            dsFX = DateDiff(DateInterval.Day, dtTrade, dtValueDate)

            ' Keeps only the first letter, "B" or "S"; a blank TranMode makes ElementAt throw,
            ' which goes to the exception policy.
            sTranMode = gcBndUploadedView.GetFocusedRowCellValue("TranMode").ToString.ElementAt(0)

            ' DTBnd is passed whole, and the loop below reads and writes MaxLimitAdj,
            ' AllocateUnit, AccInt, BookValue and ParcID, so the table must carry those columns
            ' after this call.
            Call FendarenServiceRef.FendarenServices.RadarBondService.BndDTwithLimit(DTBnd, sStockCode, sTranMode, dsFX, dtTrade, sAct, True, gcBndUploadedView.GetFocusedRowCellValue("CrossTrade"))

            For i As Integer = 0 To DTBnd.Rows.Count - 1
                ' Runs before Proceed is made positive, so the signed value is subtracted, e.g.
                ' MaxLimitAdj -500 and Proceed -100 give 500 + 100 = 600.
                DTBnd(i)("MaxLimitAdj") = Math.Abs(DTBnd(i)("MaxLimitAdj")) - DTBnd(i)("Proceed")
                DTBnd(i)("AllocateUnit") = DTBnd(i)("FaceValue")

                DTBnd(i)("Proceed") = Math.Abs(DTBnd(i)("Proceed"))
                DTBnd(i)("AccruedInt") = DTBnd(i)("AccInt")
                DTBnd(i)("MarketValue") = Math.Abs(DTBnd(i)("BookValue"))
                DTBnd(i)("ParcID") = sParCodeXX

            Next
            ' This filter replaces any earlier one, including Initialized2's fund filter, so the
            ' fund exclusion is repeated here; ReturnSelectedTran copies exactly these rows.
            DTBnd.DefaultView.RowFilter = "ParID ='" & sParCodeXX & "' and qStockCode ='" & sStockCode & "' and qFundCode <>'" & sFundCode & "'"

            Me.Close()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' ToTable copies only the rows visible through the current filter, in view order.
    ''' </summary>
    Function ReturnSelectedTran() As DataTable
        ReturnSelectedTran = New DataTable
        If DTBnd Is Nothing Then Return Nothing
        ReturnSelectedTran = DTBnd.DefaultView.ToTable
    End Function
    Function ReturnSelectedTran2() As DataTable
        ReturnSelectedTran2 = New DataTable
        If DTBnd2 Is Nothing Then Return Nothing
        ReturnSelectedTran2 = DTBnd2.DefaultView.ToTable
    End Function
    Function ReturnSelectedTran3() As DataTable
        ReturnSelectedTran3 = New DataTable
        If DTBnd3 Is Nothing Then Return Nothing
        ReturnSelectedTran3 = DTBnd3.DefaultView.ToTable
    End Function

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Clearing the table makes ReturnSelectedTran return Nothing, which tells a cancel apart
        ' from a selection.
        DTBnd = Nothing
        Me.Close()
    End Sub
End Class
