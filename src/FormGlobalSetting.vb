' Builds the global settings window at run time from the service's "GLOBAL" setting rows, and
' writes the edited values back. On load, one tab page is made per setting category, named
' "TabCategory" plus the category ID. Each tab's Tag holds an "x,y" layout cursor, starting at
' "300,10". LoadSettingData then adds a title label and an editor for each row, chosen by the
' row's type code, and moves that tab's y cursor down. SaveSetting fetches the rows again, finds
' each editor by the name "Ctrl" plus the setting name on the row's tab, and sends the updated
' table to the service. BtnOK_Click runs the save and reads m_SaveFailed to decide whether to
' report success and close.
Imports System.Globalization
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraTab
Imports FendarenCommonLib.MdlGlobal
Imports FendarenServiceRef

Public Class FormGlobalSetting
#Region "PROTECTED SUB"
    ''' <summary>
    ''' Replaces the designer captions with text from MYLanguage, so it must run after
    ''' InitializeComponent.
    ''' </summary>
    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Hdr_GlobalSetting

        Me.LblTitle.Text = MYLanguage.Hdr_GlobalSetting

        Me.BtnOK.Text = MYLanguage.Btn_Save

        Me.BtnOK.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
    End Sub
#End Region

#Region "CONSTRUCTOR , DESTRUCTOR , AND FORM HANDLER"
    Sub New()
        InitializeComponent()
        ApplyUIText()
    End Sub

#End Region

#Region "PRIVATE SUB"
    ''' <summary>
    ''' Set to False at the start of SaveSetting and to True only in its exception handler.
    ''' BtnOK_Click reads it because SaveSetting reports failure through this flag, not by throwing.
    ''' </summary>
    Private m_SaveFailed As Boolean

    ''' <summary>
    ''' Reads one comma-separated integer from a tab's layout Tag. Index 0 is x and index 1 is y, so
    ''' "300,10" with index 1 gives 10. A missing part or a non-numeric part throws.
    ''' </summary>
    Private Function GetValue(ByVal Str As String, ByVal Index As Integer) As Integer

        Return CInt(Str.Split(CChar(","))(Index))

    End Function

    ''' <summary>
    ''' Rebuilds the tag as "x,y" from the first two parts after replacing one of them. Str is
    ''' ByRef, so the caller's Tag is reassigned. Any parts after the second are dropped.
    ''' </summary>
    Private Sub SetValue(ByRef Str As Object, ByVal Index As Integer, ByVal Value As Integer)

        Dim tmpString As String
        Dim tmpTextArray As String()

        tmpString = Str.ToString
        tmpTextArray = tmpString.Split(CChar(","))
        tmpTextArray(Index) = CStr(Value)
        Str = tmpTextArray(0) + "," + tmpTextArray(1)

    End Sub

    Private Sub BrowseHandler(ByVal sender As Object, ByVal e As EventArgs)

        Try

            Dim tmpOpenFileDialog As New OpenFileDialog

            tmpOpenFileDialog.ShowDialog()

            ' A cancelled dialog leaves FileName empty, so the editor keeps its current text.
            If tmpOpenFileDialog.FileName <> "" Then CType(sender, ButtonEdit).Text = tmpOpenFileDialog.FileName

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub FolderBrowserHandler(ByVal sender As Object, ByVal e As EventArgs)

        Try

            Dim tmpFolderBrowserDialog As New FolderBrowserDialog

            tmpFolderBrowserDialog.ShowDialog()

            ' The trailing backslash means a chosen folder is always stored ending in a separator.
            If tmpFolderBrowserDialog.SelectedPath <> "" Then CType(sender, ButtonEdit).Text = tmpFolderBrowserDialog.SelectedPath & "\"

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub


    Private Sub LoadSettingData()

        Try

            ' ** Get Setting Data
            Dim tmpSettingDataTable As New RS_Setting.dsClSetting._SettingDataTable
            ' Each row carries its category (S_SC_ID), type code (S_ST_ID), name, value and layout
            ' flags.
            tmpSettingDataTable = FendarenServices.SettingService.GetSettingByType("GLOBAL")

            ' ** Loop data and translate
            For i As Integer = 0 To tmpSettingDataTable.Rows.Count - 1
                ' The title shown beside the editor comes from the translated setting name, not
                ' from any stored title.
                tmpSettingDataTable(i).S_Title = ConvertDataLanguage(tmpSettingDataTable(i).S_Name)
                tmpSettingDataTable(i).S_CaptionLine = ConvertDataLanguage(tmpSettingDataTable(i).S_CaptionLine)
            Next

            ' ** Variable control heigth selisih
            Dim tmpHeight As Integer = 0
            ' ** Loop data and create controls
            Dim tmpControl As New Control
            ' The tab is found by the name given in FormGlobalSetting_Load, so the category tabs
            ' must exist before this runs.
            Dim tmpTabPage As XtraTabPage
            For i As Integer = 0 To tmpSettingDataTable.Rows.Count - 1

                ' ** Find tabpage
                tmpTabPage = CType(TabMain.Controls("TabCategory" & tmpSettingDataTable(i).S_SC_ID), XtraTabPage)

                ' The same type codes choose the read-back in SaveSetting, so the two Select
                ' blocks must stay matched.
                Select Case tmpSettingDataTable(i).S_ST_ID
                    Case 1 ' ** ALPHANUMERIC
                        tmpControl = New TextEdit
                        CType(tmpControl, TextEdit).Text = tmpSettingDataTable(i).S_Value

                    Case 2 ' ** NUMERIC
                        tmpControl = New TextEdit
                        CType(tmpControl, TextEdit).Text = tmpSettingDataTable(i).S_Value
                        CType(tmpControl, TextEdit).Properties.Mask.MaskType = MaskType.Numeric

                    Case 3 ' ** BOOLEAN
                        tmpControl = New CheckEdit
                        ' CBool accepts strings such as "True" or "False" and numeric strings,
                        ' with any non-zero number counting as True. Other text throws and is
                        ' handled by the outer Catch.
                        CType(tmpControl, CheckEdit).Checked = CBool(tmpSettingDataTable(i).S_Value)
                        ' The check box has no text of its own because the title label beside it
                        ' names the setting.
                        tmpControl.Text = ""

                    Case 4 ' ** DATETIME
                        tmpControl = New DateEdit
                        Try
                            ' If parsing fails, the user gets a message and the editor does not
                            ' hold the stored date. The editor is left empty, and SaveSetting
                            ' keeps the stored value while it stays empty.
                            CType(tmpControl, DateEdit).DateTime = Date.ParseExact(tmpSettingDataTable(i).S_Value, g_DefaultDateFormatString, New CultureInfo(g_DefaultLocalization))
                        Catch ex As Exception
                            CType(tmpControl, DateEdit).EditValue = Nothing
                            MessageBox.Show(MYLanguage.Str_ErrorLoadDateFormat)
                        End Try

                    Case 5 ' ** FILE PATH
                        tmpControl = New ButtonEdit
                        CType(tmpControl, ButtonEdit).Text = tmpSettingDataTable(i).S_Value
                        AddHandler CType(tmpControl, ButtonEdit).ButtonClick, AddressOf BrowseHandler

                    Case 6 ' ** COMBO LIST
                        tmpControl = New LookUpEdit
                        ' Three named settings take their choices from a table query. Every other
                        ' combo setting takes its choices from the service's option list.
                        If tmpSettingDataTable(i).S_Name.ToString = "GlobalCurrency" Or tmpSettingDataTable(i).S_Name.ToString = "BenchmarkIndex" Or tmpSettingDataTable(i).S_Name.ToString = "RSDefaultExchange" Then
                            Dim tmpStrQFrom As String = ""
                            If tmpSettingDataTable(i).S_Name.ToString = "BenchmarkIndex" Then
                                tmpStrQFrom = "BoAAAIndexSdf@qIndexBenchmark@Description"
                            ElseIf tmpSettingDataTable(i).S_Name.ToString = "GlobalCurrency" Then
                                tmpStrQFrom = "aaAAACurrencySdf@qCurrencyCode@CurrencyName"
                            ElseIf tmpSettingDataTable(i).S_Name.ToString = "RSDefaultExchange" Then
                                tmpStrQFrom = "aaAAAExchangeSdf@qExchgCode@ExchgName"

                            End If
                            ' Each fixed spec splits into three parts: a table or view name, the
                            ' value column and the display column. The spec for any other name is
                            ' empty, which splits into a single part, so it is skipped by the
                            ' length check.
                            Dim tmpArrayString() As String = tmpStrQFrom.Split("@"c)
                            If tmpArrayString.Length = 3 Then
                                Dim ds As DataSet = FendarenServices.CommonService.RunQuery("Select * from " & tmpArrayString(0).ToString)
                                If ds.Tables.Count > 0 Then
                                    CType(tmpControl, LookUpEdit).Properties.DisplayMember = tmpArrayString(2)
                                    CType(tmpControl, LookUpEdit).Properties.ValueMember = tmpArrayString(1)
                                    CType(tmpControl, LookUpEdit).Properties.DataSource = ds.Tables(0)

                                    CType(tmpControl, LookUpEdit).Properties.Columns.Add(New LookUpColumnInfo(tmpArrayString(2), 150, MYLanguage.Col_Title))
                                    CType(tmpControl, LookUpEdit).Properties.Columns.Add(New LookUpColumnInfo(tmpArrayString(1), 50, MYLanguage.Col_Value))
                                End If
                                ' The stored value is assigned even when the query returned no
                                ' table, in which case the lookup has no rows to match it.
                                CType(tmpControl, LookUpEdit).EditValue = tmpSettingDataTable(i).S_Value
                            End If
                        Else
                            ' ** Get Option
                            Dim tmpSettingOptionDataTable As New RS_Setting.dsClSetting._SettingOptionDataTable
                            tmpSettingOptionDataTable = FendarenServices.SettingService.GetSettingOption(tmpSettingDataTable(i).S_Name)
                            ' ** Loop data and translate
                            For j As Integer = 0 To tmpSettingOptionDataTable.Rows.Count - 1
                                tmpSettingOptionDataTable(j).SO_Title = ConvertDataLanguage(tmpSettingOptionDataTable(j).SO_Title)
                            Next

                            ' ** Set data to control
                            CType(tmpControl, LookUpEdit).Properties.DisplayMember = "SO_Title"
                            CType(tmpControl, LookUpEdit).Properties.ValueMember = "SO_Value"
                            CType(tmpControl, LookUpEdit).Properties.DataSource = tmpSettingOptionDataTable
                            CType(tmpControl, LookUpEdit).Properties.Columns.Add(New LookUpColumnInfo("SO_Title", 150, MYLanguage.Col_Title))
                            CType(tmpControl, LookUpEdit).Properties.Columns.Add(New LookUpColumnInfo("SO_Value", 50, MYLanguage.Col_Value))
                            CType(tmpControl, LookUpEdit).EditValue = tmpSettingDataTable(i).S_Value
                        End If
                        BestFitColumns(tmpControl)


                    Case 7 ' ** MEMO
                        tmpControl = New MemoEdit
                        CType(tmpControl, MemoEdit).Text = tmpSettingDataTable(i).S_Value
                        ' A memo is taller than a single-line editor. The extra height beyond 20
                        ' is carried into the y advance for this row.
                        tmpHeight = tmpControl.Height - 20
                    Case 8 ' ** Folder Path
                        tmpControl = New ButtonEdit
                        CType(tmpControl, ButtonEdit).Text = tmpSettingDataTable(i).S_Value
                        AddHandler CType(tmpControl, ButtonEdit).ButtonClick, AddressOf FolderBrowserHandler
                    Case Else
                        ' Rows with an unknown type get no label or editor, and SaveSetting skips
                        ' them too, so their values are sent back unchanged.
                        Continue For
                End Select

                ' ** Check Caption Line
                If Trim((tmpSettingDataTable(i).S_CaptionLine)) <> "" Then
                    ' ** Add Line Before Label Caption.
                    Dim tmpCaptionLine As New Label
                    ' A caption row is drawn 2 pixels above the current y, and y then moves down
                    ' 20 pixels so the setting sits below it.
                    tmpCaptionLine.Width = 500
                    tmpCaptionLine.Height = 20
                    tmpCaptionLine.AutoSize = False
                    Dim tmpFont As Font
                    tmpFont = New System.Drawing.Font("Arial", 12, FontStyle.Bold Or FontStyle.Regular, GraphicsUnit.Pixel, 0)
                    tmpCaptionLine.Font = tmpFont
                    tmpCaptionLine.Text = tmpSettingDataTable(i).S_CaptionLine
                    tmpCaptionLine.Top = GetValue(tmpTabPage.Tag, 1) - 2
                    tmpCaptionLine.Left = 5
                    tmpTabPage.Controls.Add(tmpCaptionLine)

                    SetValue(tmpTabPage.Tag, 1, GetValue(tmpTabPage.Tag, 1) + 20)
                End If

                ' ** Add next to the control
                Dim tmpLblTitle As New Label
                tmpLblTitle.Text = tmpSettingDataTable(i).S_Title
                ' With the starting tag "300,10", the title goes at x 25, y 12, and the editor
                ' goes at x 235, y 10 with a width of 330.
                tmpLblTitle.Left = GetValue(tmpTabPage.Tag, 0) - 275
                tmpLblTitle.Top = GetValue(tmpTabPage.Tag, 1) + 2
                tmpLblTitle.SendToBack()
                tmpLblTitle.AutoSize = True
                tmpTabPage.Controls.Add(tmpLblTitle)

                tmpControl.Left = GetValue(tmpTabPage.Tag, 0) - 65
                tmpControl.Top = GetValue(tmpTabPage.Tag, 1)
                tmpControl.Width = 330
                ' SaveSetting finds the editor again by this name, so names must stay unique
                ' within a tab.
                tmpControl.Name = "Ctrl" & tmpSettingDataTable(i).S_Name

                ' The GlobalID editor always shows the current company ID and cannot be changed.
                ' If it is a text editor, SaveSetting writes that ID back.
                If tmpSettingDataTable(i).S_Name = "GlobalID" Then tmpControl.Text = g_CurrentCompanyID : tmpControl.Enabled = False
                tmpTabPage.Controls.Add(tmpControl)

                ' ** Update Tab Tag
                tmpHeight += 2
                ' Advances y by 25 + 2 plus any memo extra. From y 10, an ordinary row moves it to
                ' 37. The extra is reset so the next row starts clean.
                SetValue(tmpTabPage.Tag, 1, GetValue(tmpTabPage.Tag.ToString, 1) + 25 + tmpHeight)
                tmpHeight = 0

                ' ** Check if need to add PutLineAfter
                If tmpSettingDataTable(i).S_PutLineAfter = 1 Then
                    ' A 1-pixel black label serves as a divider, placed 2 pixels above the new y.
                    ' Y then moves down 3 more pixels.
                    Dim tmpLine As New Label
                    tmpLine.Width = 500
                    tmpLine.Height = 1
                    tmpLine.AutoSize = False
                    tmpLine.Text = ""
                    tmpLine.BackColor = Color.Black
                    tmpLine.Top = GetValue(tmpTabPage.Tag.ToString, 1) - 2
                    tmpLine.Left = 5
                    tmpTabPage.Controls.Add(tmpLine)

                    ' *** buat lebih besar jangan kedekatan
                    SetValue(tmpTabPage.Tag, 1, GetValue(tmpTabPage.Tag.ToString, 1) + 3)

                End If


                ' Once a tab's y passes 300, the form grows to keep its rows visible. For example,
                ' at y 320 a form shorter than 545 becomes 570 tall. Growth is never undone by a
                ' shorter tab.
                If GetValue(tmpTabPage.Tag.ToString, 1) > 300 Then
                    If Me.Height < GetValue(tmpTabPage.Tag.ToString, 1) + 225 Then Me.Height = GetValue(tmpTabPage.Tag.ToString, 1) + 250
                End If
            Next

            ' Centering uses the height before the final reduction of 60, so the form ends up
            ' slightly above true center.
            Me.Top = CInt((Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2)
            Me.Left = CInt((Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2)
            Me.Height = Me.Height - 60
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub SaveSetting()
        Try
            m_SaveFailed = False
            ' ** Get Setting Data
            Dim tmpSettingDataTable As New RS_Setting.dsClSetting._SettingDataTable
            ' The rows are fetched again rather than reused from loading. Only S_Value is
            ' overwritten from the editors, and the whole table goes back in one update.
            tmpSettingDataTable = FendarenServices.SettingService.GetSettingByType("GLOBAL")

            ' ** Read and save setting
            Dim tmpCtrlName As String = ""
            Dim tmpTabPage As XtraTabPage
            Dim i As Integer
            For i = 0 To tmpSettingDataTable.Rows.Count - 1
                tmpCtrlName = "Ctrl" & tmpSettingDataTable(i).S_Name

                ' Each editor is looked up on its own row's tab, matching where LoadSettingData
                ' placed it.
                tmpTabPage = CType(TabMain.Controls("TabCategory" & tmpSettingDataTable(i).S_SC_ID), XtraTabPage)

                Select Case tmpSettingDataTable(i).S_ST_ID
                    Case 1 ' ** ALPHANUMERIC
                        tmpSettingDataTable(i).S_Value = CType(tmpTabPage.Controls.Item(tmpCtrlName), TextEdit).Text
                    Case 2 ' ** NUMERIC
                        tmpSettingDataTable(i).S_Value = CType(tmpTabPage.Controls.Item(tmpCtrlName), TextEdit).Text
                    Case 3 ' ** BOOLEAN
                        tmpSettingDataTable(i).S_Value = CType(tmpTabPage.Controls.Item(tmpCtrlName), CheckEdit).Checked
                    Case 4 ' ** DATETIME
                        ' An empty date editor, including one that failed to parse on load, skips
                        ' this row so the stored date is kept.
                        If CType(tmpTabPage.Controls.Item(tmpCtrlName), DateEdit).EditValue Is Nothing Then Continue For
                        ' Formatting uses the same format string that loading parses with, so a
                        ' saved date can be read back.
                        tmpSettingDataTable(i).S_Value = Format(CType(tmpTabPage.Controls.Item(tmpCtrlName), DateEdit).DateTime, g_DefaultDateFormatString)
                    Case 5 ' ** FILE PATH
                        tmpSettingDataTable(i).S_Value = CType(tmpTabPage.Controls.Item(tmpCtrlName), ButtonEdit).Text
                    Case 6 ' ** COMBO LIST
                        tmpSettingDataTable(i).S_Value = CType(tmpTabPage.Controls.Item(tmpCtrlName), LookUpEdit).EditValue.ToString
                    Case 7 ' ** MEMO
                        tmpSettingDataTable(i).S_Value = CType(tmpTabPage.Controls.Item(tmpCtrlName), MemoEdit).EditValue.ToString
                    Case 8 ' ** Folder Path
                        tmpSettingDataTable(i).S_Value = CType(tmpTabPage.Controls.Item(tmpCtrlName), ButtonEdit).Text
                    Case Else
                        Continue For
                End Select
            Next

            ' ** Save data setting
            FendarenServices.SettingService.UpdateSettingByType("GLOBAL", tmpSettingDataTable)
        Catch ex As Exception
            ' Any failure while reading or updating marks the save as failed, so BtnOK_Click skips
            ' the success message and keeps the form open.
            m_SaveFailed = True
            Me.Cursor = Cursors.Default
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region
#Region "LOCAL HANDLER"
    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnOK.Click

        Try
            ' Nothing is read or saved unless the user answers Yes.
            If MessageBox.Show(MYLanguage.Str_AreYouSureSave, MYLanguage.Hdr_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' ** SAVE GLOBAL SETTING
                SaveSetting()
                ' Stops here after a failed save, so no success message is shown and the form
                ' stays open.
                If m_SaveFailed Then Exit Sub
                MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub FormGlobalSetting_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' ** Load Category Control
            Dim tmpSettingCategoryDataTable As New RS_Setting.dsClSetting._SettingCategoryDataTable
            tmpSettingCategoryDataTable = FendarenServices.SettingService.Get_SettingCategoryByType("GLOBAL")

            ' ** Loop data and translate
            For i As Integer = 0 To tmpSettingCategoryDataTable.Rows.Count - 1
                tmpSettingCategoryDataTable(i).SC_Title = ConvertDataLanguage(tmpSettingCategoryDataTable(i).SC_Title)
            Next

            ' ** Create Control Category
            Dim tmpTabPage As XtraTabPage
            For i As Integer = 0 To tmpSettingCategoryDataTable.Rows.Count - 1
                ' ** Create tabs
                tmpTabPage = New XtraTabPage With {.Text = tmpSettingCategoryDataTable(i).SC_Title, .Name = "TabCategory" & tmpSettingCategoryDataTable(i).SC_ID, .Tag = "300,10"}
                TabMain.TabPages.Add(tmpTabPage)
            Next

            ' ** Load setting data
            LoadSettingData()
        Catch ex As Exception
            ' The cursor is reset before the exception policy decides whether to rethrow.
            Me.Cursor = Cursors.Default
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
#End Region

End Class
