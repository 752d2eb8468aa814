' Edits one mail group, made of a name, a description, a type and a list of email addresses that
' the grid shows one per row. In edit mode, init loads the group from RadarReportService, splits
' its semicolon-joined address field into rows and fills the text boxes. The Insert and Delete
' keys add or remove grid rows. Save joins the rows back with semicolons and either updates or
' inserts the group. After each save or delete the parameterless init clears the form, so the next
' save inserts a new group.
Imports System.Data.SqlClient
Imports FendarenServiceRef.FendarenServices
Imports System
Imports FendarenServiceRef.FendarenServices.Service_Helper

Public Class FormRRMailList
    ''' <summary>
    ''' Holds the addresses in a single column named "Email". The grid is bound to this table, and
    ''' the parameterless init clears it in place rather than replacing it.
    ''' </summary>
    Dim DT_Email As New DataTable
    Dim DR_Email As DataRow
    Dim arrayEmail As New ArrayList
    Dim sArrEmail() As String
    Dim sEmail As String
    Dim sFunction As String

    ''' <summary>
    ''' sMail keeps the group name as it was loaded, so an update can pass it alongside the name now
    ''' in the text box, which may have been changed.
    ''' </summary>
    Dim sMail, sDesc, sType As String
    ''' <summary>
    ''' Only the first row of the lookup is read, and an unknown group makes dt.Item(0) throw into
    ''' the exception policy. When v_sEdit is False, the method only binds the empty table.
    ''' </summary>
    Public Sub init(v_sEdit As Boolean, Optional ByVal ov_sMailGrp As String = Nothing, Optional ByVal ov_sFunction As String = Nothing)
        Try
            DT_Email = QuickDTColumn(DT_Email, "Email")
            grd.DataSource = DT_Email

            If v_sEdit = True Then
                Dim dt As FendarenServiceRef.RS_RadarReport.dsSDFGeneral._RptMailListDataTable
                Dim dr As FendarenServiceRef.RS_RadarReport.dsSDFGeneral._RptMailListRow

                dt = RadarReportService.GetCollateEmailByMailGroup(ov_sMailGrp)
                dr = dt.Item(0)

                sEmail = dr.Email
                sMail = dr.MailGroup
                sDesc = dr.vaDesc
                ' Column 3 is tested for DBNull first, because reading the typed property on a
                ' null value throws. A group with no stored type therefore shows as PDF.
                If IsDBNull(dt.Item(0)(3)) = True Then
                    sType = "PDF"
                Else
                    sType = dr.sType
                End If

                sArrEmail = sEmail.Split(";")
                For iCnt = 0 To sArrEmail.Length - 1
                    DR_Email = DT_Email.NewRow
                    DR_Email("Email") = sArrEmail(iCnt)
                    DT_Email.Rows.Add(DR_Email)
                Next

                txtMailGroup.Text = sMail
                txtDescription.Text = sDesc
                CmbType.Text = sType
                grd.DataSource = DT_Email
                grd.RefreshDataSource()
                ' sFunction is set only on this edit path, so a form opened without edit mode
                ' saves by insert.
                sFunction = ov_sFunction
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' "INSERT" appends a blank row for the user to fill in. Any other value, including the empty
    ''' string sent by Return, only refreshes the grid.
    ''' </summary>
    Private Sub AlterParamGrid(ByVal v_sType As String)
        Try

            Dim dt As DataTable = grd.DataSource
            Dim dr As DataRow

            Select Case UCase(v_sType)
                Case "INSERT"
                    dr = dt.NewRow
                    dt.Rows.Add(dr)
                Case "DELETE"
                    ' The focused row handle is turned into the row's index in the table, so the
                    ' focused row is removed however the view is sorted or filtered. With no focused
                    ' row the index is negative and RemoveAt throws.
                    Dim i As Integer = grdV.GetDataSourceRowIndex(grdV.FocusedRowHandle)
                    dt.Rows.RemoveAt(i)
            End Select
            grd.RefreshDataSource()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Clears the name, the description and the grid, and ends the edit state, so the next save
    ''' inserts a new group. The type is kept.
    ''' </summary>
    Private Sub init()
        sFunction = Nothing
        txtDescription.Text = ""
        txtMailGroup.Text = ""
        DT_Email.Clear()
        grd.DataSource = DT_Email
        grd.RefreshDataSource()
    End Sub
    Private Sub grd_ProcessGridKey(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.ProcessGridKey
        Try
            Select Case e.KeyData
                Case Keys.Insert
                    AlterParamGrid("INSERT")
                Case Keys.Delete
                    AlterParamGrid("DELETE")
                Case Keys.Return
                    AlterParamGrid("")
            End Select
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try

            ' Both the name and the description must be non-empty. The address list may be empty,
            ' which saves an empty string.
            If txtDescription.Text <> "" And txtMailGroup.Text <> "" Then
                arrayEmail.Clear()
                ' Rows are joined in table order, and an empty cell still gives an entry: the rows
                ' "a", blank and "b" become "a;;b".
                For iCnt = 0 To DT_Email.Rows.Count - 1
                    arrayEmail.Add(DT_Email(iCnt).Item("Email").ToString)
                Next
                sArrEmail = arrayEmail.ToArray(GetType(System.String))
                sEmail = String.Join(";", sArrEmail)

                If sFunction = "Edit" Then
                    RadarReportService.UpdateCollateEmail(txtMailGroup.Text, txtDescription.Text, sEmail, sMail, CmbType.Text)
                    MsgBox(MYLanguage.Str_SuccessEditMailGroup, MsgBoxStyle.Information, MYLanguage.Str_Edit)
                    ' init() clears sFunction, so a later save from this dialog inserts a new group.
                    init()
                Else
                    RadarReportService.InsertCollateEmail(txtMailGroup.Text, txtDescription.Text, sEmail, CmbType.Text)
                    MsgBox(MYLanguage.Str_MailGroupSaved, MsgBoxStyle.Information, MYLanguage.Str_Saved)
                    init()
                End If
            Else
                MsgBox(MYLanguage.Str_FillInMailGroupNDescription, MsgBoxStyle.Information, MYLanguage.Str_MissingInformation)
            End If

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The tip is shown again each time the pointer rests on the grid.
    ''' </summary>
    Private Sub ToolTip(sender As Object, e As EventArgs) Handles grd.MouseHover
        Try
            ToolTip1.Show(MYLanguage.Str_ToolTipInMailGroup, grd)
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Try
            ' The group is deleted by the name currently in the text box, not by the loaded name.
            ' An empty name does nothing.
            If txtMailGroup.Text <> "" Then
                If MessageBox.Show(MYLanguage.Str_ConfirmDeleteMailGroup + " (" + txtMailGroup.Text + ")", MYLanguage.Btn_DeleteMailGroup, MessageBoxButtons.YesNo) = DialogResult.Yes Then
                    RadarReportService.DeleteCollateEmail(txtMailGroup.Text)
                    MsgBox(MYLanguage.Str_DeleteMailGroup, MsgBoxStyle.Information, MYLanguage.Btn_Delete)
                    init()
                End If
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Public Sub New()
        InitializeComponent()
        ' The localized texts can only be applied after InitializeComponent has created the
        ' controls they are written to.
        ApplyUIText()
    End Sub
    Private Sub ApplyUIText()
        LblMailGroup.Text = MYLanguage.Lbl_MailGroup
        LblDescription.Text = MYLanguage.Lbl_Description
        LblType.Text = MYLanguage.Lbl_Type
        btnDelete.Text = MYLanguage.Btn_DeleteMailGroup
        btnSave.Text = MYLanguage.Btn_SaveMailGroup
        GridColumn1.Caption = MYLanguage.Col_Email

        Me.Text = MYLanguage.Hdr_MailList
        btnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        btnDelete.SuperTip = GetSuperTips(MYLanguage.Stt_Delete, MYLanguage.Stc_Delete)
    End Sub
End Class
