' Builds an editor for the "SECURITY" settings from rows returned by the settings service and
' writes the edited values back. On load, one tab page is created per setting category, then
' LoadSettingData adds a caption, title label and typed editor per setting row, laying each page
' out through a running "x,y" string kept in the page's Tag. SaveSetting fetches the rows again,
' reads each editor back by its "Ctrl" name, saves the table and, when the DataEncryption flag
' changed, runs an encryption or decryption pass in the same transaction scope. The load order
' matters: pages must exist and carry their Tag before LoadSettingData looks them up by name.
Imports DevExpress.XtraEditors.Repository
Imports FendarenCommonLib
Imports FendarenServiceRef


Public Class FormSecurityPolicy


    ''' <summary>
    ''' DataEncryption value as stored when the form loaded; SaveSetting compares it with the new
    ''' checkbox state to decide whether the encryption or decryption pass runs.
    ''' </summary>
    Private bEncryptionState As Boolean = False

#Region "Localization"

    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Hdr_SecurityPolicySetting
        Me.LblTitle.Text = MYLanguage.Hdr_SecurityPolicySetting

        BtnOK.Text = MYLanguage.Btn_Save
        BtnOK.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
    End Sub
#End Region

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ApplyUIText()
    End Sub

    ''' <summary>
    ''' Reads field Index of a comma-separated string as an integer; for the tag "300,10", index 0
    ''' gives 300 and index 1 gives 10, and a missing or non-numeric field throws.
    ''' </summary>
    Private Function GetValue(ByVal Str As String, ByVal Index As Integer) As Integer
        Dim sm() As String
        sm = Str.Split(","c)
        Return CType(sm(Index), Integer)
    End Function

    ''' <summary>
    ''' Overwrites field Index and rebuilds the string from only its first two fields, so the Tag
    ''' keeps the "x,y" shape; e.g. "300,10" with index 1 and value 37 becomes "300,37".
    ''' </summary>
    Private Sub SetValue(ByRef Str As Object, ByVal Index As Integer, ByVal Value As Integer)
        Dim sm() As String
        sm = Str.ToString.Split(","c)
        sm(Index) = CType(Value, String)
        Str = sm(0) & "," & sm(1)
    End Sub

    ''' <summary>
    ''' Fills the clicked ButtonEdit with the chosen file path; a cancelled dialog leaves FileName
    ''' empty, so the text stays unchanged.
    ''' </summary>
    Private Sub BrowseHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim dlg As New System.Windows.Forms.OpenFileDialog
            dlg.ShowDialog()

            If dlg.FileName <> "" Then
                CType(sender, DevExpress.XtraEditors.ButtonEdit).Text = dlg.FileName
            End If
        Catch expt As System.Exception
            If ExceptionPolicy.HandleException(expt, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Only warns; nothing is encrypted here, since the actual pass happens in SaveSetting after
    ''' the user confirms saving.
    ''' </summary>
    Private Sub CheckedHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Tag holds the setting name assigned in LoadSettingData, so only the DataEncryption
            ' checkbox triggers a warning.
            If CType(sender, DevExpress.XtraEditors.CheckEdit).Tag = "DataEncryption" Then
                If CType(sender, DevExpress.XtraEditors.CheckEdit).CheckState = CheckState.Checked Then
                    MessageBox.Show(MYLanguage.Str_PerformEncryption, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ElseIf CType(sender, DevExpress.XtraEditors.CheckEdit).CheckState = CheckState.Unchecked Then
                    MessageBox.Show(MYLanguage.Str_PerformDecryption, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If
        Catch expt As System.Exception
            If ExceptionPolicy.HandleException(expt, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Fills the clicked ButtonEdit with the chosen folder, adding a trailing backslash so the
    ''' stored value ends with a separator, e.g. "C:\Data" becomes "C:\Data\".
    ''' </summary>
    Private Sub FolderBrowserHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim dlg As New System.Windows.Forms.FolderBrowserDialog

            dlg.ShowDialog()

            If dlg.SelectedPath <> "" Then
                CType(sender, DevExpress.XtraEditors.ButtonEdit).Text = dlg.SelectedPath & "\"
            End If
        Catch expt As System.Exception
            If ExceptionPolicy.HandleException(expt, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Creates one editor per security setting row and places it on its category page, moving that
    ''' page's vertical cursor down after each row.
    ''' </summary>
    Private Sub LoadSettingData()
        Try
            Dim dtSetting As New RS_Setting.dsClSetting._SettingDataTable()
            Dim objOut As Label

            dtSetting = FendarenServices.SettingService.GetSettingByType("SECURITY")

            ' Titles are built by translating the setting name, not an existing title, and caption
            ' lines are translated in place before any control uses them.
            For i As Integer = 0 To dtSetting.Rows.Count - 1
                dtSetting(i).S_Title = ConvertDataLanguage(dtSetting(i).S_Name)
                dtSetting(i).S_CaptionLine = ConvertDataLanguage(dtSetting(i).S_CaptionLine)
            Next

            ' MultiLines carries extra height for a memo editor into the row advance, then resets
            ' to zero so the next row starts clean.
            Dim MultiLines As Integer = 0
            Dim multiObj As New Control

            For i As Integer = 0 To dtSetting.Rows.Count - 1

                ' The page name must match the "TabCategory" & SC_ID pattern used when the pages
                ' were created in the Load handler.
                Dim DSPage As DevExpress.XtraTab.XtraTabPage = TabMain.Controls("TabCategory" & dtSetting(i).S_SC_ID)

                Select Case dtSetting(i).S_ST_ID
                    Case FendarenServices.SettingService.EnumSettingType.TextEdit
                        multiObj = New DevExpress.XtraEditors.TextEdit With {.Text = dtSetting(i).S_Value}
                    Case FendarenServices.SettingService.EnumSettingType.NumericEdit
                        multiObj = New DevExpress.XtraEditors.TextEdit With {.Text = dtSetting(i).S_Value}
                        CType(multiObj, DevExpress.XtraEditors.TextEdit).Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
                    Case FendarenServices.SettingService.EnumSettingType.CheckerEdit
                        multiObj = New DevExpress.XtraEditors.CheckEdit
                        ' Checked is set before the handler is attached, so loading the stored
                        ' value raises no warning dialog; only later user changes do.
                        CType(multiObj, DevExpress.XtraEditors.CheckEdit).Checked = CType(dtSetting(i).S_Value, Boolean)
                        multiObj.Text = ""
                        multiObj.Tag = dtSetting(i).S_Name
                        AddHandler CType(multiObj, DevExpress.XtraEditors.CheckEdit).CheckStateChanged, AddressOf CheckedHandler
                        ' Implicit conversion of the stored string to Boolean; this becomes the
                        ' baseline for the change check in SaveSetting.
                        If dtSetting(i).S_Name = "DataEncryption" Then
                            bEncryptionState = dtSetting(i).S_Value
                        End If
                    Case FendarenServices.SettingService.EnumSettingType.DateEdit
                        multiObj = New DevExpress.XtraEditors.DateEdit
                        ' A value that does not match g_DefaultDateFormatString shows a message
                        ' and leaves the DateEdit at its default date instead of aborting the
                        ' whole load.
                        Try
                            CType(multiObj, DevExpress.XtraEditors.DateEdit).DateTime = _
                                Date.ParseExact(dtSetting(i).S_Value, g_DefaultDateFormatString, New System.Globalization.CultureInfo(g_DefaultLocalization))
                        Catch ex As Exception
                            MessageBox.Show(MYLanguage.Str_ErrorLoadDateFormat)
                        End Try
                    Case FendarenServices.SettingService.EnumSettingType.BrowseEdit
                        multiObj = New DevExpress.XtraEditors.ButtonEdit With {.Text = dtSetting(i).S_Value}
                        AddHandler CType(multiObj, DevExpress.XtraEditors.ButtonEdit).ButtonClick, AddressOf BrowseHandler
                    Case FendarenServices.SettingService.EnumSettingType.LookUpEdit
                        multiObj = New DevExpress.XtraEditors.LookUpEdit

                        ' Options are fetched per setting by name, their titles translated, and
                        ' the stored S_Value is selected through the SO_Value member.
                        Dim dt As New RS_Setting.dsClSetting._SettingOptionDataTable()
                        dt = FendarenServices.SettingService.GetSettingOption(dtSetting(i).S_Name)

                        For ix As Integer = 0 To dt.Rows.Count - 1
                            dt(ix).SO_Title = ConvertDataLanguage(dt(ix).SO_Title)
                        Next

                        CType(multiObj, DevExpress.XtraEditors.LookUpEdit).Properties.DisplayMember = "SO_Title"
                        CType(multiObj, DevExpress.XtraEditors.LookUpEdit).Properties.ValueMember = "SO_Value"
                        CType(multiObj, DevExpress.XtraEditors.LookUpEdit).Properties.DataSource = dt
                        CType(multiObj, DevExpress.XtraEditors.LookUpEdit).Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SO_Title", 150, MYLanguage.Col_Title))
                        CType(multiObj, DevExpress.XtraEditors.LookUpEdit).Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SO_Value", 50, MYLanguage.Col_Value))
                        CType(multiObj, DevExpress.XtraEditors.LookUpEdit).EditValue = dtSetting(i).S_Value
                        BestFitColumns(multiObj)
                    Case FendarenServices.SettingService.EnumSettingType.MultiLineTextEdit
                        multiObj = New DevExpress.XtraEditors.MemoEdit With {.Text = dtSetting(i).S_Value}
                        ' Extra height beyond a single 20 px row; e.g. a 96 px memo gives 76, so
                        ' the next row is placed 76 px lower.
                        MultiLines = multiObj.Height - 20
                    Case FendarenServices.SettingService.EnumSettingType.FolderBrowserEdit
                        multiObj = New DevExpress.XtraEditors.ButtonEdit With {.Text = dtSetting(i).S_Value}
                        AddHandler CType(multiObj, DevExpress.XtraEditors.ButtonEdit).ButtonClick, AddressOf FolderBrowserHandler
                    Case FendarenServices.SettingService.EnumSettingType.PasswordEdit
                        multiObj = New DevExpress.XtraEditors.TextEdit
                        CType(multiObj, DevExpress.XtraEditors.TextEdit).Properties.PasswordChar = "*"c
                        ' The stored value is decrypted for display, and SaveSetting encrypts it
                        ' again with the same key string.
                        multiObj.Text = FendarenServices.SettingService.DecryptString(dtSetting(i).S_Value, "Fendaren")
                End Select

                ' An optional caption is drawn 2 px above the cursor and pushes the row down by 20
                ' px; e.g. with the cursor at 10, the caption sits at 8 and the row starts at 30.
                If Trim(dtSetting(i).S_CaptionLine) <> "" Then

                    Dim objDes As New Label With {.Width = 500, .Height = 20, .AutoSize = False}
                    Dim FontD As Font = New Font("Arial", 12, FontStyle.Bold, GraphicsUnit.Pixel, 0)

                    objDes.Font = FontD
                    objDes.Text = dtSetting(i).S_CaptionLine
                    objDes.Top = GetValue(DSPage.Tag, 1) - 2
                    objDes.Left = 5
                    DSPage.Controls.Add(objDes)
                    SetValue(DSPage.Tag, 1, GetValue(DSPage.Tag, 1) + 20)
                End If

                ' With the tag's x at 300, the title label sits at left 25 and the editor below at
                ' left 225, 2 px lower than the label row top.
                objOut = New Label With {.Text = dtSetting(i).S_Title, .Left = GetValue(DSPage.Tag, 0) - 275, .Top = GetValue(DSPage.Tag, 1) + 2}
                objOut.SendToBack()
                objOut.AutoSize = True
                DSPage.Controls.Add(objOut)

                multiObj.Left = GetValue(DSPage.Tag, 0) - 75
                multiObj.Top = GetValue(DSPage.Tag, 1)
                multiObj.Width = 300
                ' SaveSetting finds each editor only by this "Ctrl" & S_Name name, so the naming
                ' must stay in step with it.
                multiObj.Name = "Ctrl" & dtSetting(i).S_Name
                DSPage.Controls.Add(multiObj)

                MultiLines += 2
                ' A row advances the cursor by 25 + 2 = 27 px, e.g. 10 -> 37, plus any extra
                ' memo height.
                SetValue(DSPage.Tag, 1, GetValue(DSPage.Tag.ToString, 1) + 25 + MultiLines)
                MultiLines = 0

                ' A 1 px black separator is drawn just above the cursor, which then moves down 3
                ' px.
                If dtSetting(i).S_PutLineAfter = 1 Then
                    Dim objLine As New Label With {.Width = 500, .Height = 1, .AutoSize = False, .Text = "", .BackColor = Color.Black, .Top = GetValue(DSPage.Tag.ToString, 1) - 2, .Left = 5}
                    DSPage.Controls.Add(objLine)

                    SetValue(DSPage.Tag, 1, GetValue(DSPage.Tag.ToString, 1) + 3)
                End If

                ' Pages whose content passes 300 px grow the form to cursor + 300 if it is
                ' shorter; e.g. a cursor at 340 raises a 500 px form to 640.
                If GetValue(DSPage.Tag.ToString, 1) > 300 Then
                    If Me.Height < GetValue(DSPage.Tag.ToString, 1) + 300 Then
                        Me.Height = GetValue(DSPage.Tag.ToString, 1) + 300
                    End If
                End If
            Next

            ' The form is centred on the primary screen's working area after its final height is
            ' known.
            Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2
            Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
        Catch expt As System.Exception
            If ExceptionPolicy.HandleException(expt, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only after the settings update and any encryption pass complete inside the
    ''' transaction scope; any failure leaves it False, so the form stays open.
    ''' </summary>
    Private Function SaveSetting() As Boolean
        Try
            SaveSetting = False
            Dim dtSetting As New RS_Setting.dsClSetting._SettingDataTable()
            Dim ctrlName As String = ""
            Dim bNewEncryptionState As Boolean = False

            ' Rows are fetched again rather than reused from loading, so each row's S_Value is
            ' overwritten from its editor before the whole table is sent back.
            dtSetting = FendarenServices.SettingService.GetSettingByType("SECURITY")

            For i As Integer = 0 To dtSetting.Rows.Count - 1
                ctrlName = "Ctrl" & dtSetting(i).S_Name
                Dim DSPage As DevExpress.XtraTab.XtraTabPage = TabMain.Controls("TabCategory" & dtSetting(i).S_SC_ID)

                Select Case dtSetting(i).S_ST_ID
                    Case FendarenServices.SettingService.EnumSettingType.TextEdit
                        dtSetting(i).S_Value = CType(DSPage.Controls.Item(ctrlName), DevExpress.XtraEditors.TextEdit).Text
                    Case FendarenServices.SettingService.EnumSettingType.NumericEdit
                        dtSetting(i).S_Value = CType(DSPage.Controls.Item(ctrlName), DevExpress.XtraEditors.TextEdit).Text
                    Case FendarenServices.SettingService.EnumSettingType.CheckerEdit
                        ' The Boolean is stored as its string form, and DataEncryption is then set
                        ' explicitly to "True" or "False" from its check state.
                        dtSetting(i).S_Value = CType(DSPage.Controls.Item(ctrlName), DevExpress.XtraEditors.CheckEdit).Checked
                        If dtSetting(i).S_Name = "DataEncryption" Then
                            If CType(DSPage.Controls.Item(ctrlName), DevExpress.XtraEditors.CheckEdit).CheckState = CheckState.Checked Then
                                bNewEncryptionState = True
                                dtSetting(i).S_Value = "True"
                            ElseIf CType(DSPage.Controls.Item(ctrlName), DevExpress.XtraEditors.CheckEdit).CheckState = CheckState.Unchecked Then
                                bNewEncryptionState = False
                                dtSetting(i).S_Value = "False"
                            End If
                        End If
                    Case FendarenServices.SettingService.EnumSettingType.DateEdit
                        ' Formatted with the same pattern that LoadSettingData parses, so a saved
                        ' date reloads without the format error.
                        dtSetting(i).S_Value = Format(CType(DSPage.Controls.Item(ctrlName), DevExpress.XtraEditors.DateEdit).DateTime, g_DefaultDateFormatString)
                    Case FendarenServices.SettingService.EnumSettingType.BrowseEdit
                        dtSetting(i).S_Value = CType(DSPage.Controls.Item(ctrlName), DevExpress.XtraEditors.ButtonEdit).Text
                    Case FendarenServices.SettingService.EnumSettingType.LookUpEdit
                        dtSetting(i).S_Value = CType(DSPage.Controls.Item(ctrlName), DevExpress.XtraEditors.LookUpEdit).EditValue.ToString
                    Case FendarenServices.SettingService.EnumSettingType.MultiLineTextEdit
                        dtSetting(i).S_Value = CType(DSPage.Controls.Item(ctrlName), DevExpress.XtraEditors.MemoEdit).EditValue.ToString
                    Case FendarenServices.SettingService.EnumSettingType.FolderBrowserEdit
                        dtSetting(i).S_Value = CType(DSPage.Controls.Item(ctrlName), DevExpress.XtraEditors.ButtonEdit).Text
                    Case FendarenServices.SettingService.EnumSettingType.PasswordEdit
                        ' Re-encrypts the typed password with the key string used for decryption
                        ' on load.
                        dtSetting(i).S_Value = FendarenServices.SettingService.EncryptString(CType(DSPage.Controls.Item(ctrlName), DevExpress.XtraEditors.TextEdit).EditValue.ToString, "Fendaren")
                End Select
            Next

            ' The settings update and the encryption pass share one transaction scope, so both
            ' commit only when Complete is reached.
            Using scope As New System.Transactions.TransactionScope
                Try
                    FendarenServices.SettingService.UpdateSettingByType("SECURITY", dtSetting)
                    ' The pass runs only when the DataEncryption state differs from the value
                    ' loaded; argument 1 is sent when it went from on to off, 0 when it went from
                    ' off to on.
                    If bEncryptionState <> bNewEncryptionState Then
                        If bEncryptionState And Not bNewEncryptionState Then
                            FendarenServices.UtilityService.PerformEncryptionDecryption(1)
                        ElseIf Not bEncryptionState And bNewEncryptionState Then
                            FendarenServices.UtilityService.PerformEncryptionDecryption(0)
                        End If
                    End If

                    scope.Complete()
                    SaveSetting = True
                Catch expt As System.Exception
                    ' The handler's result is not used to rethrow here; the failure only makes the
                    ' function return False.
                    ExceptionPolicy.HandleException(expt, "PresentationPolicy")
                    SaveSetting = False
                    scope.Dispose()
                End Try
            End Using

        Catch expt As System.Exception
            Me.Cursor = System.Windows.Forms.Cursors.Default
            If ExceptionPolicy.HandleException(expt, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Try

            If MessageBox.Show(MYLanguage.Str_AreYouSureSave, MYLanguage.Hdr_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' The success message and closing happen only when SaveSetting returns True; a
                ' failed save keeps the form open with the user's edits.
                If SaveSetting() Then
                    MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()
                End If
            End If
        Catch expt As System.Exception
            If ExceptionPolicy.HandleException(expt, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Creates the category tab pages first, because LoadSettingData finds each page by name and
    ''' reads its Tag for placement.
    ''' </summary>
    Private Sub FormGlobalSetting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim dtSetCat As New RS_Setting.dsClSetting._SettingCategoryDataTable()
            dtSetCat = FendarenServices.SettingService.Get_SettingCategoryByType("SECURITY")

            For i As Integer = 0 To dtSetCat.Rows.Count - 1
                dtSetCat(i).SC_Title = ConvertDataLanguage(dtSetCat(i).SC_Title)
            Next

            For i As Integer = 0 To dtSetCat.Rows.Count - 1
                Dim DSPage As New DevExpress.XtraTab.XtraTabPage
                DSPage.Text = dtSetCat(i).SC_Title
                DSPage.Name = "TabCategory" & dtSetCat(i).SC_ID
                ' Initial layout cursor: x anchor 300 for label and editor positions, and y
                ' starting 10 px from the top.
                DSPage.Tag = "300,10"
                TabMain.TabPages.Add(DSPage)
            Next

            ' Runs only after every category page exists, since a setting whose category has no
            ' page would fail the lookup.
            LoadSettingData()
        Catch expt As System.Exception
            Me.Cursor = System.Windows.Forms.Cursors.Default
            If ExceptionPolicy.HandleException(expt, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
