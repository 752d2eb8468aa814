' Shows broker counterparties in a grid with an editable CTM tick box and saves the ticks back
' through the service. On load, the broker rows are fetched into DTBroker and copied into a
' separate display table. On save, each grid row is matched back to a DTBroker row by broker name,
' that row's CommunicationMethod is switched between "CTM" and "Manual", and the whole table is
' sent to UpdateCounterParty. Saving relies on LoadGridview having filled DTBroker first.
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.RS_SDFCP.dsSDFCP

Public Class FormCTMBroker

    ''' <summary>
    ''' Save edits these same rows, so this field must still hold the table that LoadGridview
    ''' fetched.
    ''' </summary>
    Dim DTBroker As New aaAAACounterPartySdfDataTable
    Public Sub New()
        InitializeComponent()
        ApplyUIText()
    End Sub

    Private Sub ApplyUIText()
        Try
            Me.Text = MYLanguage.Str_CTMBrokerList
            LblSubTitle.Text = MYLanguage.Str_CTMBrokerList
            BtnSave.Text = MYLanguage.Btn_Save
            BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub FormCTMBroker_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            LoadGridview()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Sub LoadGridview()
        Try
            ' If no brokers come back, the grid gets no data source, and a later save sends this
            ' empty table.
            DTBroker = FendarenServices.SDFCPService.GetCounterPartyByType(CounterPartyType.Broker)
            If DTBroker.Rows.Count > 0 Then
                Dim i As Integer
                Dim dt As New DataTable
                Dim dc As New DataColumn("broker", GetType(String))
                dt.Columns.Add(dc)
                dc = New DataColumn("BIC", GetType(String))
                dt.Columns.Add(dc)
                dc = New DataColumn("CTM", GetType(Boolean))
                dt.Columns.Add(dc)

                For i = 0 To DTBroker.Rows.Count - 1
                    ' Rows whose BIC is "N/A" never reach the grid, so a save leaves them
                    ' unchanged.
                    If DTBroker.Item(i).BICCode <> "N/A" Then
                        Dim dr As DataRow = dt.NewRow
                        dr("broker") = DTBroker.Item(i).CPName
                        dr("BIC") = DTBroker.Item(i).BICCode
                        ' Any other method, such as "Manual", shows as unticked.
                        If DTBroker.Item(i).CommunicationMethod = "CTM" Then
                            dr("CTM") = True
                        Else
                            dr("CTM") = False
                        End If
                        dt.Rows.Add(dr)
                    End If
                Next
                GridControl1.DataSource = dt
                GridViewBroker.BestFitColumns()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            Dim i, b As Integer
            For i = 0 To GridViewBroker.RowCount - 1
                For b = 0 To DTBroker.Rows.Count - 1
                    ' Every branch below exits the inner loop, so only the first DTBroker row with
                    ' a matching name is updated; later rows with the same name are skipped.
                    If GridViewBroker.GetRowCellValue(i, "broker") = DTBroker.Item(b).CPName Then
                        ' A method that is neither "CTM" nor ticked stays as it is; for example,
                        ' an unticked broker on "Email" keeps "Email".
                        If GridViewBroker.GetRowCellValue(i, "CTM") = True Then
                            If DTBroker.Item(b).CommunicationMethod <> "CTM" Then
                                DTBroker.Item(b).CommunicationMethod = "CTM"
                            Else
                                Exit For
                            End If
                        Else
                            If DTBroker.Item(b).CommunicationMethod = "CTM" Then
                                DTBroker.Item(b).CommunicationMethod = "Manual"
                            Else
                                Exit For
                            End If
                        End If
                        Exit For
                    End If
                Next
            Next
            ' The full table goes to the service, including unchanged rows and rows hidden from
            ' the grid.
            FendarenServices.SDFCPService.UpdateCounterParty(DTBroker)
            MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The form closes only when the update and the message box raise no exception.
            Me.Close()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
