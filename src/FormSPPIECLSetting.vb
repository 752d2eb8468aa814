' Builds a settings form at run time from the rows of the "ECLRAM" setting type and writes the
' edited values back. On load, one tab page is made per setting category. LoadSettingData then
' places a label and an editor for each setting row on its category's page, picking the editor by
' S_ST_ID and laying rows out with a position string kept in each page's Tag. SaveSetting fetches
' the same rows again, finds each editor by its "Ctrl" name, copies its value into the row and
' saves the table inside a transaction. The DataEncryption value read at load is compared with the
' saved one to decide whether an encryption or decryption run is started.
#Region "----- Imports -----"
Imports FendarenServiceRef
Imports FendarenCommonLib
Imports System.IO
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Spreadsheet
Imports DevExpress
Imports System.Globalization
Imports System.Data.SqlClient
#End Region

Public Class FormSPPIECLSetting
    ''' <summary>
    ''' DataEncryption value as loaded; SaveSetting compares it with the new check state to pick the
    ''' conversion to run. It stays False if no such row is loaded.
    ''' </summary>
    Private bEncryptionState As Boolean = False

#Region "------ UI Language ----"
    Private Sub ApplyUIText()
        Text = MYLanguage.Hdr_SPPIECLSetting
        LblTitle.Text = MYLanguage.Hdr_SPPIECLSetting

        BtnOK.Text = MYLanguage.Btn_Save

        BtnOK.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
    End Sub
#End Region

    Public Sub New()
        InitializeComponent()
        ApplyUIText()
    End Sub

    ''' <summary>
    ''' Reads one field of an "x,y" position string such as a page Tag: index 0 is the x anchor and
    ''' index 1 the running y. The field is converted implicitly to Integer, so "300,10" with index
    ''' 1 gives 10.
    ''' </summary>
    Private Function GetValue(ByVal Str As String, ByVal Index As Integer) As Integer
        Return Str.Split(","c)(Index)
    End Function

    ''' <summary>
    ''' Replaces one field and writes the string back through ByRef, so passing a page's Tag updates
    ''' the page itself. Only the first two fields are rebuilt; "300,10" with index 1 and value 37
    ''' becomes "300,37".
    ''' </summary>
    Private Sub SetValue(ByRef Str As Object, ByVal Index As Integer, ByVal Value As Integer)
        Dim ArrStr As String()
        ArrStr = Str.ToString.Split(","c)
        ArrStr(Index) = Value
        Str = ArrStr(0) + "," + ArrStr(1)
    End Sub

    ''' <summary>
    ''' Click handler for file-path editors: the chosen file goes into the editor that raised the
    ''' click. A cancelled dialog leaves FileName empty, so the old text stays.
    ''' </summary>
    Private Sub BrowseHandler(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim dlgOpen As New OpenFileDialog
            Dim sFileName As String

            dlgOpen.ShowDialog()

            sFileName = dlgOpen.FileName

            If sFileName <> "" Then
                CType(sender, ButtonEdit).Text = sFileName
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Only warns when the DataEncryption box is checked or unchecked; the conversion itself runs
    ''' in SaveSetting after the save. Every check box shares this handler, and the others are
    ''' skipped through their Tag, which holds the setting name.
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
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Folder version of BrowseHandler; a path picked here is stored with a trailing backslash.
    ''' </summary>
    Private Sub FolderBrowserHandler(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim dlgOpen As New FolderBrowserDialog
            Dim sPath As String

            dlgOpen.ShowDialog()

            sPath = dlgOpen.SelectedPath

            If sPath <> "" Then
                CType(sender, ButtonEdit).Text = sPath & "\"
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Needs the category pages to exist already, since each row finds its page by "TabCategory"
    ''' plus S_SC_ID; the Load handler creates them before calling this.
    ''' </summary>
    Private Sub LoadSettingData()
        Try
            '-- Local Variable --'
            Dim dtSetting As New RS_Setting.dsClSetting._SettingDataTable
            Dim xtraTabPg As DevExpress.XtraTab.XtraTabPage
            Dim ctlControl As Control

            '-- Get Data --'
            dtSetting = FendarenServices.SettingService.GetSettingByType("ECLRAM")

            '-- Update Name & Caption --'
            For i As Integer = 0 To dtSetting.Rows.Count - 1
                ' The shown title is built from S_Name after language conversion, not from the
                ' stored S_Title.
                dtSetting(i).S_Title = ConvertDataLanguage(dtSetting(i).S_Name)
                dtSetting(i).S_CaptionLine = ConvertDataLanguage(dtSetting(i).S_CaptionLine)
            Next

            '-- Display Data into Setting Controls --'
            Dim iExtraHeight As Integer = 0
            ctlControl = New Control

            For iloop As Integer = 0 To dtSetting.Rows.Count - 1

                ' If a row's category has no page, xtraTabPg is Nothing and reading its Tag
                ' throws, which ends the whole load in the handler below.
                xtraTabPg = TabMain.Controls("TabCategory" & dtSetting(iloop).S_SC_ID)

                ' S_ST_ID chooses the editor type; SaveSetting reads each type back with the
                ' matching cast, so both Select blocks must stay in step.
                Select Case dtSetting(iloop).S_ST_ID
                    '-- Text --'
                    Case 1
                        ctlControl = New TextEdit
                        DirectCast(ctlControl, TextEdit).Text = dtSetting(iloop).S_Value

                        '-- Password --'
                    Case 2
                        ctlControl = New TextEdit
                        DirectCast(ctlControl, TextEdit).Text = dtSetting(iloop).S_Value
                        DirectCast(ctlControl, TextEdit).Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric

                        '-- Boolean --'
                    Case 3
                        ctlControl = New CheckEdit

                        ' S_Value is converted with CType, so it must hold text such as "True" or
                        ' "False", which is the form SaveSetting writes back.
                        DirectCast(ctlControl, CheckEdit).Checked = CType(dtSetting(iloop).S_Value, Boolean)
                        ctlControl.Text = ""

                        ' The handler is attached only after Checked is set, so loading the stored
                        ' value raises no warning; the Tag lets CheckedHandler recognise the
                        ' DataEncryption box.
                        ctlControl.Tag = dtSetting(iloop).S_Name
                        ' if checkstate encryption changed/check uncheck
                        AddHandler DirectCast(ctlControl, CheckEdit).CheckStateChanged, AddressOf CheckedHandler

                        If dtSetting(iloop).S_Name = "DataEncryption" Then
                            bEncryptionState = dtSetting(iloop).S_Value
                        End If
                        '-- Date --'
                    Case 4
                        ctlControl = New DevExpress.XtraEditors.DateEdit

                        Try
                            ' The stored date must match g_DefaultDateFormatString in the
                            ' g_DefaultLocalization culture; if parsing fails a message is shown
                            ' and the editor keeps its default date, which a later save writes
                            ' back.
                            DirectCast(ctlControl, DateEdit).DateTime = DateTime.ParseExact(dtSetting(iloop).S_Value, g_DefaultDateFormatString, New System.Globalization.CultureInfo(g_DefaultLocalization))
                        Catch exDate As Exception
                            MessageBox.Show(MYLanguage.Str_ErrorLoadDateFormat)
                        End Try

                        '-- Browse --'
                    Case 5
                        ctlControl = New ButtonEdit
                        DirectCast(ctlControl, ButtonEdit).Text = dtSetting(iloop).S_Value
                        AddHandler DirectCast(ctlControl, ButtonEdit).ButtonClick, AddressOf BrowseHandler

                        '-- Combo Box --'
                    Case 6
                        ctlControl = New DevExpress.XtraEditors.LookUpEdit
                        Dim dtSettingOption As New RS_Setting.dsClSetting._SettingOptionDataTable

                        ' Options are fetched per setting name; EditValue is matched against
                        ' SO_Value, while the translated SO_Title is what the user sees.
                        dtSettingOption = FendarenServices.SettingService.GetSettingOption(dtSetting(iloop).S_Name)
                        For i As Integer = 0 To dtSettingOption.Rows.Count - 1
                            dtSettingOption(i).SO_Title = ConvertDataLanguage(dtSettingOption(i).SO_Title)
                        Next

                        DirectCast(ctlControl, LookUpEdit).Properties.DisplayMember = "SO_Title"
                        DirectCast(ctlControl, LookUpEdit).Properties.ValueMember = "SO_Value"
                        DirectCast(ctlControl, LookUpEdit).Properties.DataSource = dtSettingOption
                        DirectCast(ctlControl, LookUpEdit).Properties.Columns.Add(New LookUpColumnInfo("SO_Title", 150, MYLanguage.Col_Title))
                        DirectCast(ctlControl, LookUpEdit).Properties.Columns.Add(New LookUpColumnInfo("SO_Value", 50, MYLanguage.Col_Value))
                        DirectCast(ctlControl, LookUpEdit).EditValue = dtSetting(iloop).S_Value

                        BestFitColumns(ctlControl)

                        '-- Multiline Text Box --'
                    Case 7
                        ctlControl = New MemoEdit
                        DirectCast(ctlControl, MemoEdit).Text = dtSetting(iloop).S_Value
                        ' A memo is taller than one text line, so its height beyond 20 px is added
                        ' to this row's step below.
                        iExtraHeight = DirectCast(ctlControl, MemoEdit).Height - 20

                        '-- Folder Path --'
                    Case 8
                        ctlControl = New ButtonEdit
                        DirectCast(ctlControl, ButtonEdit).Text = dtSetting(iloop).S_Value
                        AddHandler DirectCast(ctlControl, ButtonEdit).ButtonClick, AddressOf FolderBrowserHandler

                        '-- Write only Password --'
                    Case 9
                        ctlControl = New TextEdit
                        DirectCast(ctlControl, TextEdit).Properties.PasswordChar = "*"c
                        ' The stored value is decrypted for display with the same key string
                        ' SaveSetting passes to EncryptString, so the two calls must stay paired.
                        ctlControl.Text = FendarenServices.SettingService.DecryptString(dtSetting(iloop).S_Value, "ENCRYPTION_KEY_PLACEHOLDER")
                End Select

                ' A non-blank caption line adds a bold heading at y-2 and pushes the row down by
                ' 20 px.
                If Trim(dtSetting(iloop).S_CaptionLine) <> "" Then
                    Dim lblCaption As New Label
                    lblCaption.Width = 500
                    lblCaption.Height = 20
                    lblCaption.AutoSize = False
                    Dim xfont As New System.Drawing.Font("Arial", 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
                    lblCaption.Font = xfont
                    lblCaption.Text = dtSetting(iloop).S_CaptionLine
                    lblCaption.Top = GetValue(xtraTabPg.Tag, 1) - 2
                    lblCaption.Left = 5
                    xtraTabPg.Controls.Add(lblCaption)
                    SetValue(xtraTabPg.Tag, 1, GetValue(xtraTabPg.Tag, 1) + 20)
                End If

                ' Labels sit at the x anchor minus 275 and editors at minus 75, so with the anchor
                ' 300 the label is at x=25 and the editor at x=225, the label 2 px lower than its
                ' editor.
                Dim lblLabel As New Label With {
                    .Text = dtSetting(iloop).S_Title,
                    .Left = GetValue(xtraTabPg.Tag, 0) - 275,
                    .Top = GetValue(xtraTabPg.Tag, 1) + 2
                }

                lblLabel.SendToBack()
                lblLabel.AutoSize = True

                xtraTabPg.Controls.Add(lblLabel)

                ctlControl.Left = GetValue(xtraTabPg.Tag, 0) - 75
                ctlControl.Top = GetValue(xtraTabPg.Tag, 1)
                ctlControl.Width = 300
                ' "Ctrl" plus S_Name is the only key SaveSetting has to find this editor again on
                ' its page.
                ctlControl.Name = "Ctrl" & dtSetting(iloop).S_Name
                xtraTabPg.Controls.Add(ctlControl)

                iExtraHeight = iExtraHeight + 2
                ' Each row moves y down by 27 px plus any memo extra height; starting at 10, rows
                ' sit at 10, 37, 64 and so on.
                SetValue(xtraTabPg.Tag, 1, GetValue(xtraTabPg.Tag.ToString, 1) + 25 + iExtraHeight)
                ' Cleared so a memo's extra height moves only the rows after it once.
                iExtraHeight = 0

                ' The separator is drawn 2 px above the next row's y, which then moves down 3 px;
                ' a y of 37 puts the line at 35 and the next row at 40.
                If dtSetting(iloop).S_PutLineAfter = 1 Then
                    Dim lblHorizontalLine As New Label
                    lblHorizontalLine.Width = 500
                    lblHorizontalLine.Height = 1
                    lblHorizontalLine.AutoSize = False
                    lblHorizontalLine.Text = ""
                    lblHorizontalLine.BackColor = Color.Black
                    lblHorizontalLine.Top = GetValue(xtraTabPg.Tag.ToString, 1) - 2
                    lblHorizontalLine.Left = 5
                    xtraTabPg.Controls.Add(lblHorizontalLine)
                    SetValue(xtraTabPg.Tag, 1, GetValue(xtraTabPg.Tag.ToString, 1) + 3)
                End If

                ' Once any page's y passes 300, the form grows to stay 300 px taller than that y;
                ' y=340 with a 500 px form makes it 640. It never shrinks here.
                If GetValue(xtraTabPg.Tag.ToString, 1) > 300 AndAlso Height < (GetValue(xtraTabPg.Tag.ToString, 1) + 300) Then
                    Me.Height = GetValue(xtraTabPg.Tag.ToString, 1) + 300
                End If
            Next

            '-- Assign Location --'
            Top = CInt((Screen.PrimaryScreen.WorkingArea.Height - Height) / 2)
            ' With the Top line above, centres the form on the primary screen's working area after
            ' any growth in the loop.
            Left = CInt((Screen.PrimaryScreen.WorkingArea.Width - Width) / 2)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the update and any encryption change both finished and the scope was
    ''' completed; errors go to the presentation policy and otherwise leave the default False.
    ''' </summary>
    Private Function SaveSetting() As Boolean
        Try
            SaveSetting = False

            '-- Local Variable --'
            Dim dtSetting As New RS_Setting.dsClSetting._SettingDataTable

            '-- Get Data --'
            dtSetting = FendarenServices.SettingService.GetSettingByType("ECLRAM")

            Dim icounter As Integer
            Dim sControlName As String = ""
            Dim xtraTabPg As DevExpress.XtraTab.XtraTabPage
            Dim bNewEncryptionState As Boolean = False

            ' Rows are fetched again, not reused from the load, so this assumes the same names and
            ' types come back; a row without a matching control makes its cast fail and abandons
            ' the save.
            For icounter = 0 To dtSetting.Rows.Count - 1
                sControlName = "Ctrl" & dtSetting(icounter).S_Name
                xtraTabPg = TabMain.Controls("TabCategory" & dtSetting(icounter).S_SC_ID)

                Select Case dtSetting(icounter).S_ST_ID

                    '-- Text --'
                    Case 1
                        dtSetting(icounter).S_Value = CType(xtraTabPg.Controls(sControlName), TextEdit).Text

                        '-- Password --'
                    Case 2
                        dtSetting(icounter).S_Value = CType(xtraTabPg.Controls(sControlName), TextEdit).Text

                        '-- Boolean --'
                    Case 3
                        ' Checked is stored as the string "True" or "False"; for DataEncryption
                        ' the value is set explicitly below and the new state recorded.
                        dtSetting(icounter).S_Value = CType(xtraTabPg.Controls(sControlName), CheckEdit).Checked

                        If dtSetting(icounter).S_Name = "DataEncryption" Then
                            If CType(xtraTabPg.Controls(sControlName), CheckEdit).CheckState = CheckState.Checked Then
                                bNewEncryptionState = True
                                dtSetting(icounter).S_Value = "True"

                            ElseIf CType(xtraTabPg.Controls(sControlName), CheckEdit).CheckState = CheckState.Unchecked Then
                                bNewEncryptionState = False
                                dtSetting(icounter).S_Value = "False"
                            End If
                        End If

                        '-- Date --'
                    Case 4
                        ' Uses the same pattern as ParseExact at load, so the value reads back the
                        ' same way.
                        dtSetting(icounter).S_Value = Format(CType(xtraTabPg.Controls(sControlName), DateEdit).DateTime, g_DefaultDateFormatString)

                        '-- Browse --'
                    Case 5
                        dtSetting(icounter).S_Value = CType(xtraTabPg.Controls(sControlName), ButtonEdit).Text

                        '-- Combo Box --'
                    Case 6
                        ' With nothing selected EditValue is Nothing and ToString throws,
                        ' abandoning the save.
                        dtSetting(icounter).S_Value = CType(xtraTabPg.Controls(sControlName), LookUpEdit).EditValue.ToString

                        '-- Multiline Text Box --'
                    Case 7
                        dtSetting(icounter).S_Value = CType(xtraTabPg.Controls(sControlName), MemoEdit).EditValue.ToString

                        '-- Folder Path --'
                    Case 8
                        dtSetting(icounter).S_Value = CType(xtraTabPg.Controls(sControlName), ButtonEdit).Text

                        '-- Write only Password --'
                    Case 9
                        ' Encrypted with the same key string used for decryption at load.
                        dtSetting(icounter).S_Value = FendarenServices.SettingService.EncryptString(CType(xtraTabPg.Controls(sControlName), TextEdit).EditValue.ToString, "ENCRYPTION_KEY_PLACEHOLDER")
                End Select
            Next

            ' The update and any encryption run commit together only if scope.Complete is reached;
            ' on an exception the scope is disposed without completing, rolling back whatever
            ' enlisted in it, and the error goes to the outer handler.
            Using scope As New Transactions.TransactionScope
                Try
                    FendarenServices.SettingService.UpdateSettingByType("ECLRAM", dtSetting)
                    ' Going from on to off calls PerformEncryptionDecryption with 1, off to on
                    ' calls it with 0, and an unchanged state runs neither.
                    If bEncryptionState <> bNewEncryptionState Then
                        If bEncryptionState And Not bNewEncryptionState Then
                            FendarenServices.UtilityService.PerformEncryptionDecryption(1)

                        ElseIf Not bEncryptionState And bNewEncryptionState Then
                            FendarenServices.UtilityService.PerformEncryptionDecryption(0)

                        End If
                    End If

                    scope.Complete()
                    SaveSetting = True
                Catch ex As Exception
                    SaveSetting = False
                    scope.Dispose()
                    Throw
                End Try
            End Using
        Catch ex As Exception
            Me.Cursor = Cursors.Default

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        Try
            ' Saving runs only after confirmation, and the form closes only when SaveSetting
            ' returns True, so a failed save leaves the edits on screen.
            If MessageBox.Show(MYLanguage.Str_AreYouSureSave, MYLanguage.Hdr_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                If SaveSetting() Then
                    MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Close()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Builds the category pages first because LoadSettingData finds them by name; all load errors
    ''' go to the presentation policy.
    ''' </summary>
    Private Sub FormBloombergAIMSetting_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            '-- Local Variable --'
            Dim dtSettingCategory As New RS_Setting.dsClSetting._SettingCategoryDataTable

            dtSettingCategory = FendarenServices.SettingService.Get_SettingCategoryByType("ECLRAM")
            For i As Integer = 0 To dtSettingCategory.Rows.Count - 1
                dtSettingCategory(i).SC_Title = ConvertDataLanguage(dtSettingCategory(i).SC_Title)
            Next

            For iLoop As Integer = 0 To dtSettingCategory.Rows.Count - 1
                ' The Tag "300,10" starts this page's layout with x anchor 300 and y 10, and is
                ' updated as rows are added.
                Dim xtraTabPg As New DevExpress.XtraTab.XtraTabPage With {
                    .Text = dtSettingCategory(iLoop).SC_Title,
                    .Name = "TabCategory" & dtSettingCategory(iLoop).SC_ID,
                    .Tag = "300,10"
                }
                TabMain.TabPages.Add(xtraTabPg)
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
