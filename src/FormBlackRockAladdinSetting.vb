' Builds a settings editor at run time from the rows the setting service returns for one setting
' type, then writes the edited values back. On load, one tab page is added per setting category,
' and LoadSettingData then places a caption, a label and an editor for each setting row on its
' category's tab, choosing the editor by the row's type number. Each tab's Tag holds an "x,y"
' layout cursor that GetValue and SetValue read and advance as rows are placed. SaveSetting
' fetches the same rows again, finds each editor by the name it was given at load, copies its
' value into the row, and sends the table back inside a transaction scope, along with a service
' call when the data-encryption checkbox changed state.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab
Imports System.Transactions
Imports System.Globalization
Imports FendarenCommonLib

Public Class FormBlackRockAladdinSetting

    ''' <summary>
    ''' Holds the DataEncryption value as loaded from storage. SaveSetting compares it with the
    ''' checkbox at save time to decide whether to call the encryption service, so it must reflect
    ''' the stored value, not the live check state.
    ''' </summary>
    Private bEncryptionState As Boolean = False
    Private Sub ApplyUIText()
        
        Me.Text = "BlackRock Aladdin Integration Setting"
        Me.LblTitle.Text = "BlackRock Aladdin Integration Setting"
        Me.BtnOK.Text = MYLanguage.Btn_Save
        Me.BtnOK.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
    End Sub


    '##############################################################################################################################################################
    '########################################################## B A S I C   M E T H O D S #########################################################################
    '##############################################################################################################################################################

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Must follow InitializeComponent, because ApplyUIText writes to controls the designer
        ' creates.
        ApplyUIText()
    End Sub

    ''' <summary>
    ''' Reads one comma-separated integer from a tab's layout Tag, where index 0 is x and index 1 is
    ''' y. For example, "300,10" with index 1 gives 10. A non-numeric part makes CInt throw.
    ''' </summary>
    Private Function GetValue(ByVal Str As String, ByVal Index As Integer) As Integer
        Return CInt(Str.Split(","c)(Index))
    End Function

    ''' <summary>
    ''' Replaces one field and rebuilds the Tag as exactly two comma-separated parts, so every Tag
    ''' must hold "x,y". Str is ByRef Object, so Visual Basic writes the result back to a Tag
    ''' property passed in. For example, "300,10" with index 1 and value 30 gives "300,30".
    ''' </summary>
    Private Sub SetValue(ByRef Str As Object, ByVal Index As Integer, ByVal Value As Integer)
        Dim TagData As String() = Str.ToString.Split(","c)
        TagData(Index) = CStr(Value)
        Str = TagData(0) & "," & TagData(1)
    End Sub

    ''' <summary>
    ''' Handles the button of file-picker editors, whose sender is the ButtonEdit itself, a TextEdit
    ''' subtype. Cancelling leaves FileName empty, so the text stays unchanged.
    ''' </summary>
    Private Sub BrowseHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim aFd As New OpenFileDialog
            aFd.ShowDialog()
            If aFd.FileName <> "" Then CType(sender, TextEdit).Text = aFd.FileName
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Only warns when the DataEncryption box changes and converts no data here. The service call
    ''' happens in SaveSetting after the save is confirmed. Other checkboxes share this handler but
    ''' fail the Tag test.
    ''' </summary>
    Private Sub CheckedHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If CType(sender, CheckEdit).Tag = "DataEncryption" Then
                If CType(sender, CheckEdit).CheckState = CheckState.Checked Then
                    MessageBox.Show(MYLanguage.Str_PerformEncryption, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ElseIf CType(sender, CheckEdit).CheckState = CheckState.Unchecked Then
                    MessageBox.Show(MYLanguage.Str_PerformDecryption, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    Private Sub FolderBrowserHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim aFd As New FolderBrowserDialog
            aFd.ShowDialog()
            ' A chosen folder path always gets a trailing backslash. Cancelling gives an empty
            ' path and no change.
            If aFd.SelectedPath <> "" Then CType(sender, TextEdit).Text = aFd.SelectedPath & "\"
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Expects the category tabs to exist already, since each row finds its tab by the name
    ''' "TabCategory" plus its category id. A missing tab leaves xTab Nothing, and the row then
    ''' fails into the outer handler.
    ''' </summary>
    Private Sub LoadSettingData()
        Try
            Dim vData As FendarenServiceRef.RS_Setting.dsClSetting._SettingDataTable
            vData = New FendarenServiceRef.RS_Setting.dsClSetting._SettingDataTable
            vData = FendarenServiceRef.FendarenServices.SettingService.GetSettingByType("ALADDIN")

            ' Translates titles and caption lines before any control is built. The title is taken
            ' from the setting name, not from the row's existing title.
            For i As Integer = 0 To vData.Rows.Count - 1
                vData(i).S_Title = ConvertDataLanguage(vData(i).S_Name)
                vData(i).S_CaptionLine = ConvertDataLanguage(vData(i).S_CaptionLine)
            Next

            ' c holds a row's extra height beyond the standard step. Only memo editors set it, and
            ' it is reset after each row.
            Dim c As Integer
            Dim xTab As XtraTabPage
            Dim aCTL As New Control
            For i As Integer = 0 To vData.Rows.Count - 1
                xTab = Me.TabMain.Controls.Item("TabCategory" & vData(i).S_SC_ID)
                ' S_ST_ID picks the editor: 1 text, 2 numeric text, 3 checkbox, 4 date, 5 file
                ' picker, 6 drop-down, 7 memo, 8 folder picker, 9 masked text decrypted from
                ' storage.
                Select Case vData(i).S_ST_ID
                    Case 1
                        aCTL = New TextEdit
                        CType(aCTL, TextEdit).Text = vData(i).S_Value
                    Case 2
                        aCTL = New TextEdit
                        CType(aCTL, TextEdit).Text = vData(i).S_Value
                        CType(aCTL, TextEdit).Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
                    Case 3
                        aCTL = New CheckEdit
                        CType(aCTL, CheckEdit).Checked = CBool(vData(i).S_Value)
                        aCTL.Text = ""
                        ' The Tag carries the setting name so that CheckedHandler can tell the
                        ' DataEncryption box apart from other checkboxes.
                        aCTL.Tag = vData(i).S_Name
                        AddHandler CType(aCTL, CheckEdit).CheckStateChanged, AddressOf CheckedHandler

                        If vData(i).S_Name = "DataEncryption" Then
                            bEncryptionState = CBool(vData(i).S_Value)
                        End If

                    Case 4
                        aCTL = New DateEdit
                        Try
                            ' Stored dates use the default format and culture. If parsing fails, a
                            ' message is shown and the editor keeps its default date, which
                            ' SaveSetting then writes back.
                            CType(aCTL, DateEdit).DateTime = Date.ParseExact(vData(i).S_Value, g_DefaultDateFormatString, New CultureInfo(g_DefaultLocalization))
                        Catch excep As Exception
                            MessageBox.Show(MYLanguage.Str_ErrorLoadDateFormat)
                        End Try
                    Case 5
                        aCTL = New ButtonEdit
                        CType(aCTL, ButtonEdit).Text = vData(i).S_Value
                        AddHandler CType(aCTL, ButtonEdit).ButtonClick, AddressOf BrowseHandler
                    Case 6
                        aCTL = New LookUpEdit
                        Dim aData As New FendarenServiceRef.RS_Setting.dsClSetting._SettingOptionDataTable
                        ' Options are fetched per setting name, and the EditValue set below
                        ' selects the option whose SO_Value equals the stored value.
                        aData = FendarenServiceRef.FendarenServices.SettingService.GetSettingOption(vData(i).S_Name)
                        For d As Integer = 0 To aData.Rows.Count - 1
                            aData(d).SO_Title = ConvertDataLanguage(aData(d).SO_Title)
                        Next
                        CType(aCTL, LookUpEdit).Properties.DisplayMember = "SO_Title"
                        CType(aCTL, LookUpEdit).Properties.ValueMember = "SO_Value"
                        CType(aCTL, LookUpEdit).Properties.DataSource = aData
                        CType(aCTL, LookUpEdit).Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SO_Title", 150, MYLanguage.Col_Title))
                        CType(aCTL, LookUpEdit).Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SO_Value", 50, MYLanguage.Col_Value))
                        CType(aCTL, LookUpEdit).EditValue = vData(i).S_Value
                        BestFitColumns(aCTL)
                    Case 7
                        aCTL = New MemoEdit
                        CType(aCTL, MemoEdit).Text = vData(i).S_Value
                        ' Memo height beyond 20 pixels is carried into c, so the next row starts
                        ' below the whole memo.
                        c = aCTL.Height - 20
                    Case 8
                        aCTL = New ButtonEdit
                        CType(aCTL, ButtonEdit).Text = vData(i).S_Value
                        AddHandler CType(aCTL, ButtonEdit).ButtonClick, AddressOf FolderBrowserHandler
                    Case 9
                        aCTL = New TextEdit
                        CType(aCTL, TextEdit).Properties.PasswordChar = CChar("*")
                        ' The stored value is encrypted. It is decrypted for display behind a *
                        ' mask and encrypted again on save with the same second argument.
                        CType(aCTL, TextEdit).Text = FendarenServiceRef.FendarenServices.SettingService.DecryptString(vData(i).S_Value, "Fendaren")
                End Select
                ' A non-blank caption line adds a bold heading above the row and moves y down 20.
                ' With y at 10, the heading sits at 8 and the row starts at 30.
                If Trim(vData(i).S_CaptionLine) <> "" Then
                    Dim aLab As New Label With {.Width = 500, .Height = 20, .AutoSize = False}
                    Dim FNT As New Font("Arial", 12, FontStyle.Bold, GraphicsUnit.Pixel, 0)
                    aLab.Font = FNT
                    aLab.Text = vData(i).S_CaptionLine
                    aLab.Top = GetValue(CType(xTab, XtraTabPage).Tag, 1) - 2
                    aLab.Left = 5
                    CType(xTab, XtraTabPage).Controls.Add(aLab)
                    SetValue(CType(xTab, XtraTabPage).Tag, 1, GetValue(CType(xTab, XtraTabPage).Tag, 1) + 20)
                End If
                ' With the default x of 300, the title label starts at 25 and the editor at 225
                ' with a width of 300. The label sits 2 pixels below the editor's top.
                Dim alab1 As New Label With {.Text = vData(i).S_Title, .Left = GetValue(CType(xTab, XtraTabPage).Tag, 0) - 275, .Top = GetValue(CType(xTab, XtraTabPage).Tag, 1) + 2}
                alab1.SendToBack()
                alab1.AutoSize = True
                CType(xTab, XtraTabPage).Controls.Add(alab1)

                aCTL.Left = GetValue(CType(xTab, XtraTabPage).Tag, 0) - 75
                aCTL.Top = GetValue(CType(xTab, XtraTabPage).Tag, 1)
                aCTL.Width = 300
                ' SaveSetting finds this editor again by the name "Ctrl" plus the setting name, so
                ' setting names must be unique within a tab.
                aCTL.Name = "Ctrl" & vData(i).S_Name
                CType(xTab, XtraTabPage).Controls.Add(aCTL)
                c += 2
                ' Each row moves y down 25 plus c, which is 2 plus any extra memo height. For
                ' example, y goes from 10 to 37 for a single-line row.
                SetValue(CType(xTab, XtraTabPage).Tag, 1, GetValue(xTab.Tag.ToString, 1) + 25 + c)
                c = 0
                ' A separator is a 1-pixel black label just above the next row, followed by 3
                ' pixels of space.
                If vData(i).S_PutLineAfter = 1 Then
                    Dim aLab As New Label With {.Width = 500, .Height = 1, .AutoSize = False, .Text = "", .BackColor = Color.Black, .Top = GetValue(xTab.Tag.ToString, 1) - 2, .Left = 5}
                    CType(xTab, XtraTabPage).Controls.Add(aLab)
                    SetValue(CType(xTab, XtraTabPage).Tag, 1, GetValue(xTab.Tag.ToString, 1) + 3)
                End If
                ' Once a tab's y passes 300, the form grows to keep 300 pixels below it. This step
                ' only ever increases the height.
                If GetValue(xTab.Tag.ToString, 1) > 300 Then If Me.Height < GetValue(xTab.Tag.ToString, 1) + 300 Then Me.Height = GetValue(xTab.Tag.ToString, 1) + 300
            Next
            ' Centering runs after all rows are placed, so it uses the final, grown height.
            Me.Top = ((Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2)
            Me.Left = ((Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2)
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Re-reads the rows from the service instead of reusing the loaded table, and relies on each
    ''' row still having the tab and editor built at load. Returns True only when the update and any
    ''' encryption call both finish.
    ''' </summary>
    Private Function SaveSetting() As Boolean
        Try
            SaveSetting = False
            Dim aData As New FendarenServiceRef.RS_Setting.dsClSetting._SettingDataTable
            aData = FendarenServiceRef.FendarenServices.SettingService.GetSettingByType("ALADDIN")
            Dim aCtl As String = ""
            Dim xStat As Boolean = False
            Dim xTab As XtraTabPage

            For i As Integer = 0 To aData.Rows.Count - 1
                aCtl = "Ctrl" & aData(i).S_Name
                xTab = CType(Me.TabMain.Controls.Item("TabCategory" & aData(i).S_SC_ID), XtraTabPage)
                Select Case aData(i).S_ST_ID
                    Case 1
                        aData(i).S_Value = CType(xTab.Controls.Item(aCtl), TextEdit).Text
                    Case 2
                        aData(i).S_Value = CType(xTab.Controls.Item(aCtl), TextEdit).Text
                    Case 3
                        ' Checked is converted to "True" or "False". For DataEncryption, xStat
                        ' also records the new state, and an indeterminate box leaves xStat False.
                        aData(i).S_Value = CType(CType(xTab.Controls.Item(aCtl), CheckEdit).Checked, String)
                        If aData(i).S_Name = "DataEncryption" Then
                            If CType(xTab.Controls.Item(aCtl), CheckEdit).CheckState = CheckState.Checked Then
                                xStat = True
                                aData(i).S_Value = "True"
                            ElseIf CType(xTab.Controls.Item(aCtl), CheckEdit).CheckState = CheckState.Unchecked Then
                                xStat = False
                                aData(i).S_Value = "False"
                            End If
                        End If
                    Case 4
                        ' Written with the same format string used for parsing at load, so stored
                        ' dates keep one format.
                        aData(i).S_Value = Format(CType(xTab.Controls.Item(aCtl), DateEdit).DateTime, g_DefaultDateFormatString)
                    Case 5
                        aData(i).S_Value = CType(xTab.Controls.Item(aCtl), ButtonEdit).Text
                    Case 6
                        aData(i).S_Value = CType(xTab.Controls.Item(aCtl), LookUpEdit).EditValue.ToString
                    Case 7
                        aData(i).S_Value = CType(xTab.Controls.Item(aCtl), MemoEdit).EditValue.ToString
                    Case 8
                        aData(i).S_Value = CType(xTab.Controls.Item(aCtl), ButtonEdit).Text
                    Case 9
                        ' Password values go back to storage encrypted, matching the decryption
                        ' done at load.
                        aData(i).S_Value = FendarenServiceRef.FendarenServices.SettingService.EncryptString(CType(xTab.Controls.Item(aCtl), TextEdit).EditValue.ToString, "Fendaren")
                End Select
            Next
            ' The update and the encryption call share one transaction scope. Complete is reached
            ' only after both succeed, so a failure in either one leaves the scope uncommitted.
            Dim aTrans As New TransactionScope
            Using aTrans
                Try
                    FendarenServiceRef.FendarenServices.SettingService.UpdateSettingByType("ALADDIN", aData)
                    ' The service runs only when the state changed: a stored True now unchecked
                    ' passes 1, and a stored False now checked passes 0.
                    If (bEncryptionState <> xStat) Then
                        If (bEncryptionState = True And xStat = False) Then
                            FendarenServiceRef.FendarenServices.UtilityService.PerformEncryptionDecryption(1)
                        ElseIf (bEncryptionState = False And xStat = True) Then
                            FendarenServiceRef.FendarenServices.UtilityService.PerformEncryptionDecryption(0)
                        End If
                    End If
                    SaveSetting = True
                    aTrans.Complete()

                Catch ex As Exception
                    ' Reports failure, and the scope is disposed without Complete before the
                    ' policy decides whether to rethrow.
                    SaveSetting = False
                    aTrans.Dispose()
                    If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
                End Try
            End Using
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Function

    '##############################################################################################################################################################
    '############################################################# E V E N T   P R O C E D U R E S ################################################################
    '##############################################################################################################################################################

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Try
            ' Saving needs a Yes. The form closes only when SaveSetting returns True, so after a
            ' failed save the edits stay on screen.
            If MessageBox.Show(MYLanguage.Str_AreYouSureSave, MYLanguage.Hdr_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                If SaveSetting() Then
                    MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub
    Private Sub FormBlackRockAladdinSetting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim aDataCategory As New FendarenServiceRef.RS_Setting.dsClSetting._SettingCategoryDataTable
            aDataCategory = FendarenServiceRef.FendarenServices.SettingService.Get_SettingCategoryByType("ALADDIN")
            For i As Integer = 0 To aDataCategory.Rows.Count - 1
                aDataCategory(i).SC_Title = ConvertDataLanguage(aDataCategory(i).SC_Title)
            Next
            For i As Integer = 0 To aDataCategory.Rows.Count - 1

                ' Each tab starts with the layout cursor "300,10" in its Tag, which
                ' LoadSettingData reads and advances. The tab name must match the lookups in
                ' LoadSettingData and SaveSetting.
                Dim ATab1 As New XtraTabPage With {.Text = aDataCategory(i).SC_Title, .Name = "TabCategory" & aDataCategory(i).SC_ID, .Tag = "300,10"}
                Me.TabMain.TabPages.Add(ATab1)
            Next
            ' Called only after all tabs exist, because each setting row looks up its tab by name.
            LoadSettingData()

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

End Class
