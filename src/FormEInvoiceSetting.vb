' Builds an editor form for every setting of type "EINVOICE". On load it creates one tab per
' setting category, then places a label and an editor on the tab matching each setting's category
' ID, choosing the editor kind from the setting type. Each tab's Tag holds an "x,y" layout cursor
' string; GetValue reads it, and SetValue moves it down as rows, caption lines and separator lines
' are placed. Saving fetches the same settings again, finds each editor by the name "Ctrl" plus
' the setting name on its category tab, copies the value back and sends the whole table to the
' service.
Imports DevExpress.Utils.ToolTip
Imports DevExpress.XtraBars.ViewInfo
Imports FendarenCommonLib
Imports FendarenMultilingual.ResourcesStr
Imports FendarenServiceRef

Public Class FormEInvoiceSetting

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The tabs must exist before LoadSettingData runs, because it finds each setting's tab by the
    ''' same "TabCategory" plus category ID name. The Tag "300,10" starts each tab's cursor at x 300
    ''' and y 10.
    ''' </summary>
    Private Sub FormEInvoiceSetting_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim drCategory As RS_Setting.dsClSetting._SettingCategoryDataTable = New RS_Setting.dsClSetting._SettingCategoryDataTable

            ' The fetched table replaces the empty one created above.
            drCategory = FendarenServices.SettingService.Get_SettingCategoryByType("EINVOICE")
            For i = 0 To drCategory.Rows.Count - 1
                Dim tabCategoryPage1 As New DevExpress.XtraTab.XtraTabPage With {
                    .Text = drCategory(i).SC_Title,
                    .Name = "TabCategory" + drCategory(i).SC_ID.ToString,
                    .Tag = "300,10"
                }
                TabMain.TabPages.Add(tabCategoryPage1)
            Next i
            LoadSettingData()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ' HandleException decides whether the error is thrown on; the cursor is reset first so
            ' it is not left busy.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Saving happens only on Yes. If SaveSetting throws, the success message and Close are skipped
    ''' and the error goes to the policy.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            If MessageBox.Show(MYLanguage.Str_AreYouSureSave, MYLanguage.Hdr_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                SaveSetting()
                MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Splits the tag string on commas and converts the part at Index, so index 0 is the x cursor
    ''' and index 1 the y cursor; "300,33" with index 1 gives 33.
    ''' </summary>
    Private Function GetValue(ByVal Str As String, ByVal Index As Integer) As Integer

        Dim ar() As String = Str.Split(",")
        Return CInt(ar(Index))

    End Function

    ''' <summary>
    ''' Str is ByRef, so when a Tag property is passed, Visual Basic writes the rebuilt string back
    ''' into that property. For example, "300,33" with index 1 and value 56 becomes "300,56".
    ''' </summary>
    Private Sub SetValue(ByRef Str As Object, ByVal Index As Integer, ByVal Value As Integer)

        Dim ar() As String = Str.ToString.Split(",")
        ar(Index) = CStr(Value)
        Str = ar(0) + "," + ar(1)

    End Sub

    ''' <summary>
    ''' Wired to a ButtonEdit's ButtonClick, so sender is that editor. A cancelled dialog leaves
    ''' FileName empty, and the text stays unchanged.
    ''' </summary>
    Private Sub BrowseHandler(sender As Object, e As EventArgs)
        Try
            Dim ofd As New OpenFileDialog
            ofd.ShowDialog()
            If ofd.FileName <> "" Then
                DirectCast(sender, DevExpress.XtraEditors.ButtonEdit).Text = ofd.FileName
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub FolderBrowserHandler(sender As Object, e As EventArgs)
        Try
            Dim ofd As New FolderBrowserDialog
            ofd.ShowDialog()
            If ofd.SelectedPath <> "" Then
                ' A trailing backslash is added, so the stored folder value ends with a separator.
                DirectCast(sender, DevExpress.XtraEditors.ButtonEdit).Text = ofd.SelectedPath + "\"
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Creates one editor per EINVOICE setting, named "Ctrl" plus the setting name, with the stored
    ''' value loaded into it. SaveSetting later finds editors by that name and casts them by the
    ''' same setting type, so the two Select Case blocks must stay in step.
    ''' </summary>
    Private Sub LoadSettingData()
        Try
            Dim drSetting As New RS_Setting.dsClSetting._SettingDataTable
            Dim drOption As RS_Setting.dsClSetting._SettingOptionDataTable
            Dim ctrl As Control = New Control
            ' pt is the extra vertical offset for the current row; it is -2 unless a memo editor
            ' has just set it.
            Dim pt As Integer = -2

            drSetting = FendarenServices.SettingService.GetSettingByType("EINVOICE")
            Dim ctlTab As DevExpress.XtraTab.XtraTabPage
            For i = 0 To drSetting.Rows.Count - 1
                ctlTab = DirectCast(TabMain.Controls("TabCategory" & drSetting(i).S_SC_ID.ToString), DevExpress.XtraTab.XtraTabPage)
                Select Case drSetting(i).S_ST_ID
                    Case RS_Setting.e_SettingType.Text
                        ctrl = New DevExpress.XtraEditors.TextEdit()
                        DirectCast(ctrl, DevExpress.XtraEditors.TextEdit).Text = drSetting(i).S_Value
                    Case RS_Setting.e_SettingType.Value
                        ctrl = New DevExpress.XtraEditors.TextEdit()
                        DirectCast(ctrl, DevExpress.XtraEditors.TextEdit).Text = drSetting(i).S_Value
                        ' The numeric mask limits Value settings to numbers, while their storage
                        ' stays the text of the editor.
                        DirectCast(ctrl, DevExpress.XtraEditors.TextEdit).Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
                    Case RS_Setting.e_SettingType.Boolean
                        ctrl = New DevExpress.XtraEditors.CheckEdit()
                        DirectCast(ctrl, DevExpress.XtraEditors.CheckEdit).Checked = CBool(drSetting(i).S_Value)
                        ctrl.Text = ""
                    Case RS_Setting.e_SettingType.Date
                        ctrl = New DevExpress.XtraEditors.DateEdit()
                        Try
                            ' The stored date is parsed with the configured culture and format. On
                            ' failure a message is shown and the editor stays empty, but loading
                            ' continues.
                            Dim di As New System.Globalization.CultureInfo(MdlGlobal.g_DefaultLocalization)
                            DirectCast(ctrl, DevExpress.XtraEditors.DateEdit).DateTime = DateTime.ParseExact(drSetting(i).S_Value, MdlGlobal.g_DefaultDateFormatString, di)
                        Catch ex As Exception
                            MessageBox.Show(MYLanguage.Str_ErrorLoadDateFormat)
                        End Try
                    Case RS_Setting.e_SettingType.Filename
                        ctrl = New DevExpress.XtraEditors.ButtonEdit()
                        DirectCast(ctrl, DevExpress.XtraEditors.ButtonEdit).Text = drSetting(i).S_Value
                        AddHandler DirectCast(ctrl, DevExpress.XtraEditors.ButtonEdit).ButtonClick, AddressOf BrowseHandler
                    Case RS_Setting.e_SettingType.CodeOption
                        ctrl = New DevExpress.XtraEditors.LookUpEdit()
                        ' Three named settings take their choices from a table query; every other
                        ' option setting uses the service's own option list.
                        If drSetting(i).S_Name <> "GlobalCurrency" And drSetting(i).S_Name <> "BenchmarkIndex" And drSetting(i).S_Name <> "RSDefaultExchange" Then
                            drOption = New RS_Setting.dsClSetting._SettingOptionDataTable
                            drOption = FendarenServices.SettingService.GetSettingOption(drSetting(i).S_Name)
                            DirectCast(ctrl, DevExpress.XtraEditors.LookUpEdit).Properties.DisplayMember = "SO_Title"
                            DirectCast(ctrl, DevExpress.XtraEditors.LookUpEdit).Properties.ValueMember = "SO_Value"
                            DirectCast(ctrl, DevExpress.XtraEditors.LookUpEdit).Properties.DataSource = drOption
                            DirectCast(ctrl, DevExpress.XtraEditors.LookUpEdit).Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SO_Title", 150, MYLanguage.Col_Title))
                            DirectCast(ctrl, DevExpress.XtraEditors.LookUpEdit).Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SO_Value", 50, MYLanguage.Col_Value))
                            DirectCast(ctrl, DevExpress.XtraEditors.LookUpEdit).EditValue = drSetting(i).S_Value
                        Else
                            Dim strCode As String = ""
                            If drSetting(i).S_Name = "BenchmarkIndex" Then
                                ' Each code string holds the table name, the value column and the
                                ' display column, separated by "@".
                                strCode = "BoAAAIndexSdf@qIndexBenchmark@Description"
                            ElseIf drSetting(i).S_Name = "GlobalCurrency" Then
                                strCode = "aaAAACurrencySdf@qCurrencyCode@CurrencyName"
                            ElseIf drSetting(i).S_Name = "RSDefaultExchange" Then
                                strCode = "aaAAAExchangeSdf@qExchgCode@ExchgName"
                            End If
                            Dim ar() As String = strCode.Split("@")
                            ' The three-part check guards the index use below. EditValue is set
                            ' even when the query returns no table.
                            If ar.Length = 3 Then
                                Dim dtLookup As DataSet
                                ' The first table of the result becomes the lookup source.
                                dtLookup = FendarenServices.CommonService.RunQuery("Select * from " & ar(0))
                                If dtLookup.Tables.Count > 0 Then
                                    DirectCast(ctrl, DevExpress.XtraEditors.LookUpEdit).Properties.DisplayMember = ar(2)
                                    DirectCast(ctrl, DevExpress.XtraEditors.LookUpEdit).Properties.ValueMember = ar(1)
                                    DirectCast(ctrl, DevExpress.XtraEditors.LookUpEdit).Properties.DataSource = dtLookup.Tables(0)
                                    DirectCast(ctrl, DevExpress.XtraEditors.LookUpEdit).Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ar(2), 150, MYLanguage.Col_Title))
                                    DirectCast(ctrl, DevExpress.XtraEditors.LookUpEdit).Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ar(1), 50, MYLanguage.Col_Value))
                                End If

                                DirectCast(ctrl, DevExpress.XtraEditors.LookUpEdit).EditValue = drSetting(i).S_Value
                            End If
                        End If
                        BestFitColumns(ctrl)
                    Case RS_Setting.e_SettingType.MemoValue
                        ctrl = New DevExpress.XtraEditors.MemoEdit()
                        DirectCast(ctrl, DevExpress.XtraEditors.MemoEdit).Text = drSetting(i).S_Value
                        ' With pt set to Height - 20, the row advance of 25 + pt becomes Height +
                        ' 5, so a memo of height H pushes the next row H + 5 pixels down.
                        pt = ctrl.Height - 20
                    Case RS_Setting.e_SettingType.FolderName
                        ctrl = New DevExpress.XtraEditors.ButtonEdit()
                        DirectCast(ctrl, DevExpress.XtraEditors.ButtonEdit).Text = drSetting(i).S_Value
                        AddHandler DirectCast(ctrl, DevExpress.XtraEditors.ButtonEdit).ButtonClick, AddressOf FolderBrowserHandler
                End Select
                ' A caption line is drawn 2 pixels above the cursor, and the cursor then moves
                ' down 20 before the setting row.
                If Trim(drSetting(i).S_CaptionLine) <> "" Then
                    Dim lblCaptionLine As New Label
                    Dim regularFont As New System.Drawing.Font("Arial", 12, FontStyle.Bold, GraphicsUnit.Pixel, 0)
                    lblCaptionLine.Width = 500
                    lblCaptionLine.Height = 20
                    lblCaptionLine.AutoSize = False
                    lblCaptionLine.Font = regularFont
                    lblCaptionLine.Text = drSetting(i).S_CaptionLine
                    lblCaptionLine.Top = GetValue(ctlTab.Tag, 1) - 2
                    lblCaptionLine.Left = 5
                    ctlTab.Controls.Add(lblCaptionLine)
                    SetValue(ctlTab.Tag, 1, GetValue(ctlTab.Tag, 1) + 20)
                End If

                Dim lbl As New Label
                lbl.Text = drSetting(i).S_Title
                ' With the starting x of 300, labels sit at 25 and editors at 235.
                lbl.Left = GetValue(ctlTab.Tag, 0) - 275
                lbl.Top = GetValue(ctlTab.Tag, 1) + 2
                lbl.SendToBack()
                lbl.AutoSize = True
                ctlTab.Controls.Add(lbl)
                ctrl.Left = GetValue(ctlTab.Tag, 0) - 65
                ctrl.Top = GetValue(ctlTab.Tag, 1)
                ctrl.Width = 330
                ' SaveSetting looks the control up by this name on the same tab.
                ctrl.Name = "Ctrl" + drSetting(i).S_Name
                ' GlobalID always shows the current company ID and cannot be edited.
                If drSetting(i).S_Name = "GlobalID" Then
                    ctrl.Text = g_CurrentCompanyID
                    ctrl.Enabled = False
                End If
                ctlTab.Controls.Add(ctrl)
                ' Each setting row moves the cursor down 25 + pt pixels. pt is -2 except after a
                ' memo, so plain rows start at 10, 33, 56 and so on.
                SetValue(ctlTab.Tag, 1, GetValue(ctlTab.Tag.ToString, 1) + 25 + pt)
                pt = -2
                ' The separator is a 1-pixel black label drawn just above the cursor; the cursor
                ' then moves 3 pixels.
                If drSetting(i).S_PutLineAfter = 1 Then
                    Dim lblLine As New Label
                    lblLine.Width = 500
                    lblLine.Height = 1
                    lblLine.AutoSize = False
                    lblLine.Text = ""
                    lblLine.BackColor = Color.Black
                    lblLine.Top = GetValue(ctlTab.Tag.ToString, 1) - 2
                    lblLine.Left = 5
                    ctlTab.Controls.Add(lblLine)
                    SetValue(ctlTab.Tag, 1, GetValue(ctlTab.Tag.ToString, 1) + 3)
                End If
                ' Once the cursor passes 300, the form grows. At y 320 with height 500, 500 is
                ' below 545, so the height becomes 570.
                If GetValue(ctlTab.Tag.ToString, 1) > 300 Then
                    If Me.Height < GetValue(ctlTab.Tag.ToString, 1) + 225 Then
                        Me.Height = GetValue(ctlTab.Tag.ToString, 1) + 250
                    End If
                End If
            Next i
            ' Centres the form on the primary screen's working area after its final height is
            ' known.
            Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2
            Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
            Me.Height = Me.Height
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Fetches the settings again instead of reusing the loaded ones. Each editor is found by tab
    ''' and name, so row order need not match the load order.
    ''' </summary>
    Private Sub SaveSetting()
        Try
            Dim drSetting As New RS_Setting.dsClSetting._SettingDataTable
            drSetting = FendarenServices.SettingService.GetSettingByType("EINVOICE")
            Dim ctlName As String = ""
            Dim ctlTab As DevExpress.XtraTab.XtraTabPage
            For i = 0 To drSetting.Rows.Count - 1
                ctlName = "Ctrl" & drSetting(i).S_Name
                ctlTab = DirectCast(TabMain.Controls("TabCategory" & drSetting(i).S_SC_ID.ToString), DevExpress.XtraTab.XtraTabPage)
                Select Case drSetting(i).S_ST_ID
                    Case RS_Setting.e_SettingType.Text
                        drSetting(i).S_Value = DirectCast(ctlTab.Controls(ctlName), DevExpress.XtraEditors.TextEdit).Text
                    Case RS_Setting.e_SettingType.Value
                        drSetting(i).S_Value = DirectCast(ctlTab.Controls(ctlName), DevExpress.XtraEditors.TextEdit).Text
                    Case RS_Setting.e_SettingType.Boolean
                        drSetting(i).S_Value = DirectCast(ctlTab.Controls(ctlName), DevExpress.XtraEditors.CheckEdit).Checked
                    Case RS_Setting.e_SettingType.Date
                        ' A DateEdit left at DateTime.MinValue counts as unset, and the row keeps
                        ' its fetched value.
                        If DirectCast(ctlTab.Controls(ctlName), DevExpress.XtraEditors.DateEdit).DateTime <> DateTime.MinValue Then
                            drSetting(i).S_Value = Format(DirectCast(ctlTab.Controls(ctlName), DevExpress.XtraEditors.DateEdit).DateTime, MdlGlobal.g_DefaultDateFormatString)
                        End If
                    Case RS_Setting.e_SettingType.Filename
                        drSetting(i).S_Value = DirectCast(ctlTab.Controls(ctlName), DevExpress.XtraEditors.ButtonEdit).Text
                    Case RS_Setting.e_SettingType.CodeOption
                        drSetting(i).S_Value = DirectCast(ctlTab.Controls(ctlName), DevExpress.XtraEditors.LookUpEdit).EditValue.ToString
                    Case RS_Setting.e_SettingType.MemoValue
                        drSetting(i).S_Value = DirectCast(ctlTab.Controls(ctlName), DevExpress.XtraEditors.MemoEdit).EditValue.ToString
                    Case RS_Setting.e_SettingType.FolderName
                        drSetting(i).S_Value = DirectCast(ctlTab.Controls(ctlName), DevExpress.XtraEditors.ButtonEdit).Text
                End Select
            Next i
            ' The whole table is sent back in one call, including rows whose values did not
            ' change.
            FendarenServices.SettingService.UpdateSettingByType("EINVOICE", drSetting)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ' Rethrown so that btnSave_Click skips its success message and the close.
            Throw
        End Try
    End Sub

End Class
