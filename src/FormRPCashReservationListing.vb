' Lists cash reservation transactions for a chosen fund code and reserve date, lets the user tick
' rows in a grid, and then either hands back one ticked row or cancels the ticked rows through the
' cash service. LoadGrid fills the shared table DTCsh and adds a Boolean "Select" column that
' btnEdit_Click and btnDelete_Click later scan. btnEdit_Click narrows DTCsh's default view to the
' chosen row and closes the form, and ReturnSelectedTran copies that view. btnCancel_Click clears
' DTCsh, so ReturnSelectedTran then gives Nothing. Init sets the default date and fund before the
' form is used.
Imports FendarenMultilingual
Imports FendarenControls

Public Class FormRPCashReservationListing
    ''' <summary>
    ''' Field initializers run before the constructor body, so the business date is fetched once per
    ''' form instance, before any control exists.
    ''' </summary>
    Private dtBoBizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' Holds the last listing. It is Nothing after btnCancel_Click, and it is an empty table
    ''' without a "Select" column when a listing returns no rows.
    ''' </summary>
    Private DTCsh As New DataTable
    Public strNoRowSelected As String = ""
    Public strNoRowSelectedContent As String = ""

    ''' <summary>
    ''' Pulls every caption, tooltip and message string from the language resources, including the
    ''' two message strings that the edit and delete handlers show.
    ''' </summary>
    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Str_HeaderCashReservationListing
        GcCashReservation.Text = MYLanguage.Hdr_AddFundBankInfo
        lblFund.Text = MYLanguage.Lbl_FundCode
        lblReserveDate.Text = MYLanguage.Lbl_ReserveDateStart
        gcFundCode.Caption = MYLanguage.Col_FundCode
        gcAmount.Caption = MYLanguage.Col_AmountToReserve
        gcReserveDateStart.Caption = MYLanguage.Col_ReserveDateStart
        gcReserveDateTill.Caption = MYLanguage.Col_AmountToReserveTill
        gcRemarks.Caption = MYLanguage.Col_Remarks
        gcReserveID.Caption = MYLanguage.Col_ReserveID
        btnList.Text = MYLanguage.Btn_ListOnly
        btnEdit.Text = MYLanguage.Btn_EditS
        btnCancel.Text = MYLanguage.Btn_Cancel
        strNoRowSelected = MYLanguage.Str_NoRowSelected
        strNoRowSelectedContent = MYLanguage.Str_NoRowSelectedContent
        btnList.SuperTip = GetSuperTips(MYLanguage.Stt_List, MYLanguage.Stc_List)
        btnEdit.SuperTip = GetSuperTips(MYLanguage.Stt_Edit, MYLanguage.Stc_Edit)
        btnCancel.SuperTip = GetSuperTips(MYLanguage.Stt_Cancel, MYLanguage.Stc_Cancel)
        dtReserveDate.SuperTip = GetSuperTips(MYLanguage.Stt_ReserveDate, MYLanguage.Stc_ReserveDate)
        cmbFundCode.SuperTip = GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
    End Sub

    Public Sub New()
        Try
            InitializeComponent()
            ApplyUIText()
            ' These handlers are wired here rather than with Handles, and they run only for the
            ' fund lookup.
            AddHandler cmbFundCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler cmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)


        ' The control name is upper-cased and matched, so only a lookup named cmbFundCode gets a
        ' list. Any other control loads nothing. When v_sKey is given, the typed text is passed on
        ' to the load.
        Select Case UCase(v_ObjCmb.Name)
            'LOOK UP LIST WITH CODE AND SHORT DESCRIPTION
            Case "CMBFUNDCODE" : QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
        End Select
    End Sub

    Private Sub cmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Both the Close button and any button other than Up reload the list and open the
            ' popup. The Up button does nothing.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Close Then
                Call LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Up Then
            Else
                Call LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Comparing with Nothing in VB also matches an empty string, so blank text neither
            ' reloads the list nor opens the popup.
            If sender.Text <> Nothing Then
                Call LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Public Sub Init()
        Try
            Me.dtReserveDate.DateTime = dtBoBizDate
            cmbFundCode.EditValue = ""
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnList_Click(sender As System.Object, e As System.EventArgs) Handles btnList.Click
        LoadGrid()
    End Sub

    Public Sub LoadGrid()
        Try
            Dim dtReserveDate As Date = Me.dtReserveDate.DateTime
            Dim sFundCode As String = cmbFundCode.EditValue

            ' VB treats a Nothing EditValue as equal to "", so a cleared lookup also sends "%%" to
            ' the service.
            If sFundCode = "" Then
                sFundCode = "%%"
            End If

            ' The grid is unbound first, so an empty result leaves it blank instead of showing the
            ' previous rows.
            gcCshTrn.DataSource = Nothing
            DTCsh = Nothing

            DTCsh = FendarenServiceRef.FendarenServices.CashService.ListCashReservationTrn(sFundCode, dtReserveDate)

            If DTCsh.Rows.Count < 1 Then Exit Sub

            ' Each new row's "Select" is set to False so that the later "= True" tests never meet
            ' DBNull.
            Dim col As New DataColumn("Select", GetType(Boolean))
            DTCsh.Columns.Add(col)
            For i = 0 To DTCsh.Rows.Count - 1
                DTCsh(i)("Select") = False
            Next
            gcCshTrn.DataSource = DTCsh
            gcCshTrnView.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnEdit_Click(sender As System.Object, e As System.EventArgs) Handles btnEdit.Click
        Try
            Dim sReserveID, sFundCode, sCurrCode, sRemark As String
            Dim dReserveDate, dReserveDateTill As Date
            Dim iAmount As Double

            Dim iCount As Integer = 0
            Dim iIndex As Integer = 0
            ' Counts the ticked rows and remembers the index of the last one. Exactly one must be
            ' ticked to continue.
            For index As Integer = 0 To DTCsh.Rows.Count - 1
                If DTCsh(index)("Select") = True Then
                    iCount = iCount + 1
                    iIndex = index
                End If
            Next

            If iCount <= 0 Then
                MsgBox(strNoRowSelectedContent, MsgBoxStyle.Information, strNoRowSelected)
                Exit Sub
            ElseIf iCount > 1 Then
                MsgBox("Please select 1 transaction to edit.", MsgBoxStyle.Information, "Stop")
                Exit Sub
            End If

            sReserveID = DTCsh(iIndex)("qReserveID")
            sFundCode = DTCsh(iIndex)("qFundCode")
            sCurrCode = DTCsh(iIndex)("qCurrencyCode")
            iAmount = DTCsh(iIndex)("Amount")
            sRemark = DTCsh(iIndex)("Remarks")
            dReserveDate = DTCsh(iIndex)("ReserveDate")
            dReserveDateTill = DTCsh(iIndex)("ReserveDateTill")

            ' For example, ID R1, fund F1 and amount 500 give "qReserveID ='R1' and qFundCode
            ' ='F1' and Amount ='500'". The filter stays on DTCsh after Close, which is what
            ' ReturnSelectedTran reads.
            DTCsh.DefaultView.RowFilter = "qReserveID ='" & sReserveID & "' and qFundCode ='" & sFundCode & "' and Amount ='" & iAmount & "'"
            Me.Close()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns a copy of the default view, so after an edit only the matching rows come back. If no
    ''' edit was made, every listed row comes back.
    ''' </summary>
    Public Function ReturnSelectedTran() As DataTable
        Dim dt As New DataTable
        If DTCsh Is Nothing Then
            Return Nothing
        Else
            Return DTCsh.DefaultView.ToTable
        End If
    End Function
    ''' <summary>
    ''' Clearing the table makes ReturnSelectedTran return Nothing, which signals that nothing was
    ''' chosen.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As System.EventArgs) Handles btnCancel.Click
        DTCsh = Nothing
        Me.Close()
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        ' The Rows.Count check also covers a listing with no rows, which has no "Select" column to
        ' read.
        If DTCsh IsNot Nothing AndAlso DTCsh.Rows.Count > 0 Then
            Dim iCount As Integer = 0
            For index As Integer = 0 To DTCsh.Rows.Count - 1
                If DTCsh(index)("Select") = True Then
                    iCount = iCount + 1
                End If
            Next

            If iCount <= 0 Then
                MsgBox(strNoRowSelectedContent, MsgBoxStyle.Information, strNoRowSelected)
                Exit Sub
            End If

            Dim strMsg As String = ""
            If MessageBox.Show("Are you sure to delete the selected transactions?", "Are you sure?",
                               MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' The whole table, with its "Select" flags, goes to the service. On success the
                ' grid is reloaded from the service. On failure the text in strMsg is shown.
                If FendarenServiceRef.FendarenServices.CashService.CancelCashReservation(DTCsh, strMsg) = True Then
                    MsgBox("Done!", MsgBoxStyle.OkOnly, "Successful")
                    LoadGrid()
                Else
                    MsgBox(strMsg, MsgBoxStyle.Critical, "Error")
                End If
            End If
        Else
            MsgBox(strNoRowSelectedContent, MsgBoxStyle.Information, strNoRowSelected)
        End If
    End Sub
End Class
