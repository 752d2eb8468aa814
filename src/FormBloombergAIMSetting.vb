' Builds a settings dialog at run time from service data for one setting type and writes the
' edited values back in a single save. On load, each setting category becomes a tab page and each
' setting row becomes a caption, a label and an editor placed on its category's page. The editor
' kind is chosen by the row's type id, and the editor is named "Ctrl" plus the setting name.
' Saving reads the settings again, finds each editor by that name on the same page, and copies its
' value back. It then updates the service and, if the encryption flag changed, runs the encryption
' or decryption job inside one transaction scope.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports FendarenCommonLib.MdlGlobal
Imports FendarenServiceRef

Public Class FormBloombergAIMSetting
    ''' <summary>
    ''' Value of the DataEncryption setting as loaded. SaveSetting compares it with the checkbox's
    ''' final state to decide whether the encryption job must run.
    ''' </summary>
    Dim bEncryptionState As Boolean = False
    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Hdr_BloombergAIMSetting
        Me.LblTitle.Text = MYLanguage.Hdr_BloombergAIMSetting
        Me.BtnOK.Text = MYLanguage.Btn_Save
        Me.BtnOK.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
    End Sub
    Sub New()
        InitializeComponent()
        ApplyUIText()
    End Sub
    ''' <summary>
    ''' Reads one part of a comma-separated layout tag such as "300,10"; index 0 is the page's
    ''' column anchor x and index 1 is its running y. The string part is converted to Integer
    ''' implicitly, so a non-numeric part throws.
    ''' </summary>
    Private Function GetValue(Str As String, Index As Integer) As Integer
        Dim strSpl() As String = Str.Split(",")
        Return (strSpl(Index))
    End Function

    ''' <summary>
    ''' Replaces one part of the two-part tag and rebuilds it as "a,b". Any parts after the second
    ''' are dropped. Callers pass a page's Tag property ByRef, so Visual Basic writes the new string
    ''' back into the property when the call returns.
    ''' </summary>
    Private Sub SetValue(ByRef Str As Object, Index As Integer, Value As Integer)
        Dim strSpl() As String = Str.ToString.Split(",")
        strSpl(Index) = Value
        Str = strSpl(0) + "," + strSpl(1)
    End Sub
    ''' <summary>
    ''' Shared by every file-path ButtonEdit. The sender must be the ButtonEdit whose button was
    ''' clicked, and its text is replaced only when the dialog yields a non-empty file name.
    ''' </summary>
    Private Sub BrowseHandler(sender As Object, e As EventArgs)
        Try
            Dim dialog As New OpenFileDialog()
            Dim result As DialogResult = dialog.ShowDialog()
            If dialog.FileName <> "" Then
                CType(sender, ButtonEdit).Text = dialog.FileName
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Raised for every checkbox editor, but it warns only for the one tagged "DataEncryption". It
    ''' shows the encrypt or decrypt warning matching the new state; nothing is run until the form
    ''' is saved.
    ''' </summary>
    Private Sub CheckedHandler(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If CType(sender, CheckEdit).Tag = "DataEncryption" Then
                If CType(sender, CheckEdit).CheckState = CheckState.Checked Then
                    MessageBox.Show(MYLanguage.Str_PerformEncryption, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ElseIf CType(sender, CheckEdit).CheckState = CheckState.Unchecked Then
                    MessageBox.Show(MYLanguage.Str_PerformDecryption, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Like BrowseHandler, but picks a folder and appends a trailing backslash, so a chosen folder
    ''' such as C:\Data is stored as C:\Data\.
    ''' </summary>
    Private Sub FolderBrowserHandler(sender As Object, e As EventArgs)
        Try
            Dim dialog As New FolderBrowserDialog()
            Dim result As DialogResult = dialog.ShowDialog()
            If dialog.SelectedPath <> "" Then
                CType(sender, ButtonEdit).Text = dialog.SelectedPath + "\"
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Must run after the tab pages exist, because each setting finds its page by the name
    ''' "TabCategory" plus the row's category id. A missing page leaves curTabPage as Nothing and
    ''' the first Tag access throws into the outer handler.
    ''' </summary>
    Private Sub LoadSettingData()
        Try
            Dim dsSetting As New RS_Setting.dsClSetting._SettingDataTable
            dsSetting = FendarenServices.SettingService.GetSettingByType("BLOOMBERG_AIM")

            Dim i As Integer
            For i = 0 To dsSetting.Rows.Count - 1
                ' The display title is built from the translated setting name, not from any stored
                ' title.
                dsSetting.Item(i).S_Title = ConvertDataLanguage(dsSetting.Item(i).S_Name)
                dsSetting.Item(i).S_CaptionLine = ConvertDataLanguage(dsSetting.Item(i).S_CaptionLine)
            Next

            ' Extra vertical gap added after each editor; it is 2 except right after a memo
            ' editor.
            Dim Margin As Integer = 2

            Dim newTabPage As Windows.Forms.Label

            Dim curTabPage As DevExpress.XtraTab.XtraTabPage
            Dim newCtrl As New Control

            ' Layout example with a fresh tag "300,10". A caption goes at y 8 and moves y to 30.
            ' The title label is placed at x 25, y 32, and the editor at x 225, y 30, 300 wide.
            ' The next y is then 30 + 25 + 2 = 57. A separator line, if requested, sits at 55 and
            ' moves y to 60.
            For i = 0 To dsSetting.Rows.Count - 1
                curTabPage = DirectCast(TabMain.Controls("TabCategory" + CStr(dsSetting.Item(i).S_SC_ID)), DevExpress.XtraTab.XtraTabPage)

                ' Type ids map to editors. 1 is plain text, 2 is numeric text, 3 is a checkbox, 4
                ' is a date, 5 is a file path and 6 is a lookup list. 7 is a memo, 8 is a folder
                ' path and 9 is a masked value that is decrypted here and encrypted on save.
                ' SaveSetting uses the same mapping, so both must change together.
                Select Case dsSetting.Item(i).S_ST_ID
                    Case 1
                        newCtrl = New DevExpress.XtraEditors.TextEdit
                        DirectCast(newCtrl, DevExpress.XtraEditors.TextEdit).Text = dsSetting.Item(i).S_Value
                    Case 2
                        newCtrl = New DevExpress.XtraEditors.TextEdit
                        DirectCast(newCtrl, DevExpress.XtraEditors.TextEdit).Text = dsSetting.Item(i).S_Value
                        DirectCast(newCtrl, DevExpress.XtraEditors.TextEdit).Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
                    Case 3
                        newCtrl = New DevExpress.XtraEditors.CheckEdit

                        ' CBool throws unless the stored value is a Boolean string such as "True"
                        ' or "False".
                        DirectCast(newCtrl, DevExpress.XtraEditors.CheckEdit).Checked = CBool(dsSetting.Item(i).S_Value)
                        newCtrl.Text = ""
                        ' The tag carries the setting name so CheckedHandler can recognise the
                        ' DataEncryption box.
                        newCtrl.Tag = dsSetting.Item(i).S_Name
                        AddHandler DirectCast(newCtrl, DevExpress.XtraEditors.CheckEdit).CheckStateChanged, AddressOf CheckedHandler
                        If dsSetting.Item(i).S_Name = "DataEncryption" Then
                            bEncryptionState = CBool(dsSetting.Item(i).S_Value)
                        End If
                    Case 4
                        newCtrl = New DevExpress.XtraEditors.DateEdit
                        Try
                            ' The stored date must match the default date format exactly. On
                            ' failure the message is shown and the DateEdit keeps its default
                            ' value, which is later saved back.
                            DirectCast(newCtrl, DevExpress.XtraEditors.DateEdit).DateTime = Date.ParseExact(dsSetting.Item(i).S_Value, g_DefaultDateFormatString, New System.Globalization.CultureInfo(g_DefaultLocalization))
                        Catch ex As Exception
                            MessageBox.Show(MYLanguage.Str_ErrorLoadDateFormat)
                        End Try
                    Case 5
                        newCtrl = New DevExpress.XtraEditors.ButtonEdit
                        CType(newCtrl, DevExpress.XtraEditors.ButtonEdit).Text = dsSetting.Item(i).S_Value
                        AddHandler DirectCast(newCtrl, DevExpress.XtraEditors.ButtonEdit).ButtonClick, AddressOf BrowseHandler
                    Case 6
                        newCtrl = New DevExpress.XtraEditors.LookUpEdit
                        Dim dsOption As New RS_Setting.dsClSetting._SettingOptionDataTable
                        ' Options are fetched per setting name, and their titles are translated
                        ' before binding. The list shows SO_Title, while SO_Value is what the
                        ' editor holds and what gets saved.
                        dsOption = FendarenServices.SettingService.GetSettingOption(dsSetting.Item(i).S_Name)

                        Dim k As Integer
                        For k = 0 To dsOption.Rows.Count - 1
                            dsOption.Item(k).SO_Title = ConvertDataLanguage(dsOption.Item(k).SO_Title)
                        Next

                        DirectCast(newCtrl, DevExpress.XtraEditors.LookUpEdit).Properties.DisplayMember = "SO_Title"
                        DirectCast(newCtrl, DevExpress.XtraEditors.LookUpEdit).Properties.ValueMember = "SO_Value"
                        DirectCast(newCtrl, DevExpress.XtraEditors.LookUpEdit).Properties.DataSource = dsOption
                        DirectCast(newCtrl, DevExpress.XtraEditors.LookUpEdit).Properties.Columns.Add(New LookUpColumnInfo("SO_Title", 150, MYLanguage.Col_Title))
                        DirectCast(newCtrl, DevExpress.XtraEditors.LookUpEdit).Properties.Columns.Add(New LookUpColumnInfo("SO_Value", 50, MYLanguage.Col_Value))
                        DirectCast(newCtrl, DevExpress.XtraEditors.LookUpEdit).EditValue = dsSetting.Item(i).S_Value
                        BestFitColumns(newCtrl)
                    Case 7
                        newCtrl = New DevExpress.XtraEditors.MemoEdit
                        DirectCast(newCtrl, DevExpress.XtraEditors.MemoEdit).Text = dsSetting.Item(i).S_Value
                        ' A memo editor is taller than the 25-pixel row step, so its extra height
                        ' beyond 20 becomes this row's gap, and the next row starts below it.
                        Margin = (newCtrl.Height - 20)
                    Case 8
                        newCtrl = New DevExpress.XtraEditors.ButtonEdit
                        CType(newCtrl, DevExpress.XtraEditors.ButtonEdit).Text = dsSetting.Item(i).S_Value
                        AddHandler DirectCast(newCtrl, DevExpress.XtraEditors.ButtonEdit).ButtonClick, AddressOf FolderBrowserHandler
                    Case 9
                        newCtrl = New DevExpress.XtraEditors.TextEdit
                        DirectCast(newCtrl, DevExpress.XtraEditors.TextEdit).Properties.PasswordChar = "*"
                        ' The value is shown masked, and the same key string is passed to
                        ' EncryptString in SaveSetting so the round trip matches.
                        DirectCast(newCtrl, DevExpress.XtraEditors.TextEdit).Text = FendarenServices.SettingService.DecryptString(dsSetting.Item(i).S_Value, "Fendaren")
                End Select

                ' An optional caption line is placed just above the row and pushes the row down by
                ' 20 pixels.
                If Trim(dsSetting.Item(i).S_CaptionLine) <> "" Then
                    Dim newCaptionLabel As New Windows.Forms.Label
                    newCaptionLabel.Width = 500
                    newCaptionLabel.Height = 20
                    newCaptionLabel.AutoSize = False
                    Dim newFont As Font = New Font("Arial", 12, FontStyle.Bold, GraphicsUnit.Pixel, 0)
                    newCaptionLabel.Font = newFont
                    newCaptionLabel.Text = dsSetting.Item(i).S_CaptionLine
                    newCaptionLabel.Top = GetValue(curTabPage.Tag, 1) - 2
                    newCaptionLabel.Left = 5
                    curTabPage.Controls.Add(newCaptionLabel)
                    SetValue(curTabPage.Tag, 1, GetValue(curTabPage.Tag, 1) + 20)
                End If
                newTabPage = New Windows.Forms.Label
                newTabPage.Text = dsSetting.Item(i).S_Title
                ' Labels sit 275 pixels left of the anchor and editors 75 pixels left of it,
                ' giving x 25 and 225 for the default anchor of 300.
                newTabPage.Left = GetValue(curTabPage.Tag, 0) - 275
                newTabPage.Top = GetValue(curTabPage.Tag, 1) + 2
                newTabPage.SendToBack()
                newTabPage.AutoSize = True

                curTabPage.Controls.Add(newTabPage)

                newCtrl.Left = GetValue(curTabPage.Tag, 0) - 75
                newCtrl.Top = GetValue(curTabPage.Tag, 1)
                newCtrl.Width = 300
                ' SaveSetting finds the editor by this exact name on the same page, so setting
                ' names must be unique within a category.
                newCtrl.Name = "Ctrl" + dsSetting.Item(i).S_Name

                curTabPage.Controls.Add(newCtrl)
                SetValue(curTabPage.Tag, 1, GetValue(curTabPage.Tag.ToString, 1) + 25 + Margin)
                ' Reset so the memo's larger gap applies only to the row that follows it.
                Margin = 2
                ' Adds a one-pixel black separator below the row and advances y by 3.
                If dsSetting.Item(i).S_PutLineAfter = 1 Then
                    Dim newLable As New Windows.Forms.Label
                    newLable.Width = 500
                    newLable.Height = 1
                    newLable.AutoSize = False
                    newLable.Text = ""
                    newLable.BackColor = Color.Black
                    newLable.Top = GetValue(curTabPage.Tag.ToString, 1) - 2
                    newLable.Left = 5
                    curTabPage.Controls.Add(newLable)
                    SetValue(curTabPage.Tag, 1, GetValue(curTabPage.Tag.ToString, 1) + 3)

                End If
                ' Once a page's content passes y 300, the form is made at least y + 300 tall. For
                ' example, y 340 makes the form 640 tall. It never shrinks.
                If GetValue(curTabPage.Tag.ToString, 1) > 300 Then
                    If Me.Height < (GetValue(curTabPage.Tag.ToString, 1) + 300) Then
                        Me.Height = (GetValue(curTabPage.Tag.ToString, 1) + 300)
                    End If
                End If
            Next
            ' Centres the form on the primary screen after any height change.
            Me.Top = ((Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2.0)
            Me.Left = ((Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2.0)

        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the update and any encryption change both finish inside the
    ''' transaction scope. Errors there are shown and give False. Errors while reading the editors
    ''' go to the exception policy instead.
    ''' </summary>
    Private Function SaveSetting() As Boolean
        Try
            SaveSetting = False
            Dim dsSetting As New RS_Setting.dsClSetting._SettingDataTable
            ' The settings are read again rather than reused from loading. Each row must still
            ' match an editor created by LoadSettingData, or the lookup yields Nothing and the
            ' cast or read throws.
            dsSetting = FendarenServices.SettingService.GetSettingByType("BLOOMBERG_AIM")

            Dim i As Integer
            Dim curCtrlName As String = ""
            Dim curTabPage As DevExpress.XtraTab.XtraTabPage
            Dim curEncryptionState As Boolean = False
            For i = 0 To dsSetting.Rows.Count - 1
                curCtrlName = "Ctrl" + dsSetting.Item(i).S_Name
                curTabPage = DirectCast(TabMain.Controls("TabCategory" + CStr(dsSetting.Item(i).S_SC_ID)), DevExpress.XtraTab.XtraTabPage)
                Select Case dsSetting.Item(i).S_ST_ID
                    Case 1
                        dsSetting.Item(i).S_Value = DirectCast(curTabPage.Controls(curCtrlName), DevExpress.XtraEditors.TextEdit).Text
                    Case 2
                        dsSetting.Item(i).S_Value = DirectCast(curTabPage.Controls(curCtrlName), DevExpress.XtraEditors.TextEdit).Text
                    Case 3
                        ' CStr of a Boolean gives "True" or "False", which matches what CBool
                        ' accepts on load.
                        dsSetting.Item(i).S_Value = CStr(DirectCast(curTabPage.Controls(curCtrlName), DevExpress.XtraEditors.CheckEdit).Checked)
                        If dsSetting.Item(i).S_Name = "DataEncryption" Then
                            ' For DataEncryption the value is set explicitly and the final state
                            ' is recorded for comparison with bEncryptionState.
                            If DirectCast(curTabPage.Controls(curCtrlName), DevExpress.XtraEditors.CheckEdit).CheckState = CheckState.Checked Then
                                curEncryptionState = True
                                dsSetting.Item(i).S_Value = "True"
                            ElseIf DirectCast(curTabPage.Controls(curCtrlName), DevExpress.XtraEditors.CheckEdit).CheckState = CheckState.Unchecked Then
                                curEncryptionState = False
                                dsSetting.Item(i).S_Value = "False"
                            End If
                        End If

                    Case 4
                        dsSetting.Item(i).S_Value = Format(DirectCast(curTabPage.Controls(curCtrlName), DevExpress.XtraEditors.DateEdit).DateTime, g_DefaultDateFormatString)
                    Case 5
                        dsSetting.Item(i).S_Value = DirectCast(curTabPage.Controls(curCtrlName), DevExpress.XtraEditors.ButtonEdit).Text
                    Case 6
                        ' EditValue must not be Nothing here, or ToString throws; this is the case
                        ' for an empty lookup or memo.
                        dsSetting.Item(i).S_Value = DirectCast(curTabPage.Controls(curCtrlName), DevExpress.XtraEditors.LookUpEdit).EditValue.ToString
                    Case 7
                        dsSetting.Item(i).S_Value = DirectCast(curTabPage.Controls(curCtrlName), DevExpress.XtraEditors.MemoEdit).EditValue.ToString
                    Case 8
                        dsSetting.Item(i).S_Value = DirectCast(curTabPage.Controls(curCtrlName), DevExpress.XtraEditors.ButtonEdit).Text
                    Case 9
                        dsSetting.Item(i).S_Value = FendarenServices.SettingService.EncryptString(DirectCast(curTabPage.Controls(curCtrlName), DevExpress.XtraEditors.TextEdit).EditValue.ToString, "Fendaren")
                End Select
            Next
            ' Complete is reached only when the update and the optional encryption call both
            ' succeed. Without it, the scope does not commit when it is disposed.
            Using oTran As New System.Transactions.TransactionScope
                Try
                    FendarenServices.SettingService.UpdateSettingByType("BLOOMBERG_AIM", dsSetting)

                    ' The job runs only when the flag changed. Turning it from on to off passes 1,
                    ' and turning it from off to on passes 0.
                    If bEncryptionState <> curEncryptionState Then
                        If bEncryptionState = True And curEncryptionState = False Then
                            FendarenServices.UtilityService.PerformEncryptionDecryption(1)
                        ElseIf bEncryptionState = False And curEncryptionState = True Then
                            FendarenServices.UtilityService.PerformEncryptionDecryption(0)
                        End If

                    End If
                    oTran.Complete()
                    SaveSetting = True
                Catch ex As Exception
                    ' The error is shown here, then the caller sees False and the form
                    ' stays open.
                    MessageBox.Show(ex.Message, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    SaveSetting = False
                    ' The Using block would dispose the scope anyway. Disposing here without
                    ' Complete leaves the scope uncommitted.
                    oTran.Dispose()
                End Try
            End Using
        Catch ex As Exception
            ' Restores the cursor before the exception policy decides whether to rethrow.
            Me.Cursor = Cursors.Default
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        Try
            ' The form closes only after the user confirms and SaveSetting reports success. A
            ' failed save keeps the form open with the edited values.
            If MessageBox.Show(MYLanguage.Str_AreYouSureSave, MYLanguage.Hdr_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                If SaveSetting() Then
                    MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub FormBloombergAIMSetting_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim dsSettingCategory As New RS_Setting.dsClSetting._SettingCategoryDataTable
            ' Each category becomes a tab page named "TabCategory" plus its id, which is the name
            ' LoadSettingData and SaveSetting look up.
            dsSettingCategory = FendarenServices.SettingService.Get_SettingCategoryByType("BLOOMBERG_AIM")

            Dim i As Integer
            For i = 0 To dsSettingCategory.Rows.Count - 1
                dsSettingCategory.Item(i).SC_Title = ConvertDataLanguage(dsSettingCategory.Item(i).SC_Title)
            Next

            For i = 0 To dsSettingCategory.Rows.Count - 1
                Dim newTabPage As New DevExpress.XtraTab.XtraTabPage
                newTabPage.Text = dsSettingCategory.Item(i).SC_Title
                newTabPage.Name = "TabCategory" + CStr(dsSettingCategory.Item(i).SC_ID)
                ' Starting layout tag: column anchor x 300 and first row y 10; LoadSettingData
                ' advances the y part as it adds rows.
                newTabPage.Tag = "300,10"
                TabMain.TabPages.Add(newTabPage)
            Next
            ' Called last, because the editors are placed on the pages created above.
            LoadSettingData()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
