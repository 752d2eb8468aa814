' Re-opens a chosen set of funds whose unit pricing is closed on one date. reload stores the date
' and fills m_DT through LoadGrid. It must run before the form is shown because Load puts that
' date in the title. BtnReOpen_Click reads the ticks back from m_DT, calls the service and reloads
' the list.
Imports FendarenServiceRef

''' <summary>
''' Lists the closed unit pricing funds of one pricing date; the ticked ones are re-opened on
''' Re-Open, as the unit pricing screen does for a single selection.
''' </summary>
Public Class FormReOpenMultiFund
    Private m_iPricingMode As Integer = 1
    Private m_dtPricingDate As Date
    Private m_DT As DataTable = Nothing

    ''' <summary>
    ''' Loads the closed funds of the pricing date (mode 0 for the class modes, 1 otherwise) and
    ''' returns their codes joined with commas. Call before the form is shown.
    ''' </summary>
    Public Function reload(ByVal v_iPricingMode As Integer, ByVal v_dtPricingDate As Date, ByVal v_sValDate As String) As String
        m_iPricingMode = v_iPricingMode
        m_dtPricingDate = v_dtPricingDate
        LoadGrid()
        Dim lst As New List(Of String)
        For Each dr As DataRow In m_DT.Rows
            lst.Add(CStr(dr("qFundCode")))
        Next
        ' With no closed funds on that date the result is an empty string.
        Return String.Join(",", lst)
    End Function

    Private Sub LoadGrid()
        Try
            ' m_DT is rebuilt while the grid is detached.
            Grid_Data.DataSource = Nothing
            Dim dt As DataTable = FendarenServices.UtilityService.GetLookUpData("qFundCode|qValDate|CloseFlag", "BoAAAUPricingTrn", Nothing, Nothing, Nothing, "qFundCode")
            ' Clone copies only the columns, so m_DT starts empty and gets just the rows that pass
            ' the filter below.
            m_DT = dt.Clone()
            For Each dr As DataRow In dt.Rows
                ' Only the date part is compared, and rows with no date are skipped.
                If Not IsDBNull(dr("qValDate")) AndAlso CDate(dr("qValDate")).Date = m_dtPricingDate.Date AndAlso CStr(dr("CloseFlag")) = "T" Then m_DT.ImportRow(dr)
            Next
            m_DT.Columns.Add("Select", GetType(Boolean))
            For Each dr As DataRow In m_DT.Rows
                ' Every row starts unticked, so CBool in BtnReOpen_Click never meets a null.
                dr("Select") = False
            Next
            Grid_Data.DataSource = m_DT
            For Each col As DevExpress.XtraGrid.Columns.GridColumn In GridView1.Columns
                col.OptionsColumn.AllowEdit = (col.FieldName = "Select")
            Next
            GridView1.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub FormReOpenMultiFund_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "Re-Open Unit Pricing - " & Format(m_dtPricingDate, "d-MMM-yyyy")
    End Sub

    Private Sub BtnReOpen_Click(sender As Object, e As EventArgs) Handles BtnReOpen.Click
        Try
            ' Commits a tick still in the cell editor, so the last click is counted.
            GridView1.PostEditor()
            Dim lstFund As New List(Of String)
            Dim lstDate As New List(Of String)
            For Each dr As DataRow In m_DT.Rows
                If CBool(dr("Select")) Then
                    lstFund.Add(CStr(dr("qFundCode")))
                    ' Both lists are filled together, so the n-th date belongs to the n-th fund.
                    lstDate.Add(Format(CDate(dr("qValDate")), "d-MMM-yyyy"))
                End If
            Next
            If lstFund.Count = 0 Then Exit Sub
            If MsgBox("Confirm Re-Open? " & vbCrLf & String.Join(vbCrLf, lstFund), MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                Dim ErrorCode As String = ""
                ' ErrorCode is filled by the service and shown as it comes back.
                FendarenServices.UnitPricingService.ReOpenUnitPricing(String.Join(",", lstDate), String.Join(",", lstFund), ErrorCode)
                MsgBox("Re-Open" & vbCrLf & ErrorCode)
                LoadGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub
End Class
