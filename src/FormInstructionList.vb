Imports FendarenServiceRef

''' <summary>
''' Lists the instructions of one product type. Ticked rows are returned on OK through
''' GetMultipleResult as their instruction IDs joined with commas; Cancel returns an empty string.
''' </summary>
Public Class FormInstructionList
    Private m_sProductType As String = ""
    Private m_sMultipleResult As String = ""
    Private m_DT As DataTable = Nothing

    ''' <summary>
    ''' Call before the form is shown: Load lists only the instructions of this product type.
    ''' </summary>
    Public Sub setProductType(ByVal v_sProductType As String)
        m_sProductType = v_sProductType
    End Sub

    Public Function GetMultipleResult() As String
        Return m_sMultipleResult
    End Function

    Private Sub LoadGrid()
        Try
            Grid_Data.DataSource = Nothing
            m_DT = FendarenServices.RadarPortFolioService.GetFoAAAInstructionTrn()
            m_DT.DefaultView.RowFilter = "qProductType = '" & m_sProductType.Replace("'", "''") & "'"
            m_DT = m_DT.DefaultView.ToTable()
            ' The Select column is the only one the user edits: it ticks the instructions to return.
            m_DT.Columns.Add("Select", GetType(Boolean))
            For Each dr As DataRow In m_DT.Rows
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

    Private Sub FormInstructionList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "Instruction List - " & m_sProductType
        LoadGrid()
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        Try
            GridView1.PostEditor()
            Dim lst As New List(Of String)
            If m_DT IsNot Nothing Then
                For Each dr As DataRow In m_DT.Rows
                    If CBool(dr("Select")) Then lst.Add(CStr(dr("qInstructionID")))
                Next
            End If
            m_sMultipleResult = String.Join(",", lst)
            Me.Close()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        m_sMultipleResult = ""
        Me.Close()
    End Sub
End Class
