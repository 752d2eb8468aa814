' Edits one record that tags a GL code and an asset account type with a third-level financial
' report grouping. The caller passes the record's keys through the three setters before the form
' loads, and Load uses them to fetch the row and fill the three combo boxes. The combo lists are
' loaded only on demand, when the ellipsis is pressed or unmatched text is typed. Save either
' edits or inserts a single row, or, when the apply-all box is checked, replaces every row for the
' chosen GL code and grouping with one row per asset type found in BoAAAGLAssetCodeSdf.
Imports DevExpress.XtraEditors
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Public Class FormGLAssetFinGrpTag
    ''' <summary>
    ''' These three keys identify the record the form was opened for. An empty GL code makes Load
    ''' skip the fetch, so the form opens blank for a new entry. The non-all save branch looks up by
    ''' these keys first.
    ''' </summary>
    Dim m_strGLCode As String = ""
    Dim m_strAssetAccType As String = ""
    Dim m_strFinGrp3 As String = ""
    ''' <summary>
    ''' This table is overwritten by Load and by the single-row save. The apply-all branch declares
    ''' its own local DTGL, which hides this field.
    ''' </summary>
    Dim DTGL As New FendarenServiceRef.RS_SDFAccounting.dsSDFAccounting.BoAAAGLAssetFinGrpSdfDataTable
    ''' <summary>
    ''' The group box caption is cleared on purpose. All other texts and super tips come from
    ''' MYLanguage.
    ''' </summary>
    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Hdr_GLAssetFinRptGrp
        LblTitle.Text = MYLanguage.Hdr_GLAssetFinRptGrp.ToUpper
        GrpGLAssetTag.Text = ""
        lblGLCode.Text = MYLanguage.Lbl_GLCode
        lblAssetType.Text = MYLanguage.Lbl_AssetAccType
        lblFinGrp3.Text = MYLanguage.Lbl_FinGrp3
        ChkAllAssetType.Text = MYLanguage.Str_ApplyAllAssetType

        BtnSave.Text = MYLanguage.Btn_Save
        BtnSave.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)

        cmbGLCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Col_GLCode, MYLanguage.Stc_EnterGLCode)
        cmbAssetAccType.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_AssetAccType, MYLanguage.Stc_AssetAccType)
        cmbFinGrp3.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_FinancialRptGrouping3, MYLanguage.Stc_FinancialRptGrouping3)
        ChkAllAssetType.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Str_ApplyAllAssetType, MYLanguage.Stc_CheckApplyAllAssetType)

    End Sub
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        ApplyUIText()

        ' One handler serves all three combos and tells them apart by control name, so a new combo
        ' also needs a case in LoadCMB.
        AddHandler cmbGLCode.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler cmbAssetAccType.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler cmbFinGrp3.ButtonPressed, AddressOf ComboControl_ButtonPressed


        AddHandler cmbGLCode.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler cmbAssetAccType.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler cmbFinGrp3.ProcessNewValue, AddressOf ComboControl_ProcessNewValue

    End Sub

    Private Sub ComboControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try

            ' Ellipsis loads the full list, because no key is passed, and then opens it. Plus acts
            ' only for cmbFinGrp3, where it opens the wizard for a new grouping. The other combos
            ' ignore Plus.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus Then
                Select Case UCase(sender.name)
                    Case "CMBFINGRP3"
                        AutoWizard.ShowNewRecord("IaaAAAFinGrouping3Sdf")
                End Select
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub ComboControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' This handler runs when the typed text is not in the list. It reloads the list
            ' filtered by that text. VB compares Nothing as an empty string, so blank text does
            ' nothing.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Try

            ' Dispatch is by the upper-cased control name, so renaming a control silently stops
            ' its list from loading. Any unmatched name does nothing.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBGLCODE"
                    ModClientUtility.QuickCMBLoad("GLCHARTSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBASSETACCTYPE"
                    ModClientUtility.QuickCMBLoad("ASSETACCCODESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBFINGRP3"
                    ModClientUtility.QuickCMBLoad("FINGROUPING3SDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' The setters only store their values. Call them before the form is shown, since Load reads
    ''' them once.
    ''' </summary>
    Public Sub SetGLCode(ByVal v_strGLCode As String)
        Try
            m_strGLCode = v_strGLCode
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Public Sub SetAssetAccType(ByVal v_strAssetAccType As String)
        Try
            m_strAssetAccType = v_strAssetAccType
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Public Sub SetFinGrp3(ByVal v_strFinGrp3 As String)
        Try
            m_strFinGrp3 = v_strFinGrp3
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub FormGLAssetFinGrpTag_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            If m_strGLCode <> "" Then
                DTGL = SDFAccoutingService.GetGLAssetFinGrpData(m_strGLCode, m_strAssetAccType, m_strFinGrp3)

                ' If no row matches, the combos stay empty, and a later save takes the insert
                ' path.
                If DTGL.Rows.Count > 0 Then

                    cmbGLCode.SetMyValue(DTGL.Item(0).qGLCode)
                    cmbAssetAccType.SetMyValue(DTGL.Item(0).qAssetAccType)
                    cmbFinGrp3.SetMyValue(DTGL.Item(0).qRptGrp3ID)
                    ChkAllAssetType.Checked = False

                End If


            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        ' AndAlso means the confirmation prompt appears only after validation passes.
        If dvpGL.Validate = True AndAlso MessageBox.Show(MYLanguage.Str_ConfirmSave, MYLanguage.Str_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            If ChkAllAssetType.Checked = True Then

                ' The scope is completed only if every step succeeds. An exception skips Complete,
                ' so work that enlisted in the ambient transaction is rolled back.
                Using SaveAll As New Transactions.TransactionScope
                    Try
                        Dim dsGLAssetType As New DataSet
                        Dim dtGLAssetType As New DataTable
                        Dim sSQL As String

                        ' All asset types are read with no filter. A duplicate value here produces
                        ' a duplicate tag row.
                        sSQL = "SELECT qAssetAccType FROM BoAAAGLAssetCodeSdf"
                        dtGLAssetType = CommonService.RunQuery(sSQL).Tables(0)

                        Dim DTGL As New RS_SDFAccounting.dsSDFAccounting.BoAAAGLAssetFinGrpSdfDataTable
                        Dim DRGL As RS_SDFAccounting.dsSDFAccounting.BoAAAGLAssetFinGrpSdfRow


                        ' This fetches the existing rows for this GL code and grouping across all
                        ' asset types. Each row is marked deleted, so the single update below both
                        ' removes the old tags and inserts the new ones. For example, with asset
                        ' types A, B and C and two old rows, the update deletes 2 rows and inserts
                        ' 3.
                        DTGL = SDFAccoutingService.GetGLAssetFinGrpByGLNRptGrp(cmbGLCode.EditValue, cmbFinGrp3.EditValue)

                        For j As Integer = 0 To DTGL.Rows.Count - 1
                            DTGL.Rows(j).Delete()
                        Next


                        For i As Integer = 0 To dtGLAssetType.Rows.Count - 1
                            DRGL = DTGL.NewBoAAAGLAssetFinGrpSdfRow
                            DRGL.qGLCode = cmbGLCode.EditValue
                            DRGL.qAssetAccType = dtGLAssetType(i).Item("qAssetAccType")
                            DRGL.qRptGrp3ID = cmbFinGrp3.EditValue
                            DRGL.KeyInDate = UtilityService.g_dtSysNow
                            DRGL.KeyInBy = SecurityManager.CurrentUser.U_ID
                            DTGL.Rows.Add(DRGL)
                        Next

                        SDFAccoutingService.UpdateGLAssetFinGrpSdf(DTGL)

                        MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)

                        Me.Close()


                        SaveAll.Complete()
                    Catch ex As Exception
                        SaveAll.Dispose()
                        If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
                    End Try
                End Using

            Else

                ' The first lookup uses the keys the form was opened with. If that row exists, it
                ' is edited in place, even when the user changed its key fields.
                DTGL = SDFAccoutingService.GetGLAssetFinGrpData(m_strGLCode, m_strAssetAccType, m_strFinGrp3)

                Dim DRGL As RS_SDFAccounting.dsSDFAccounting.BoAAAGLAssetFinGrpSdfRow

                If DTGL.Rows.Count > 0 Then
                    DRGL = DTGL.Item(0)
                Else
                    ' The second lookup uses the combo values, to detect a record that already
                    ' exists under the new keys. Answering No leaves the form open with nothing
                    ' saved.
                    DTGL = SDFAccoutingService.GetGLAssetFinGrpData(cmbGLCode.EditValue, cmbAssetAccType.EditValue, cmbFinGrp3.EditValue)

                    If DTGL.Rows.Count > 0 Then
                        If MessageBox.Show(MYLanguage.Str_RecordFound_Overwrite, MYLanguage.Str_RecordFound, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            DRGL = DTGL.Item(0)
                        Else
                            Exit Sub
                        End If

                    Else
                        ' This creates a detached row. It is added below only when the table is
                        ' empty, which happens only on this path. In the other cases the row
                        ' already belongs to DTGL.
                        DRGL = DTGL.NewBoAAAGLAssetFinGrpSdfRow
                    End If
                End If

                DRGL.qGLCode = cmbGLCode.EditValue
                DRGL.qAssetAccType = cmbAssetAccType.EditValue
                DRGL.qRptGrp3ID = cmbFinGrp3.EditValue
                DRGL.KeyInDate = UtilityService.g_dtSysNow
                DRGL.KeyInBy = SecurityManager.CurrentUser.U_ID

                If DTGL.Rows.Count = 0 Then DTGL.Rows.Add(DRGL)

                ' This branch has no Try block, so a service failure escapes the click handler
                ' unhandled.
                SDFAccoutingService.UpdateGLAssetFinGrpSdf(DTGL)

                MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)

                Me.Close()


            End If

        End If

    End Sub

    Private Sub ChkAllAssetType_CheckedChanged(sender As Object, e As EventArgs) Handles ChkAllAssetType.CheckedChanged
        Try
            If ChkAllAssetType.Checked = True Then
                cmbAssetAccType.Enabled = False
                ' The asset type combo shows "-" while disabled, because the apply-all save
                ' ignores it and takes every type from the query. Unchecking clears the combo so a
                ' specific type can be chosen.
                cmbAssetAccType.SetMyValue("-")
            Else
                cmbAssetAccType.Enabled = True
                cmbAssetAccType.SetMyValue("")
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
