' Keeps a list of table and column pairs and lets the user add pairs and switch each pair's Active
' flag. Choosing a table in the lookup reads that table's column names from INFORMATION_SCHEMA
' into the column combo. Add asks the service whether the pair already exists before saving it,
' then reloads the grid. The grid's focused row sets the caption of the Active button, and
' clicking that button loads the row by table and column, flips its flag, saves it and reloads.
' Load calls Init before LoadGrid, so the column combo and Add start disabled until a table is
' chosen.
Imports FendarenServiceRef

Public Class FormGeneralStaticWizard

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ' Apply multilingual text last, in case it's needed by components not create on defaults.
        ApplyUIText()
        ' Both branches of the handler reload the list with no key and open the popup, so every
        ' button on the table lookup behaves alike.
        AddHandler CType(cmbTable, DevExpress.XtraEditors.ButtonEdit).ButtonPressed, AddressOf CmbControl_ButtonPressed
        ' Text typed into the lookup that matches no item arrives here and is passed on as the key
        ' for reloading the list.
        AddHandler CType(cmbTable, DevExpress.XtraEditors.LookUpEditBase).ProcessNewValue, AddressOf CmbControl_ProcessNewValue
    End Sub
    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Str_GeneralStaticForm
        lblTitle.Text = MYLanguage.Str_GeneralStaticSetting
        lblTable.Text = MYLanguage.Lbl_TableName
        lblColumn.Text = MYLanguage.Col_ColumnName
        lblRemind.Text = MYLanguage.Lbl_GeneralStaticRemind
        btnNew.Text = MYLanguage.Btn_Add
        btnNew.SuperTip = GetSuperTips(MYLanguage.Stt_AddNew, MYLanguage.Stc_AddNew)
        btnEdit.Text = MYLanguage.Str_Active
        btnEdit.SuperTip = GetSuperTips(MYLanguage.Stt_Active, MYLanguage.Stc_Active)

        cmbTable.SuperTip = GetSuperTips(MYLanguage.Stt_Table, MYLanguage.Stc_Table)

        gvqTable.Caption = MYLanguage.Col_Table
        gvqColumn.Caption = MYLanguage.Col_ColumnName
        gvActive.Caption = MYLanguage.Col_Active
    End Sub
    Public Sub Init()
        ApplyUIText()

        ' Resetting the table clears the column list and disables it, and Add stays disabled until
        ' a column is picked.
        cmbTable.EditValue = ""
        cmbTable.Enabled = True

        cbColumn.DataSource = Nothing
        cbColumn.Text = ""
        cbColumn.Enabled = False
        btnNew.Enabled = False
    End Sub
    Private Sub LoadCMB(v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional v_sKey As String = Nothing)
        Try
            ' The control's name is upper-cased before matching, so the table lookup loads
            ' whatever the case of its name, and any other control loads nothing.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBTABLE"
                    QuickCMBLoad("GENERALSTATICSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub CmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus Then
                LoadCMB(sender)
                sender.ShowPopup()
            Else
                LoadCMB(sender)
                sender.ShowPopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' With no text in the editor, nothing is reloaded and no popup opens.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub cmbTable_EditValueChanged(sender As Object, e As EventArgs) Handles cmbTable.EditValueChanged
        Try
            If cmbTable.Text <> "" Then
                cbColumn.DataSource = Nothing
                cbColumn.Text = ""
                ' Single quotes are doubled so a name with an apostrophe stays inside the literal;
                ' a table typed as O'Hara is sent as 'O''Hara'.
                Dim lstr_SQLQuery As String = "SELECT COLUMN_NAME FROM INFORMATION_SCHEMA.COLUMNS " &
                                          "WHERE TABLE_NAME = '" + Replace(cmbTable.Text, "'", "''") + "'"
                Dim dtInfo As New DataSet
                dtInfo = FendarenServices.CommonService.RunQuery(lstr_SQLQuery)
                ' When the query returns no table the combo stays empty, but it is still enabled
                ' below.
                If dtInfo.Tables.Count > 0 Then
                    cbColumn.DataSource = dtInfo.Tables(0)
                    cbColumn.ValueMember = "COLUMN_NAME"
                    cbColumn.DisplayMember = "COLUMN_NAME"
                End If

                cbColumn.Enabled = True


            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub cbColumn_DisplayMemberChanged(sender As Object, e As EventArgs) Handles cbColumn.DisplayMemberChanged
        ' Add is enabled only while the column text is non-empty; this runs when the display
        ' member is set during a table change.
        If cbColumn.Text = "" Then
            btnNew.Enabled = False
        Else
            btnNew.Enabled = True
        End If
    End Sub
    Private Sub FormGeneralStaticWizard_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Init()
        LoadGrid()
    End Sub

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        Try
            ' A True result means the table and column pair is already stored, so an error is
            ' shown and nothing is added.
            If FendarenServiceRef.FendarenServices.SDFGeneralService.GetaaAAAGeneralStaticSdfDatabyqTablenqColumn(cmbTable.Text, cbColumn.Text) = True Then
                MessageBox.Show("Failed! " + cmbTable.Text + " - " + cbColumn.Text + " exists!", MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                FendarenServiceRef.FendarenServices.SDFGeneralService.AddGeneralStaticSdf(cmbTable.Text, cbColumn.Text)
                ' Reloading the grid makes the new pair appear.
                LoadGrid()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Public Sub LoadGrid()
        Try
            Dim dtttpagasdf As New RS_SDFGeneral.dsSDFGeneral.aaAAAGeneralStaticSdfDataTable
            dtttpagasdf = FendarenServiceRef.FendarenServices.SDFGeneralService.GetaaAAAGeneralStaticSdfData()
            gcGeneralStatic.DataSource = dtttpagasdf

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub gcGeneralStatic_DoubleClick(sender As Object, e As EventArgs) Handles gcGeneralStatic.DoubleClick
        ' The focused row's display text for qTable and qColumn is passed to FormGeneralStaticHst.
        Dim lstrMy = New FormGeneralStaticHst(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "qTable"), GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "qColumn"))
    End Sub

    Private Sub GridView1_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged
        ' A display text of "Unchecked" means the row is inactive, so the button offers
        ' activation; any other text makes it offer deactivation.
        If GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Active") = "Unchecked" Then
            btnEdit.Text = MYLanguage.Str_Active
        Else
            btnEdit.Text = MYLanguage.Str_Inactive
        End If
    End Sub
    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        Try
            Dim lsdfdatatable As New RS_SDFGeneral.dsSDFGeneral.aaAAAGeneralStaticSdfDataTable

            ' The row is fetched by the focused row's table and column, and the code below reads
            ' index 0, so the service must return at least one row.
            lsdfdatatable = FendarenServiceRef.FendarenServices.SDFGeneralService.GetaaAAAGeneralStaticSdfOneRowData(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "qTable"), GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "qColumn"))
            ' The same "Unchecked" test as the caption logic decides the new value, so the saved
            ' flag is the opposite of what the grid shows.
            If GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Active") = "Unchecked" Then
                lsdfdatatable(0).Active = True
            Else
                lsdfdatatable(0).Active = False
            End If
            FendarenServiceRef.FendarenServices.SDFGeneralService.UpdateGeneralStaticSdf(lsdfdatatable)
            ' Reloading the grid shows the saved flag.
            LoadGrid()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
