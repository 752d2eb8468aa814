' Lets the user choose which custodian counterparties take part in PHM matching. On load,
' counterparties of type 4 are fetched into DTBroker and copied into a smaller table bound to the
' grid. On save, each grid row's PHM box is written back into DTBroker by matching qCPCode, the
' whole table goes to the service, and the form closes. Save relies on load having filled
' DTBroker.
Imports DevExpress.XtraGrid.Views.Base
Imports FendarenServiceRef

Public Class FormPHMCustodian

    ''' <summary>
    ''' Holds the service rows between load and save. The grid shows a filtered copy, and only this
    ''' table is sent back.
    ''' </summary>
    Private DTBroker As New FendarenServiceRef.RS_SDFCP.dsSDFCP.aaAAACounterPartySdfDataTable

#Region " Constructors "

    Sub New()
        InitializeComponent()

        ApplyUIText()
    End Sub

#End Region

#Region " Functions "
    ''' <summary>
    ''' Each handler sends its errors to the PresentationPolicy handler and rethrows only when that
    ''' policy asks for it.
    ''' </summary>
    Private Sub ApplyUIText()
        Try
            'FORM TEXT
            Me.Text = MYLanguage.Hdr_PHMCustList
            LblSubTitle.Text = MYLanguage.Hdr_PHMCustList

            'LABELS & BUTTONS

            BtnSave.Text = MYLanguage.Btn_Save
            BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)

            'GRID COLUMN CAPTION
            GvColBICCode.Caption = MYLanguage.Col_ExtCustCode
            GvColCPName.Caption = MYLanguage.Col_Custodian
            GvColPHM.Caption = MYLanguage.Col_EnableMatch
            GvCPCode.Caption = MYLanguage.Col_CustodianCode

        Catch ex As System.Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub
#End Region

#Region " Methods "
    Private Sub FormPHMCustodian_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            LoadGridview()

        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try
    End Sub

    Sub LoadGridview()
        Try
            DTBroker = FendarenServices.SDFCPService.GetCounterPartyByType(4)

            ' If no rows come back, the grid stays unbound and save sends an empty table.
            If DTBroker.Rows.Count > 0 Then
                Dim DT As New DataTable
                Dim CPName = New DataColumn("CPName", GetType(String))
                DT.Columns.Add(CPName)
                Dim BICCode = New DataColumn("BICCode", GetType(String))
                DT.Columns.Add(BICCode)
                Dim PHM = New DataColumn("PHM", GetType(Boolean))
                DT.Columns.Add(PHM)
                Dim CPCode = New DataColumn("qCPCode", GetType(String))
                DT.Columns.Add(CPCode)

                For i = 0 To DTBroker.Rows.Count - 1
                    ' Rows with BICCode N/A or method CTM are hidden, so save never changes them.
                    ' The box is ticked only for PHM.
                    If DTBroker(i).BICCode <> "N/A" And DTBroker(i).CommunicationMethod <> "CTM" Then
                        Dim row As DataRow = DT.NewRow()
                        row("qCPCode") = DTBroker(i).qCPCode
                        row("CPName") = DTBroker(i).CPName
                        row("BICCode") = DTBroker(i).BICCode
                        If DTBroker(i).CommunicationMethod = "PHM" Then
                            row("PHM") = True
                        Else
                            row("PHM") = False
                        End If
                        DT.Rows.Add(row)
                    End If
                Next i
                GridControl1.DataSource = DT
                GridViewBroker.BestFitColumns()
            End If

        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try
    End Sub
#End Region

#Region " Events "
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            For Gv = 0 To GridViewBroker.RowCount - 1
                For DT = 0 To DTBroker.Rows.Count - 1
                    ' Links a grid row to its source row by qCPCode. Exit For stops at the first
                    ' match.
                    If GridViewBroker.GetRowCellValue(Gv, "qCPCode") = DTBroker(DT).qCPCode Then
                        ' Only Manual and PHM are swapped. A ticked Manual row becomes PHM and an
                        ' unticked PHM row becomes Manual. Rows with any other method stay
                        ' unchanged whatever the box shows.
                        If GridViewBroker.GetRowCellValue(Gv, "PHM") = True Then
                            If DTBroker(DT).CommunicationMethod = "Manual" Then
                                DTBroker(DT).CommunicationMethod = "PHM"
                            End If
                        Else
                            If DTBroker(DT).CommunicationMethod = "PHM" Then
                                DTBroker(DT).CommunicationMethod = "Manual"
                            End If
                        End If
                        Exit For
                    End If
                Next
            Next

            ' Sends the full DTBroker, including hidden rows. The form closes only if this call
            ' does not throw.
            FendarenServices.SDFCPService.UpdateCounterParty(DTBroker)
            MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

            Me.Close()

        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try
    End Sub
#End Region

End Class
