' Form for creating or editing one counterparty group and choosing its member counterparties. Init
' must run first: it stores the group ID, loads the group's header row and member rows through the
' cash service, and fills the checked list with each counterparty returned by the service. Items
' are shown as "code: name" and checked when already a member. BtnSave_Click then edits or creates
' the header row, marks the group's existing member rows deleted and adds one row per checked
' item. Both tables are sent inside a TransactionScope. CPGroupID carries the edit-or-new choice
' between the two methods.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_SDFCash
Imports FendarenServiceRef.RS_SDFReportsScheduler
Imports FendarenServiceRef.RS_SDFForex.dsSDFForex
Imports FendarenServiceRef.RS_SDFCash.dsSDFCash
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Transactions
Imports System.Deployment.Application
Imports FendarenServiceRef.RS_DailyInstruction.dsDailyInstruction
Imports FendarenServiceRef.RS_Asset.dsAsset

Public Class FormCounterPartyGroup
    ''' <summary>
    ''' An empty string means a new group. Init sets it, and a successful save sets it to the saved
    ''' group code.
    ''' </summary>
    Private CPGroupID As String

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            Dim MyFoCshValidCPGroup As New dsSDFCash.FoCshValidCPGroupPdfDataTable
            ' With an ID, the header is fetched again and its first row is edited in place.
            ' Without one, a fresh row is added to an empty table.
            If CPGroupID <> "" Then
                MyFoCshValidCPGroup = FendarenServices.SDFCashService.GetCashValidCounterGroupByID(CPGroupID)
                Dim MyRow As dsSDFCash.FoCshValidCPGroupPdfRow
                MyRow = MyFoCshValidCPGroup(0)
                MyRow.qCshCPGroup = TxtGroup.Text
                MyRow.CshCPGroupDesc = TxtDescription.Text
                MyRow.KeyInDate = DateTime.Now
                MyRow.KeyInBy = SecurityManager.CurrentUser.U_ID
            Else
                Dim MyRow As dsSDFCash.FoCshValidCPGroupPdfRow
                MyRow = MyFoCshValidCPGroup.NewFoCshValidCPGroupPdfRow
                MyRow.qCshCPGroup = TxtGroup.Text
                MyRow.CshCPGroupDesc = TxtDescription.Text
                MyRow.KeyInDate = DateTime.Now
                MyRow.KeyInBy = SecurityManager.CurrentUser.U_ID
                MyFoCshValidCPGroup.Rows.Add(MyRow)
            End If

            ' When editing, Init disables TxtGroup, so this stays the loaded code.
            Dim GroupCode As String = TxtGroup.Text

            Dim tmpdsFoCshCPGroupPdf As New dsSDFCash.FoCshCPGroupPdfDataTable
            tmpdsFoCshCPGroupPdf = FendarenServices.SDFCashService.GetFoCshCPGroupPdfByCPGroup(GroupCode)
            ' Delete on fetched rows only marks them Deleted and keeps them in the table, so the
            ' later update can remove the old membership before the new rows are inserted.
            For Each TmpdsFoCshCPGroupPdfRow As dsSDFCash.FoCshCPGroupPdfRow In tmpdsFoCshCPGroupPdf
                TmpdsFoCshCPGroupPdfRow.Delete()
            Next

            Dim Pos As Integer
            For i = 0 To CmbCounterParty.Items.Count - 1
                ' InStr is 1-based. For "C01: Bank", Pos is 4 and Substring(0, 3) gives "C01".
                ' Items lacking ": " give 0 and are skipped.
                Pos = InStr(1, CmbCounterParty.Items(i).Value.ToString, ": ")

                If Pos > 0 And CmbCounterParty.Items(i).CheckState = CheckState.Checked Then
                    Dim MyDsDatarow As dsSDFCash.FoCshCPGroupPdfRow
                    MyDsDatarow = tmpdsFoCshCPGroupPdf.NewFoCshCPGroupPdfRow
                    MyDsDatarow.qCPCode = CmbCounterParty.Items(i).Value.ToString.Substring(0, Pos - 1)
                    MyDsDatarow.qCshCPGroup = GroupCode
                    MyDsDatarow.KeyInDate = DateTime.Now
                    MyDsDatarow.KeyInBy = SecurityManager.CurrentUser.U_ID
                    tmpdsFoCshCPGroupPdf.Rows.Add(MyDsDatarow)
                End If
            Next

            ' Complete is reached only after both updates and the message box return. If either
            ' update throws, the scope is disposed without Complete.
            Using MyTransaction As New TransactionScope
                Try
                    FendarenServices.SDFCashService.UpdateCashValidCounterGroup(MyFoCshValidCPGroup)
                    FendarenServices.SDFCashService.UpdateFoCshCPGroupPdfByCPGroup(tmpdsFoCshCPGroupPdf)
                    MessageBox.Show(MYLanguage.Str_CPGroupChanged, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    MyTransaction.Complete()
                    CPGroupID = GroupCode
                    Me.Close()
                Catch ex As Exception
                    MyTransaction.Dispose()
                    ' The exception is rethrown only when the policy call returns True. Otherwise
                    ' it is handled here and the form stays open.
                    If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                        Throw
                    End If
                End Try
            End Using

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Str_CounterPartyGroup
        LblTitle.Text = MYLanguage.Hdr_RadarPortFolio
        GrpCounterPartyGroup.Text = MYLanguage.Str_CounterPartyGroup
        LblGroup.Text = MYLanguage.Lbl_Group
        LblDescription.Text = MYLanguage.Lbl_Description
        LblCounterParty.Text = MYLanguage.Lbl_CounterParty
        BtnSave.Text = MYLanguage.Btn_Save
    End Sub

    ''' <summary>
    ''' Pass an existing group ID to edit that group, or omit it to start a new one.
    ''' </summary>
    Public Sub Init(Optional ByVal CPGroup As String = "")
        Try
            ApplyUIText()
            Dim MyFoCshCPGroupPdf As New dsSDFCash.FoCshCPGroupPdfDataTable
            CPGroupID = CPGroup

            If CPGroupID <> "" Then
                Dim MyFoCshValidCPGroup As New dsSDFCash.FoCshValidCPGroupPdfDataTable
                MyFoCshValidCPGroup = FendarenServices.SDFCashService.GetCashValidCounterGroupByID(CPGroupID)
                ' The fields are filled, the code is locked and members are loaded only when a
                ' header row is found. Otherwise the form stays blank with every item unchecked.
                If MyFoCshValidCPGroup.Count > 0 Then
                    TxtGroup.Enabled = False
                    TxtGroup.Text = MyFoCshValidCPGroup(0).qCshCPGroup
                    TxtDescription.Text = MyFoCshValidCPGroup(0).CshCPGroupDesc
                    MyFoCshCPGroupPdf = FendarenServices.SDFCashService.GetFoCshCPGroupPdfByCPGroup(CPGroupID)
                End If
            End If

            Dim MyaaAAACounterPartySdf As New RS_SDFCP.dsSDFCP.aaAAACounterPartySdfDataTable
            MyaaAAACounterPartySdf = FendarenServices.SDFCPService.GetCounterParty

            Dim CheckStatus As CheckState
            CheckStatus = CheckState.Unchecked

            For i = 0 To MyaaAAACounterPartySdf.Count - 1
                CheckStatus = CheckState.Unchecked
                ' A counterparty is checked when its code matches any member row. Exit For stops
                ' at the first match.
                For j = 0 To MyFoCshCPGroupPdf.Count - 1
                    If MyaaAAACounterPartySdf(i).qCPCode = MyFoCshCPGroupPdf(j).qCPCode Then
                        CheckStatus = CheckState.Checked
                        Exit For
                    End If
                Next
                ' The "code: name" text is what BtnSave_Click parses back to recover the code.
                CmbCounterParty.Items.Add(MyaaAAACounterPartySdf(i).qCPCode & ": " & MyaaAAACounterPartySdf(i).CPName, CheckStatus)
            Next
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
