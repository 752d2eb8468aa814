' Builds a settings editor at runtime for the settings of type "CYBERBOS". The Load handler
' creates one tab page per setting category and seeds each page's Tag with "300,10", an "x,y"
' layout cursor. LoadSettingData then adds a title label and an editor control for each setting,
' advancing the y value in the Tag as it goes. Each editor is named "Ctrl" plus the setting name,
' so SaveSetting can find it on its category's tab, read the value back and write every setting
' inside a transaction scope. bEncryptionState holds the DataEncryption value seen at load, and
' SaveSetting compares it with the new value to decide whether to run the encryption or decryption
' service call.
Imports FendarenServiceRef
Imports FendarenCommonLib

Public Class FormCyberBOSSetting
    ''' <summary>
    ''' DataEncryption value as loaded. It stays False when no setting of that name is loaded, and
    ''' SaveSetting compares its own new state against it.
    ''' </summary>
    Dim bEncryptionState As Boolean = False

    ''' <summary>
    ''' Sets the localized form, title and button texts; the controls must already exist, which is
    ''' why the constructor calls this after InitializeComponent.
    ''' </summary>
    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Hdr_CyberBOSSetting
        LblTitle.Text = MYLanguage.Hdr_CyberBOSSetting
        BtnOK.Text = MYLanguage.Btn_Save
        BtnOK.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
    End Sub
    Public Sub New()
        InitializeComponent()
        ApplyUIText()
    End Sub

    ''' <summary>
    ''' Splits a comma-separated pair and returns element Index converted to Integer. For a tab Tag
    ''' of "300,10", index 0 gives 300 (the x anchor) and index 1 gives 10 (the y cursor). A
    ''' non-numeric element or an out-of-range index throws.
    ''' </summary>
    Private Function GetValue(ByVal Str As String, ByVal Index As Integer) As Integer
        Dim t() As String = Str.Split(",")
        GetValue = t(Index)
    End Function

    ''' <summary>
    ''' Str is ByRef, so VB writes the rebuilt string back into the property passed in, such as a
    ''' tab page's Tag. Only elements 0 and 1 are rebuilt, so Str must hold at least two items. For
    ''' example, "300,10" with index 1 and value 37 becomes "300,37".
    ''' </summary>
    Private Sub SetValue(ByRef Str As Object, ByVal Index As Integer, ByVal Value As Integer)
        Dim t() As String = Str.ToString.Split(",")
        t(Index) = Value
        Str = t(0) & "," & t(1)
    End Sub
    ''' <summary>
    ''' Used by file-path settings. If the dialog is cancelled, FileName stays empty and the
    ''' ButtonEdit keeps its text.
    ''' </summary>
    Private Sub BrowseHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim OfdBrowse As New OpenFileDialog
            OfdBrowse.ShowDialog()
            If OfdBrowse.FileName <> "" Then
                CType(sender, DevExpress.XtraEditors.ButtonEdit).Text = OfdBrowse.FileName
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Only warns the user when the DataEncryption box is toggled; the data work itself runs later
    ''' in SaveSetting. Other check boxes, and the indeterminate state, show nothing.
    ''' </summary>
    Private Sub CheckedHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If CType(sender, DevExpress.XtraEditors.CheckEdit).Tag = "DataEncryption" Then
                If CType(sender, DevExpress.XtraEditors.CheckEdit).CheckState = CheckState.Checked Then
                    MessageBox.Show(MYLanguage.Str_PerformEncryption, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ElseIf CType(sender, DevExpress.XtraEditors.CheckEdit).CheckState = CheckState.Unchecked Then
                    MessageBox.Show(MYLanguage.Str_PerformDecryption, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Appends a backslash so a chosen folder is stored with a trailing separator; a cancelled
    ''' dialog leaves the text as it was.
    ''' </summary>
    Private Sub FolderBrowserHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim fldBrowse As New FolderBrowserDialog
            fldBrowse.ShowDialog()
            If fldBrowse.SelectedPath <> "" Then
                CType(sender, DevExpress.XtraEditors.ButtonEdit).Text = fldBrowse.SelectedPath & "\"
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Requires the Load handler to have created the "TabCategory" pages with an "x,y" Tag first;
    ''' if a page is missing, ActiveTabPage is Nothing and the exception goes to the presentation
    ''' policy.
    ''' </summary>
    Private Sub LoadSettingData()
        Try
            Dim ActiveTabPage As DevExpress.XtraTab.XtraTabPage
            Dim dtSetting As New FendarenServiceRef.RS_Setting.dsClSetting._SettingDataTable
            dtSetting = FendarenServices.SettingService.GetSettingByType("CYBERBOS")
            For i As Integer = 0 To dtSetting.Rows.Count - 1
                ' The displayed title is derived from S_Name, replacing whatever S_Title the
                ' service returned.
                dtSetting(i).S_Title = ModClientUtility.ConvertDataLanguage(dtSetting(i).S_Name)
                dtSetting(i).S_CaptionLine = ModClientUtility.ConvertDataLanguage(dtSetting(i).S_CaptionLine)
            Next

            Dim iMemoHeight As Integer = 0
            Dim ctlSetting As New Control
            For iCount As Integer = 0 To dtSetting.Rows.Count - 1
                ActiveTabPage = CType(TabMain.Controls("TabCategory" & dtSetting(iCount).S_SC_ID), DevExpress.XtraTab.XtraTabPage)
                ' Gives the default 2-pixel gap after each editor; only the memo case replaces it
                ' with a larger value.
                iMemoHeight = 2
                Select Case dtSetting(iCount).S_ST_ID
                    Case 1
                        ctlSetting = New DevExpress.XtraEditors.TextEdit
                        CType(ctlSetting, DevExpress.XtraEditors.TextEdit).Text = dtSetting(iCount).S_Value
                    Case 2
                        ctlSetting = New DevExpress.XtraEditors.TextEdit
                        CType(ctlSetting, DevExpress.XtraEditors.TextEdit).Text = dtSetting(iCount).S_Value
                        CType(ctlSetting, DevExpress.XtraEditors.TextEdit).Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
                    Case 3
                        ctlSetting = New DevExpress.XtraEditors.CheckEdit
                        ' The stored string, such as "True", is converted to Boolean; SaveSetting
                        ' writes it back with CStr in the same form.
                        CType(ctlSetting, DevExpress.XtraEditors.CheckEdit).Checked = CType(dtSetting(iCount).S_Value, Boolean)
                        ctlSetting.Text = ""
                        ' The Tag holds the setting name so CheckedHandler can recognise the
                        ' DataEncryption box.
                        ctlSetting.Tag = dtSetting(iCount).S_Name
                        AddHandler CType(ctlSetting, DevExpress.XtraEditors.CheckEdit).CheckStateChanged, AddressOf CheckedHandler

                        If dtSetting(iCount).S_Name = "DataEncryption" Then
                            bEncryptionState = dtSetting(iCount).S_Value
                        End If
                    Case 4
                        ctlSetting = New DevExpress.XtraEditors.DateEdit
                        ' Uses the same format string that SaveSetting passes to Format, so dates
                        ' round-trip. If parsing fails, a message is shown and the editor keeps
                        ' its default date.
                        Dim DateFormat As String = g_DefaultDateFormatString
                        Dim culture As New System.Globalization.CultureInfo(g_DefaultLocalization)
                        Try
                            CType(ctlSetting, DevExpress.XtraEditors.DateEdit).DateTime = Date.ParseExact(dtSetting(iCount).S_Value, DateFormat, culture)
                        Catch ex As Exception
                            MessageBox.Show(MYLanguage.Str_ErrorLoadDateFormat)
                        End Try

                    Case 5
                        ctlSetting = New DevExpress.XtraEditors.ButtonEdit
                        CType(ctlSetting, DevExpress.XtraEditors.ButtonEdit).Text = dtSetting(iCount).S_Value
                        AddHandler CType(ctlSetting, DevExpress.XtraEditors.ButtonEdit).ButtonClick, AddressOf BrowseHandler
                    Case 6
                        ctlSetting = New DevExpress.XtraEditors.LookUpEdit
                        Dim dtOption As New FendarenServiceRef.RS_Setting.dsClSetting._SettingOptionDataTable

                        ' Options are fetched per setting name and their titles localized. The
                        ' list shows SO_Title and stores SO_Value, and the saved S_Value is
                        ' matched against SO_Value.
                        dtOption = FendarenServices.SettingService.GetSettingOption(dtSetting(iCount).S_Name)
                        For iOption As Integer = 0 To dtOption.Rows.Count - 1
                            dtOption(iOption).SO_Title = ModClientUtility.ConvertDataLanguage(dtOption(iOption).SO_Title)
                        Next
                        CType(ctlSetting, DevExpress.XtraEditors.LookUpEdit).Properties.DisplayMember = "SO_Title"
                        CType(ctlSetting, DevExpress.XtraEditors.LookUpEdit).Properties.ValueMember = "SO_Value"
                        CType(ctlSetting, DevExpress.XtraEditors.LookUpEdit).Properties.DataSource = dtOption
                        CType(ctlSetting, DevExpress.XtraEditors.LookUpEdit).Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SO_Title", 150, MYLanguage.Col_Title))
                        CType(ctlSetting, DevExpress.XtraEditors.LookUpEdit).Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SO_Value", 50, MYLanguage.Col_Value))
                        CType(ctlSetting, DevExpress.XtraEditors.LookUpEdit).EditValue = dtSetting(iCount).S_Value
                        BestFitColumns(ctlSetting)
                    Case 7
                        ctlSetting = New DevExpress.XtraEditors.MemoEdit
                        CType(ctlSetting, DevExpress.XtraEditors.MemoEdit).Text = dtSetting(iCount).S_Value
                        ' A memo advances the cursor by 25 + (Height - 20) instead of 27, so the
                        ' rows after it clear its taller box.
                        iMemoHeight = ctlSetting.Height - 20
                    Case 8
                        ctlSetting = New DevExpress.XtraEditors.ButtonEdit
                        CType(ctlSetting, DevExpress.XtraEditors.ButtonEdit).Text = dtSetting(iCount).S_Value
                        AddHandler CType(ctlSetting, DevExpress.XtraEditors.ButtonEdit).ButtonClick, AddressOf FolderBrowserHandler
                    Case 9
                        ctlSetting = New DevExpress.XtraEditors.TextEdit
                        CType(ctlSetting, DevExpress.XtraEditors.TextEdit).Properties.PasswordChar = "*"
                        ' Password settings are stored encrypted and decrypted only for display;
                        ' SaveSetting encrypts the text again with the same key argument.
                        ctlSetting.Text = FendarenServices.SettingService.DecryptString(dtSetting(iCount).S_Value, "Fendaren")
                End Select

                ' A non-blank caption line is drawn 2 pixels above the current y and pushes the
                ' cursor down 20 pixels before the setting row.
                If Trim(dtSetting(iCount).S_CaptionLine) <> "" Then
                    Dim lblCaption As New Label
                    lblCaption.Width = 500
                    lblCaption.Height = 20
                    lblCaption.AutoSize = False
                    Dim captionFont As New System.Drawing.Font("Arial", 12, FontStyle.Bold, GraphicsUnit.Pixel, CType(0, Byte))
                    lblCaption.Font = captionFont
                    lblCaption.Text = dtSetting(iCount).S_CaptionLine
                    lblCaption.Top = GetValue(ActiveTabPage.Tag, 1) - 2
                    lblCaption.Left = 5
                    ActiveTabPage.Controls.Add(lblCaption)
                    SetValue(ActiveTabPage.Tag, 1, GetValue(ActiveTabPage.Tag, 1) + 20)
                End If

                Dim lblSettingTitle As New Label
                lblSettingTitle.Text = dtSetting(iCount).S_Title
                ' The title sits 275 pixels left of the x anchor and 2 pixels lower than the
                ' editor. With the anchor at 300, the label starts at 25 and the 300-wide editor
                ' at 225.
                lblSettingTitle.Left = GetValue(ActiveTabPage.Tag, 0) - 275
                lblSettingTitle.Top = GetValue(ActiveTabPage.Tag, 1) + 2
                lblSettingTitle.SendToBack()
                lblSettingTitle.AutoSize = True
                ActiveTabPage.Controls.Add(lblSettingTitle)

                ctlSetting.Left = GetValue(ActiveTabPage.Tag, 0) - 75
                ctlSetting.Top = GetValue(ActiveTabPage.Tag, 1)
                ctlSetting.Width = 300
                ' SaveSetting looks the editor up on its tab by this name, so the naming must
                ' match there.
                ctlSetting.Name = "Ctrl" & dtSetting(iCount).S_Name
                ActiveTabPage.Controls.Add(ctlSetting)
                ' Each setting other than a memo advances the cursor by 27 pixels (25 + 2); for example, y goes from
                ' 10 to 37.
                SetValue(ActiveTabPage.Tag, 1, GetValue(ActiveTabPage.Tag.ToString, 1) + 25 + iMemoHeight)
                ' Adds a 1-pixel black rule 2 pixels above the advanced cursor, then moves the
                ' cursor down 3 pixels more.
                If dtSetting(iCount).S_PutLineAfter = 1 Then
                    Dim lblLine As New Label
                    lblLine.Width = 500
                    lblLine.Height = 1
                    lblLine.AutoSize = False
                    lblLine.Text = ""
                    lblLine.BackColor = System.Drawing.Color.Black
                    lblLine.Top = GetValue(ActiveTabPage.Tag.ToString, 1) - 2
                    lblLine.Left = 5
                    ActiveTabPage.Controls.Add(lblLine)
                    SetValue(ActiveTabPage.Tag, 1, GetValue(ActiveTabPage.Tag.ToString, 1) + 3)
                End If

                ' Once the cursor passes 300, the form is grown to cursor + 300 if it is shorter;
                ' for example, a cursor of 340 gives a height of 640. The form never shrinks here.
                If GetValue(ActiveTabPage.Tag.ToString, 1) > 300 AndAlso Me.Height < GetValue(ActiveTabPage.Tag.ToString, 1) + 300 Then
                    Me.Height = GetValue(ActiveTabPage.Tag.ToString, 1) + 300
                End If
            Next

            ' The form is centred on the primary screen only after all the growth above.
            Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2
            Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Fetches the settings again instead of reusing the loaded table. Each row must therefore
    ''' still match a "Ctrl" editor on its category's tab; if a control is not found, the cast
    ''' yields Nothing and the outer handler takes over.
    ''' </summary>
    Private Function SaveSetting() As Boolean
        Dim bResult As Boolean
        Try
            bResult = False
            Dim dtSetting As New FendarenServiceRef.RS_Setting.dsClSetting._SettingDataTable
            dtSetting = FendarenServices.SettingService.GetSettingByType("CYBERBOS")
            Dim sKey As String = ""
            Dim bNewEncryptionState As Boolean = False
            For iCount As Integer = 0 To dtSetting.Rows.Count - 1
                sKey = "Ctrl" & dtSetting(iCount).S_Name
                Dim ActiveTabPage As DevExpress.XtraTab.XtraTabPage = CType(TabMain.Controls("TabCategory" & dtSetting(iCount).S_SC_ID), DevExpress.XtraTab.XtraTabPage)
                Select Case dtSetting(iCount).S_ST_ID
                    Case 1
                        dtSetting(iCount).S_Value = CType(ActiveTabPage.Controls.Item(sKey), DevExpress.XtraEditors.TextEdit).Text
                    Case 2
                        dtSetting(iCount).S_Value = CType(ActiveTabPage.Controls.Item(sKey), DevExpress.XtraEditors.TextEdit).Text
                    Case 3
                        ' CStr of the Boolean gives "True" or "False", the form that
                        ' LoadSettingData reads back.
                        dtSetting(iCount).S_Value = CStr(CType(ActiveTabPage.Controls.Item(sKey), DevExpress.XtraEditors.CheckEdit).Checked)
                        If dtSetting(iCount).S_Name = "DataEncryption" Then
                            ' For DataEncryption, the value is taken from CheckState. An
                            ' indeterminate state keeps the CStr value and leaves
                            ' bNewEncryptionState False.
                            If CType(ActiveTabPage.Controls.Item(sKey), DevExpress.XtraEditors.CheckEdit).CheckState = CheckState.Checked Then
                                bNewEncryptionState = True
                                dtSetting(iCount).S_Value = True
                            ElseIf CType(ActiveTabPage.Controls.Item(sKey), DevExpress.XtraEditors.CheckEdit).CheckState = CheckState.Unchecked Then
                                bNewEncryptionState = False
                                dtSetting(iCount).S_Value = False
                            End If
                        End If
                    Case 4
                        dtSetting(iCount).S_Value = Format(CType(ActiveTabPage.Controls.Item(sKey), DevExpress.XtraEditors.DateEdit).DateTime, g_DefaultDateFormatString)
                    Case 5
                        dtSetting(iCount).S_Value = CType(ActiveTabPage.Controls.Item(sKey), DevExpress.XtraEditors.ButtonEdit).Text
                    Case 6
                        ' If nothing is selected, EditValue is Nothing, ToString throws and the
                        ' outer catch handles it, so no update is sent.
                        dtSetting(iCount).S_Value = CType(ActiveTabPage.Controls.Item(sKey), DevExpress.XtraEditors.LookUpEdit).EditValue.ToString
                    Case 7
                        dtSetting(iCount).S_Value = CType(ActiveTabPage.Controls.Item(sKey), DevExpress.XtraEditors.MemoEdit).EditValue.ToString
                    Case 8
                        dtSetting(iCount).S_Value = CType(ActiveTabPage.Controls.Item(sKey), DevExpress.XtraEditors.ButtonEdit).Text
                    Case 9
                        dtSetting(iCount).S_Value = FendarenServices.SettingService.EncryptString(CType(ActiveTabPage.Controls.Item(sKey), DevExpress.XtraEditors.TextEdit).EditValue.ToString, "Fendaren")
                End Select
            Next

            ' The settings update and any encryption switch share one scope, and Complete is
            ' reached only if both succeed. On an exception, the message is shown, bResult stays
            ' False and the scope is disposed without Complete, so it does not commit.
            Using tx As New System.Transactions.TransactionScope
                Try
                    FendarenServices.SettingService.UpdateSettingByType("CYBERBOS", dtSetting)

                    ' A switch from True to False passes 1, a switch from False to True passes 0,
                    ' and no call is made when the state is unchanged.
                    If bEncryptionState <> bNewEncryptionState Then
                        If bEncryptionState And Not bNewEncryptionState Then
                            FendarenServices.UtilityService.PerformEncryptionDecryption(1)
                        ElseIf Not bEncryptionState And bNewEncryptionState Then
                            FendarenServices.UtilityService.PerformEncryptionDecryption(0)
                        End If
                    End If
                    bResult = True
                    tx.Complete()
                Catch ex As Exception
                    bResult = False
                    MessageBox.Show(ex.Message, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    tx.Dispose()
                End Try
            End Using

        Catch ex As Exception
            ' Restores the default cursor before the exception policy decides whether to rethrow.
            Me.Cursor = Cursors.Default
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
        ' True only when the transactional block completed; False after any caught failure that
        ' was not rethrown.
        Return bResult
    End Function


    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Try
            ' Saves only after confirmation, and closes the form only when SaveSetting reports
            ' success, so a failed save leaves the edits on screen.
            If MessageBox.Show(MYLanguage.Str_AreYouSureSave, MYLanguage.Hdr_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                If SaveSetting() Then
                    MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Creates the category tabs before calling LoadSettingData, which finds each page by the name
    ''' "TabCategory" plus the category ID.
    ''' </summary>
    Private Sub FormBloombergAIMSetting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim ActiveTabPage As DevExpress.XtraTab.XtraTabPage
            Dim dtSettCategory As New FendarenServiceRef.RS_Setting.dsClSetting._SettingCategoryDataTable
            dtSettCategory = FendarenServices.SettingService.Get_SettingCategoryByType("CYBERBOS")
            For i As Integer = 0 To dtSettCategory.Rows.Count - 1
                dtSettCategory(i).SC_Title = ModClientUtility.ConvertDataLanguage(dtSettCategory(i).SC_Title)
            Next
            For iCount As Integer = 0 To dtSettCategory.Rows.Count - 1
                ActiveTabPage = New DevExpress.XtraTab.XtraTabPage
                ActiveTabPage.Text = dtSettCategory(iCount).SC_Title
                ActiveTabPage.Name = "TabCategory" & dtSettCategory(iCount).SC_ID
                ' Starting layout cursor for the page: x anchor 300 and first row at y 10, read
                ' and updated through GetValue and SetValue.
                ActiveTabPage.Tag = "300,10"
                TabMain.TabPages.Add(ActiveTabPage)
            Next
            LoadSettingData()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
