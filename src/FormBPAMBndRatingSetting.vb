' Builds a settings form for the "BNDRATING" settings type, with one tab page per setting category
' and one editor per setting row. On load, the code fetches the categories and creates a tab for
' each, then calls LoadSettingData, which creates and places a label and an editor for every
' setting. Each tab's Tag holds an "x,y" layout cursor that GetValue reads and SetValue advances
' as rows are added. Editors are named "Ctrl" plus the setting name, so SaveSetting can find them
' again. SaveSetting reads the editors back, writes the rows inside a transaction, and starts
' encryption or decryption if the DataEncryption checkbox changed since load.
#Region " IMPORT "
Imports DevExpress.XtraEditors.Repository
Imports FendarenCommonLib
Imports FendarenCommonLib.MdlGlobal
Imports FendarenServiceRef.FendarenServices
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports ObreRo.ExceptionPolicy
Imports System.Transactions
Imports System.Globalization
Imports FendarenServiceRef.RS_Setting
#End Region

Public Class FormBPAMBndRatingSetting
#Region " VAR "
    ''' <summary>
    ''' Holds the DataEncryption value as stored when the form loaded, and False if no such row
    ''' exists; SaveSetting compares it with the checkbox's final state.
    ''' </summary>
    Private bEncryptionState As Boolean = False
#End Region

#Region " MULTILINGUAL "
    ''' <summary>
    ''' Sets the caption, the title label and the save button's text and tooltip from the MYLanguage
    ''' strings.
    ''' </summary>
    Private Sub ApplyUIText()
        Me.Text = "BPAM | Bond Rating Setting"
        LblTitle.Text = "BPAM | Bond Rating Setting"

        ' Button
        BtnOK.Text = MYLanguage.Btn_Save

        ' Super Tip
        BtnOK.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
    End Sub
#End Region

#Region " CONSTRUCTOR "
    Public Sub New()
        InitializeComponent()
        ' Runs after InitializeComponent because it writes to designer controls that must already
        ' exist.
        ApplyUIText()
    End Sub
#End Region

#Region " METHODS "
    ''' <summary>
    ''' Returns one integer part of a comma-separated string; for "300,10", index 0 gives 300 and
    ''' index 1 gives 10. A non-numeric part or an index past the end raises an exception.
    ''' </summary>
    Private Function GetValue(ByVal Str As String, ByVal Index As Integer) As Integer
        Return CInt(Str.Split(","c)(Index))
    End Function

    ''' <summary>
    ''' Replaces one part of an "x,y" string. Str is ByRef Object so a tab's Tag property can be
    ''' passed, and VB copies the new string back into the Tag after the call.
    ''' </summary>
    Private Sub SetValue(ByRef Str As Object, ByVal Index As Integer, ByVal Value As Integer)
        Dim bb() As String
        bb = Str.ToString.Split(","c)
        bb(Index) = CStr(Value)
        ' The result is rebuilt from the first two parts only; for "300,10" with index 1 and value
        ' 30, Str becomes "300,30".
        Str = bb(0) & "," & bb(1)
    End Sub

    ''' <summary>
    ''' Fills the clicked ButtonEdit with a file path chosen in a file dialog.
    ''' </summary>
    Private Sub BrowseHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim OpenFD As New OpenFileDialog

            OpenFD.ShowDialog()
            ' If the dialog is cancelled, FileName stays empty and the editor text is left as it
            ' was.
            If OpenFD.FileName <> "" Then
                CType(sender, DevExpress.XtraEditors.ButtonEdit).Text = OpenFD.FileName
            End If
        Catch ex As Exception
            ' The exception is rethrown only when HandleException returns True; otherwise it is
            ' absorbed here.
            If HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Shows a warning when the DataEncryption checkbox is toggled; it changes no data, since the
    ''' encryption work happens only when SaveSetting runs.
    ''' </summary>
    Private Sub CheckedHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If CType(sender, DevExpress.XtraEditors.CheckEdit).Tag = "DataEncryption" Then
                If CType(sender, DevExpress.XtraEditors.CheckEdit).CheckState = CheckState.Checked Then
                    MessageBox.Show(MYLanguage.Str_PerformEncryption, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ElseIf CType(sender, DevExpress.XtraEditors.CheckEdit).CheckState = CheckState.Unchecked Then
                    MessageBox.Show(MYLanguage.Str_PerformDecryption, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If
        Catch ex As Exception
            If HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub FolderBrowserHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim OpenFD As New FolderBrowserDialog

            OpenFD.ShowDialog()
            If OpenFD.SelectedPath <> "" Then
                ' A trailing backslash is appended, so "C:\Data" is stored as "C:\Data\".
                CType(sender, DevExpress.XtraEditors.ButtonEdit).Text = OpenFD.SelectedPath + "\"
            End If
        Catch ex As Exception
            If HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Creates the editors for every setting row and places each one on its category's tab, using
    ''' and advancing the tab's "x,y" Tag cursor.
    ''' </summary>
    Private Sub LoadSettingData()
        Try
            Dim SD As New dsClSetting._SettingDataTable
            SD = SettingService.GetSettingByType("BNDRATING")
            For i As Integer = 0 To SD.Rows.Count - 1
                ' The label text comes from the translated S_Name and is kept in S_Title for use
                ' below; the caption line is translated in place.
                SD.Item(i).S_Title = ModClientUtility.ConvertDataLanguage(SD.Item(i).S_Name)
                SD.Item(i).S_CaptionLine = ModClientUtility.ConvertDataLanguage(SD.Item(i).S_CaptionLine)
            Next

            ' Extra vertical gap added after each row; a text area sets it from its own height,
            ' and every other editor resets it to 2.
            Dim dy As Integer = 0

            Dim ctrl As New Control
            Dim tp As DevExpress.XtraTab.XtraTabPage
            For n As Integer = 0 To SD.Rows.Count - 1
                ' Finds the tab created in the Load handler; it must have the same "TabCategory" &
                ' category ID name.
                tp = CType(TabMain.Controls("TabCategory" & SD.Item(n).S_SC_ID.ToString), DevExpress.XtraTab.XtraTabPage)
                ' The setting-type ID decides which editor is built and how the stored string
                ' value is loaded into it.
                Select Case SD.Item(n).S_ST_ID
                    Case 1 'Textbox
                        ctrl = New DevExpress.XtraEditors.TextEdit
                        CType(ctrl, DevExpress.XtraEditors.TextEdit).Text = SD.Item(n).S_Value
                    Case 2 'TextboxAcceptNumericOnly
                        ctrl = New DevExpress.XtraEditors.TextEdit
                        CType(ctrl, DevExpress.XtraEditors.TextEdit).Text = SD.Item(n).S_Value
                        CType(ctrl, DevExpress.XtraEditors.TextEdit).Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
                    Case 3 'Checkbox
                        ctrl = New DevExpress.XtraEditors.CheckEdit
                        CType(ctrl, DevExpress.XtraEditors.CheckEdit).Checked = CBool(SD.Item(n).S_Value)
                        ctrl.Text = ""
                        ' The Tag carries the setting name so CheckedHandler can recognise the
                        ' DataEncryption checkbox.
                        ctrl.Tag = SD.Item(n).S_Name
                        AddHandler CType(ctrl, DevExpress.XtraEditors.CheckEdit).CheckStateChanged, AddressOf CheckedHandler
                        If SD.Item(n).S_Name = "DataEncryption" Then
                            ' Records the stored encryption state so a change can be detected on
                            ' save.
                            bEncryptionState = CBool(SD.Item(n).S_Value)
                        End If
                    Case 4 'WindowsDate
                        ctrl = New DevExpress.XtraEditors.DateEdit
                        Try
                            ' The stored date must match g_DefaultDateFormatString in the
                            ' g_DefaultLocalization culture; on a mismatch a message is shown and
                            ' the editor keeps its default date.
                            CType(ctrl, DevExpress.XtraEditors.DateEdit).DateTime = DateTime.ParseExact(SD.Item(n).S_Value, g_DefaultDateFormatString, New CultureInfo(g_DefaultLocalization))
                        Catch ex As Exception
                            MessageBox.Show(MYLanguage.Str_ErrorLoadDateFormat)
                        End Try
                    Case 5 'WindowsDirectory
                        ctrl = New DevExpress.XtraEditors.ButtonEdit
                        CType(ctrl, DevExpress.XtraEditors.ButtonEdit).Text = SD.Item(n).S_Value
                        AddHandler CType(ctrl, DevExpress.XtraEditors.ButtonEdit).ButtonClick, AddressOf BrowseHandler
                    Case 6 'ComboBox
                        ctrl = New DevExpress.XtraEditors.LookUpEdit
                        Dim SO As New FendarenServiceRef.RS_Setting.dsClSetting._SettingOptionDataTable
                        ' The options for the dropdown come from the service by setting name;
                        ' their titles are translated before binding.
                        SO = SettingService.GetSettingOption(SD.Item(n).S_Name)
                        For i As Integer = 0 To SO.Rows.Count - 1
                            SO.Item(i).SO_Title = ModClientUtility.ConvertDataLanguage(SO.Item(i).SO_Title)
                        Next
                        CType(ctrl, DevExpress.XtraEditors.LookUpEdit).Properties.DisplayMember = "SO_Title"
                        CType(ctrl, DevExpress.XtraEditors.LookUpEdit).Properties.ValueMember = "SO_Value"
                        CType(ctrl, DevExpress.XtraEditors.LookUpEdit).Properties.DataSource = SO
                        CType(ctrl, DevExpress.XtraEditors.LookUpEdit).Properties.Columns.Add(
                                 New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SO_Title", 150, MYLanguage.Col_Title))
                        CType(ctrl, DevExpress.XtraEditors.LookUpEdit).Properties.Columns.Add(
                                 New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SO_Value", 50, MYLanguage.Col_Value))
                        ' The stored value selects the option whose SO_Value matches it, and the
                        ' translated SO_Title is displayed.
                        CType(ctrl, DevExpress.XtraEditors.LookUpEdit).EditValue = SD.Item(n).S_Value
                        ModClientUtility.BestFitColumns(ctrl)
                    Case 7 'TextArea
                        ctrl = New DevExpress.XtraEditors.MemoEdit
                        CType(ctrl, DevExpress.XtraEditors.MemoEdit).Text = SD.Item(n).S_Value
                        ' A text area is taller than a single-line row, so the extra gap is its
                        ' height minus 20.
                        dy = ctrl.Height - 20
                    Case 8 'WindowsDirectory
                        ctrl = New DevExpress.XtraEditors.ButtonEdit
                        CType(ctrl, DevExpress.XtraEditors.ButtonEdit).Text = SD.Item(n).S_Value
                        AddHandler CType(ctrl, DevExpress.XtraEditors.ButtonEdit).ButtonClick, AddressOf FolderBrowserHandler
                    Case 9 ' Textbox Password
                        ctrl = New DevExpress.XtraEditors.TextEdit
                        CType(ctrl, DevExpress.XtraEditors.TextEdit).Properties.PasswordChar = "*"c
                        ' The stored value is decrypted through the service for display and masked
                        ' with '*' in the editor.
                        Dim pass As String = SettingService.DecryptString(SD.Item(n).S_Value, "YOUR_ENCRYPTION_KEY")
                        CType(ctrl, DevExpress.XtraEditors.TextEdit).Text = pass
                End Select

                ' A non-blank caption line adds a bold heading above the row and pushes the cursor
                ' down by 20.
                If Trim(SD.Item(n).S_CaptionLine) <> "" Then
                    Dim lbl As New Label
                    With lbl
                        .Width = 500
                        .Height = 20
                        .AutoSize = False
                        Dim fnt As Font = New Font("Arial", 12, FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, 0)
                        .Font = fnt
                        .Text = SD.Item(n).S_CaptionLine
                        ' With the cursor at y = 10, the heading sits at 8 and the row then starts
                        ' at y = 30.
                        .Top = GetValue(CStr(tp.Tag), 1) - 2
                        .Left = 5
                    End With
                    tp.Controls.Add(lbl)
                    SetValue(tp.Tag, 1, GetValue(CStr(tp.Tag), 1) + 20)
                End If

                Dim lb As New Label
                With lb
                    .Text = SD.Item(n).S_Title
                    ' With x = 300, the label sits at left 25 and the editor at left 225, so 200
                    ' pixels are left for the label text; the label top is 2 below the editor's
                    ' top.
                    .Left = GetValue(CStr(tp.Tag), 0) - 275
                    .Top = GetValue(CStr(tp.Tag), 1) + 2
                    .SendToBack()
                    .AutoSize = True
                End With
                tp.Controls.Add(lb)

                ctrl.Left = GetValue(CStr(tp.Tag), 0) - 75
                ctrl.Top = GetValue(CStr(tp.Tag), 1)
                ctrl.Width = 300
                ' SaveSetting finds the editor on its tab by this same name.
                ctrl.Name = "Ctrl" & SD.Item(n).S_Name
                tp.Controls.Add(ctrl)

                ' A text area keeps the gap it computed above; any other editor gets a 2-pixel
                ' gap.
                If Not TypeOf ctrl Is DevExpress.XtraEditors.MemoEdit Then dy = 2
                ' Each row advances y by 25 plus dy, which is 2 except for a text area. From y =
                ' 30 the next row starts at 57.
                SetValue(tp.Tag, 1, GetValue(tp.Tag.ToString, 1) + 25 + dy)

                ' A value of 1 draws a 1-pixel black rule just above the new cursor and moves the
                ' cursor down by 3.
                If SD.Item(n).S_PutLineAfter = 1 Then
                    Dim lbl As New Label
                    With lbl
                        .Width = 500
                        .Height = 1
                        .AutoSize = False
                        .Text = ""
                        .BackColor = Color.Black
                        .Top = GetValue(tp.Tag.ToString, 1) - 2
                        .Left = 5
                    End With
                    tp.Controls.Add(lbl)
                    SetValue(tp.Tag, 1, GetValue(tp.Tag.ToString, 1) + 3)
                End If

                ' The form grows to keep 300 pixels below the cursor once y passes 300; at y =
                ' 320, a form shorter than 620 is made 620 tall.
                If GetValue(tp.Tag.ToString, 1) > 300 Then
                    If Me.Height < GetValue(tp.Tag.ToString, 1) + 300 Then
                        Me.Height = GetValue(tp.Tag.ToString, 1) + 300
                    End If
                End If
            Next
            ' Centres the form on the primary screen's working area after all rows are laid out
            ' and the height is final.
            Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2
            Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
        Catch ex As Exception
            If HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Reads every editor back into freshly fetched setting rows and saves them. It returns True
    ''' only when the update and any encryption change both complete inside the transaction.
    ''' </summary>
    Private Function SaveSetting() As Boolean
        Try
            SaveSetting = False
            Dim finalState As Boolean
            Dim SD As New dsClSetting._SettingDataTable
            ' The rows are fetched again rather than reused, and each one is matched to its editor
            ' by tab name and control name.
            SD = SettingService.GetSettingByType("BNDRATING")
            Dim ctrlName As String = ""
            For n As Integer = 0 To SD.Rows.Count - 1
                ctrlName = "Ctrl" & SD.Item(n).S_Name
                Dim tp As DevExpress.XtraTab.XtraTabPage
                tp = CType(TabMain.Controls("TabCategory" & SD.Item(n).S_SC_ID.ToString), DevExpress.XtraTab.XtraTabPage)

                Select Case SD.Item(n).S_ST_ID
                    Case 1 'Textbox
                        SD.Item(n).S_Value = CType(tp.Controls.Item(ctrlName), DevExpress.XtraEditors.TextEdit).Text
                    Case 2 'TextboxAcceptNumericOnly
                        SD.Item(n).S_Value = CType(tp.Controls.Item(ctrlName), DevExpress.XtraEditors.TextEdit).Text
                    Case 3 'Checkbox
                        ' A checkbox is stored as its Checked value; DataEncryption is also
                        ' written explicitly as "True" or "False" and records finalState for the
                        ' comparison below.
                        SD.Item(n).S_Value = CType(tp.Controls.Item(ctrlName), DevExpress.XtraEditors.CheckEdit).Checked
                        If SD.Item(n).S_Name = "DataEncryption" Then
                            If CType(tp.Controls.Item(ctrlName), DevExpress.XtraEditors.CheckEdit).CheckState = CheckState.Checked Then
                                finalState = True
                                SD.Item(n).S_Value = "True"
                            ElseIf CType(tp.Controls.Item(ctrlName), DevExpress.XtraEditors.CheckEdit).CheckState = CheckState.Unchecked Then
                                finalState = False
                                SD.Item(n).S_Value = "False"
                            End If
                        End If
                    Case 4 'WindowsDate
                        ' Dates are written back in the same g_DefaultDateFormatString format that
                        ' LoadSettingData parses.
                        SD.Item(n).S_Value = Format(CType(tp.Controls.Item(ctrlName), DevExpress.XtraEditors.DateEdit).DateTime, g_DefaultDateFormatString)
                    Case 5 'WindowsDirectory
                        SD.Item(n).S_Value = CType(tp.Controls.Item(ctrlName), DevExpress.XtraEditors.ButtonEdit).Text
                    Case 6 'ComboBox
                        SD.Item(n).S_Value = CType(tp.Controls.Item(ctrlName), DevExpress.XtraEditors.LookUpEdit).EditValue.ToString
                    Case 7 'TextArea
                        SD.Item(n).S_Value = CType(tp.Controls.Item(ctrlName), DevExpress.XtraEditors.MemoEdit).EditValue.ToString
                    Case 8 'WindowsDirectory
                        SD.Item(n).S_Value = CType(tp.Controls.Item(ctrlName), DevExpress.XtraEditors.ButtonEdit).Text
                    Case 9 'Password
                        ' The password text is encrypted through the service before storing, which
                        ' mirrors the decryption done on load.
                        Dim pass As String = SettingService.EncryptString(CType(tp.Controls.Item(ctrlName), DevExpress.XtraEditors.TextEdit).EditValue.ToString, "YOUR_ENCRYPTION_KEY")
                        SD.Item(n).S_Value = pass
                End Select
            Next
            ' The setting update and the encryption change run in one transaction scope, so
            ' neither is committed unless the scope is completed.
            Using scope As New TransactionScope
                Try
                    SettingService.UpdateSettingByType("BNDRATING", SD)
                    ' Runs only when the checkbox changed: from on to off it calls with 1, and
                    ' from off to on it calls with 0.
                    If bEncryptionState <> finalState Then
                        If bEncryptionState = True And finalState = False Then
                            UtilityService.PerformEncryptionDecryption(1)
                        ElseIf bEncryptionState = False And finalState = True Then
                            UtilityService.PerformEncryptionDecryption(0)
                        End If
                    End If

                    ' The scope is completed only after both service calls have returned without
                    ' error.
                    scope.Complete()
                    SaveSetting = True
                Catch ex As Exception
                    ' On failure the function reports False, and the exception goes up to the
                    ' outer handler.
                    SaveSetting = False
                    scope.Dispose()
                    Throw
                End Try
            End Using
        Catch ex As Exception
            ' The cursor is reset before the exception policy decides whether to rethrow; if it
            ' does not rethrow, SaveSetting returns False.
            Me.Cursor = Cursors.Default
            If HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function
#End Region

#Region " EVENT "
    ''' <summary>
    ''' Asks for confirmation, saves, and closes the form only when SaveSetting returns True;
    ''' otherwise the form stays open.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Try
            If MessageBox.Show(MYLanguage.Str_AreYouSureSave, MYLanguage.Hdr_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                If SaveSetting() = True Then
                    MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            If HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Creates one tab per translated settings category, then builds the editors, so the tabs exist
    ''' before LoadSettingData looks them up by name.
    ''' </summary>
    Private Sub FormBloombergAIMSetting_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim SC As New dsClSetting._SettingCategoryDataTable
            SC = SettingService.Get_SettingCategoryByType("BNDRATING")
            For n As Integer = 0 To SC.Rows.Count - 1
                SC.Item(n).SC_Title = ModClientUtility.ConvertDataLanguage(SC.Item(n).SC_Title)
            Next

            Dim i As Integer = 0
            For i = 0 To SC.Rows.Count - 1
                Dim tpg As New DevExpress.XtraTab.XtraTabPage
                With tpg
                    .Text = SC.Item(i).SC_Title
                    .Name = "TabCategory" & SC.Item(i).SC_ID
                    ' The starting layout cursor for each tab: x = 300 and y = 10.
                    .Tag = "300,10"
                End With
                TabMain.TabPages.Add(tpg)
            Next
            LoadSettingData()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
#End Region
End Class
