' Edits which fund groups a user may access. One grid shows the fund groups the service returns
' for the chosen user and the other shows the groups already stored for that user. A caller can
' fix the user with Set_UserID before the form loads, which locks the user lookup and fills both
' grids straight away; otherwise the lookup stays editable and its list is fetched when needed.
' Any change to the lookup value, and every add or remove, ends in LoadFundGrpList, which
' refetches both grids keyed on CmbUser.Text.
Imports FendarenServiceRef

Public Class FormUserFundGrp
    ''' <summary>
    ''' An empty string means no preset user; only the Load handler reads this field.
    ''' </summary>
    Private M_sUserID As String = ""
    ''' <summary>
    ''' Takes effect only if called before the form's Load event, because the user is applied there.
    ''' </summary>
    Public Sub Set_UserID(ByVal v_sU_ID As String)
        M_sUserID = v_sU_ID
    End Sub
    Public Sub New()
        InitializeComponent()
        Call ApplyUIText()
        AddHandler CmbUser.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbUser.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
    End Sub
    Public Sub ApplyUIText()
        Me.Text = MYLanguage.Str_FundAccessRestriction

        LblTitle.Text = MYLanguage.Str_FundAccessRestriction
        LblUser.Text = MYLanguage.Lbl_UserID

        GvColFundGrpCode.Caption = MYLanguage.Col_FundGroupCode
        GvColFundGrpName.Caption = MYLanguage.Col_FundGroupName

        GvColSelectedFundGrpCode.Caption = MYLanguage.Col_FundGroupCode
        GvColSelectedFundGrpName.Caption = MYLanguage.Col_FundGroupName

    End Sub
    ''' <summary>
    ''' Only a lookup named CmbUser (any letter case) is filled; other controls fall through and
    ''' stay unchanged. The optional key is passed straight through to QuickCMBLoad.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try

            Dim sCmbName As String = v_ObjCmb.Name.ToUpper
            Select Case sCmbName
                Case "CMBUSER"
                    QuickCMBLoad("USERSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Only the drop-down button reloads the list and opens the popup; other buttons on the lookup
    ''' are ignored. The sender is late-bound, so it must be a control that has ShowPopup.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Typed text that is not empty reloads the list with that text as the key, then reopens the
    ''' popup. Empty text does nothing.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub FormUserFundGrp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            If M_sUserID = "" Then
                CmbUser.Enabled = True
            Else
                CmbUser.Enabled = False
                ' With a preset user, the grids are filled here directly rather than waiting for
                ' the user to pick someone.
                CmbUser.SetMyValue(M_sUserID)
                Call LoadFundGrpList()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    Private Sub CmbUser_EditValueChanged(sender As Object, e As EventArgs) Handles CmbUser.EditValueChanged
        Try
            LoadFundGrpList()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnAdd_Click(sender As Object, e As EventArgs) Handles BtnAdd.Click
        Try
            ' Builds a one-row table with the new user-to-group pair and sends it to
            ' Update_User_UserFundGrp to be stored. The group comes from the focused row of the
            ' left grid, and the user key is the lookup's Text rather than its value.
            Dim ds As New Rs_Setting.dsClSecurity._User_UserFundGrpDataTable
            Dim dr As Rs_Setting.dsClSecurity._User_UserFundGrpRow
            dr = ds.NewRow
            dr.U_ID = CmbUser.Text
            dr.qFundGrpCode = GridViewFundGrp.GetDataRow(GridViewFundGrp.FocusedRowHandle).Item("qFundGrpCode").ToString
            ds.Rows.Add(dr)
            Call FendarenServices.SettingService.Update_User_UserFundGrp(ds)
            Call LoadFundGrpList()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRemove_Click(sender As Object, e As EventArgs) Handles BtnRemove.Click
        Try
            Dim ds As New Rs_Setting.dsClSecurity._User_UserFundGrpDataTable
            ' Fetches the stored row for this user and the group focused in the selected grid.
            ' Calling Delete marks that row as deleted so Update removes it. An empty result shows
            ' a message and makes no service call.
            ds = FendarenServices.SettingService.Get_User_UserFundGrpByID_FundGrp(CmbUser.Text, GridViewFundGrpSelected.GetDataRow(GridViewFundGrpSelected.FocusedRowHandle).Item("qFundGrpCode").ToString)
            If ds.Rows.Count > 0 Then
                ds.Rows(0).Delete()
                Call FendarenServices.SettingService.Update_User_UserFundGrp(ds)
                Call LoadFundGrpList()
            Else
                MessageBox.Show(MYLanguage.Str_NoRecordSelected, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub LoadFundGrpList()
        Try
            Dim ds1 As New Rs_SDFTran.dsSDFTran.aaAAAFundGrpSdfDataTable
            ds1 = FendarenServices.SDFTranService.GetFundGroupByDARUserID(CmbUser.Text)
            ' The grid is set to Nothing before the new table is assigned, so it rebinds to the
            ' new data.
            GridFundGrp.DataSource = Nothing
            GridFundGrp.DataSource = ds1
            GridViewFundGrp.BestFitColumns()

            Dim ds As New Rs_Setting.dsClSecurity._User_UserFundGrpDataTable
            ds = FendarenServices.SettingService.Get_User_UserFundGrpByID(CmbUser.Text)
            ' The name column is added on the client. GetDesc is called once per row, so a user
            ' with N stored groups costs N extra service calls.
            ds.Columns.Add(New DataColumn("FundGrpName", GetType(String)))
            For i As Integer = 0 To ds.Rows.Count - 1
                ds.Rows(i)("FundGrpName") = FendarenServices.UtilityService.GetDesc("FundGrpName", "aaAAAFundGrpSdf", "qFundGrpCode", ds(i).qFundGrpCode, "")
            Next

            GridFundGrpSelected.DataSource = Nothing
            GridFundGrpSelected.DataSource = ds
            GridViewFundGrpSelected.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
