' Lists the inter-switch records the UTF service returns for one of two modes and sends the rows
' back to update or cancel them. Choosing a mode rebuilds dtData through LoadGrid, and the Update
' and Cancel buttons read that same table. Both buttons count the ticked rows, then pass the whole
' table and the mode index to the service. Before any mode is chosen dtData is Nothing, so both
' buttons report that there is no data.
Imports FendarenServiceRef

Public Class UcUTFInterSwitch
    ''' <summary>
    ''' Shared by LoadGrid and both buttons; each load replaces it with a new table, so edits made
    ''' in the grid last only until the next load.
    ''' </summary>
    Dim dtData As DataTable = Nothing

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Call Initialise()
    End Sub

    Sub Initialise()
        ' With no mode chosen, the grid stays empty until the user picks one.
        rgMode.SelectedIndex = -1
        gcData.DataSource = Nothing
    End Sub

    Sub AssignDT()
        dtData = New DataTable
        dtData.TableName = "dtData"
        dtData.Columns.Add("Select", GetType(Boolean))
        dtData.Columns.Add("qFundCode")
        dtData.Columns.Add("FundName")
        dtData.Columns.Add("qStockCode")
        dtData.Columns.Add("StockName")
        dtData.Columns.Add("Switch", GetType(Decimal))
        dtData.Columns.Add("qUTFTrnID")
    End Sub

    Public Sub LoadGrid()
        Dim dr As DataRow = Nothing
        Dim intMode As Integer
        Dim strMode As String

        gcData.DataSource = Nothing
        AssignDT()
        intMode = rgMode.SelectedIndex
        ' Index 0 asks for "UT" records; any other index, including -1, asks for "UN". For
        ' example, SelectedIndex 1 gives "UN".
        strMode = If(intMode = 0, "UT", "UN")

        Dim dt As New FendarenServiceRef.RS_RadarUTF.DsProUTFFo.sp_UTFGetInterSwitchEditingDataTable
        dt = FendarenServices.RadarUTFService.GetUTFEditingByqTrnCode(strMode)

        If dt.Rows.Count > 0 Then
            For intRow As Integer = 0 To dt.Rows.Count - 1
                dr = dtData.NewRow()
                ' Every row starts ticked, so Update and Cancel act on all loaded rows unless the
                ' user unticks some.
                dr("Select") = True
                dr("qFundCode") = dt(intRow).qFundCode
                dr("FundName") = dt(intRow).FundName
                dr("qStockCode") = dt(intRow).qStockCode
                dr("StockName") = dt(intRow).StockName
                dr("Switch") = dt(intRow).Switch
                dr("qUTFTrnID") = dt(intRow).qUTFTrnID
                dtData.Rows.Add(dr)
            Next
        End If

        ' The same Switch column holds units in mode 0 and a percentage in the other mode, so the
        ' caption tells the user which one it is.
        If intMode = 0 Then
            gvSwitch.Caption = "Switch Out (Unit)"
        Else
            gvSwitch.Caption = "Switch In (%)"
        End If

        gcData.DataSource = dtData
        gvData.BestFitColumns()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        If dtData IsNot Nothing AndAlso dtData.Rows.Count > 0 Then
            Dim iCount As Integer = 0
            For intRow As Integer = 0 To dtData.Rows.Count - 1
                ' Counts only the ticked rows, but the service still receives every row of dtData
                ' together with its Select flag.
                If dtData(intRow).Item("Select") = True Then iCount = iCount + 1
            Next

            ' In mode 1 the user must confirm a cancel. When no row is ticked, this branch exits
            ' silently, without the "Please select data" message shown in mode 0.
            If rgMode.SelectedIndex = 1 Then
                If iCount > 0 Then
                    If MessageBox.Show("System going to cancel all Switch In." + vbCrLf + "Are you Sure to continue?", "Error", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then
                        Exit Sub
                    End If
                Else
                    Exit Sub
                End If
            End If

            If iCount > 0 Then
                Dim strMsg As String = ""
                If FendarenServices.RadarUTFService.CancelInterSwitch(dtData, rgMode.SelectedIndex, strMsg) = False Then
                    MessageBox.Show("Cancel Failed!" + vbCrLf + strMsg, "Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                If strMsg <> "" Then
                    MessageBox.Show("Cancel Failed!" + vbCrLf + strMsg, "Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Else
                MessageBox.Show("Please select data to cancel.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
        Else
            MessageBox.Show("No data to cancel.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
    End Sub

    Private Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click
        If dtData IsNot Nothing AndAlso dtData.Rows.Count > 0 Then
            Dim iCount As Integer = 0
            For intRow As Integer = 0 To dtData.Rows.Count - 1
                If dtData(intRow).Item("Select") = True Then iCount = iCount + 1
            Next

            If rgMode.SelectedIndex = 1 Then
                Dim decTotal As Decimal = 0
                For intRow As Integer = 0 To dtData.Rows.Count - 1
                    ' The ticked Switch percentages must add up to exactly 100. For example, 60
                    ' and 40 pass, while 60 and 30 stop with the warning before the service is
                    ' called.
                    If dtData(intRow).Item("Select") = True Then decTotal = decTotal + dtData(intRow).Item("Switch")
                Next
                If decTotal <> 100 Then
                    MessageBox.Show("Total Inter-Switch In percentage must be 100%.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
            End If

            If iCount > 0 Then
                Dim strMsg As String = ""
                If FendarenServices.RadarUTFService.UpdateInterSwitch(dtData, rgMode.SelectedIndex, strMsg) = False Then
                    MessageBox.Show("Update Failed!" + vbCrLf + strMsg, "Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                If strMsg <> "" Then
                    MessageBox.Show("Update Failed!" + vbCrLf + strMsg, "Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Else
                MessageBox.Show("Please select data to update.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
        Else
            MessageBox.Show("No data to update.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Any change of mode reloads the grid from the service and discards unsaved ticks and edits.
    ''' </summary>
    Private Sub rgMode_EditValueChanged(sender As Object, e As EventArgs) Handles rgMode.EditValueChanged
        Call LoadGrid()
    End Sub
End Class
