' Builds and saves a FATCA declaration form for one principal, picked from a lookup that reloads
' from the server each time it opens. When the principal changes, the form looks up whether the
' principal is corporate, rebuilds one tab per setting category for that type, then adds a label
' and an editor for each declaration question. Each tab's Tag holds an "x,y" layout cursor that
' moves down as rows are added. Saving reads the editors back into the setting rows of the same
' type, stores them, and then sends one client answer row per setting for the principal. The
' bCorporate flag set on selection decides which type strings both loading and saving use.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraEditors
Imports FendarenCommonLib.MdlGlobal
Imports FendarenControls.FendarenErrorProvider
Imports FendarenMultilingual
Imports ObreRo.ModClientUtility
Imports FendarenServiceRef
Imports DevExpress.XtraCharts
Imports DevExpress.Utils.Design
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraTab
Imports FendarenServiceRef.RS_Setting
Imports FendarenServiceRef.RS_SDFTran.dsSDFTran

Public Class FormFatcaDeclaration

#Region "Private Var"
    ''' <summary>
    ''' Holds the principal rows last fetched for the selected code; only the first row's
    ''' PrincipalType is read.
    ''' </summary>
    Private DTAMLAPrincipal As New RS_SDFTran.dsSDFTran.aaAAAAmlaPrincipalSdfDataTable
    Private m_PrincipalCode As String
    ''' <summary>
    ''' Set when a principal is selected and read again by LoadSettingData and SaveSetting, so
    ''' saving uses the same corporate or individual type that built the tabs.
    ''' </summary>
    Private bCorporate As Boolean = False
#End Region

#Region "UI TEXT"
    Private Sub ApplyUIText()
        Me.Text = "Fatca Declaration"
        LblPrincipalCode.Text = MYLanguage.Lbl_Principal
        BtnOK.Text = MYLanguage.Btn_Save

        ' Attaches a rich tooltip, built from the save title and caption strings, to the save
        ' button.
        BtnOK.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)

    End Sub
#End Region

#Region "New and Load"
    Public Sub New(ByVal v_Principal As String)
        InitializeComponent()
        m_PrincipalCode = v_Principal

        Me.ApplyUIText()

        ' The principal lookup fills only when its dropdown button is pressed or unknown text is
        ' typed, not when the form is built.
        AddHandler CmbPrincipalCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbPrincipalCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
    End Sub
#End Region

    Private Sub init()
        ' Resets to individual, so a principal with no AMLA row is treated as individual.
        bCorporate = False

        ' The pages are copied to a list first so the collection can be cleared and each page
        ' disposed afterward, releasing the label and editor controls added to it.
        Dim oldPages As New List(Of XtraTabPage)
        For Each page As XtraTabPage In TabMain.TabPages
            oldPages.Add(page)
        Next
        TabMain.TabPages.Clear()
        For Each page As XtraTabPage In oldPages
            page.Dispose()
        Next

    End Sub

    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            ' Picks the lookup source by the control's upper-cased name; only the principal lookup
            ' has a case, so any other control passed here is left as it is.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBPRINCIPALCODE"
                    Call QuickCMBLoad("AMLAPRINCIPALSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            ' HandleException returns True when the policy wants the error rethrown; otherwise it
            ' is absorbed here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Only the dropdown arrow reloads the list; other editor buttons are ignored.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Fires when typed text is not in the list: the text is passed as the key to reload
            ' the list, and the popup is then shown.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    Private Sub CmbPrincipalCode_EditValueChanged(sender As Object, e As EventArgs) Handles CmbPrincipalCode.EditValueChanged
        ' Every selection change, including clearing the lookup, first removes all tabs built for
        ' the previous principal.
        init()

        If CmbPrincipalCode.Text <> "" Then
            ' Change Principal type
            DTAMLAPrincipal = FendarenServices.SDFTranService.GetAmlaPrincipalByPrincipal(CmbPrincipalCode.Text)
            If DTAMLAPrincipal.Rows.Count > 0 Then
                ' Only the exact value "Corporate" selects the corporate type; any other value, or
                ' no row at all, keeps the individual type.
                If DTAMLAPrincipal.Item(0).PrincipalType = "Corporate" Then
                    bCorporate = True
                Else
                    bCorporate = False
                End If
            End If

            Dim DTSettingCategory As New RS_Setting.dsClSetting._SettingCategoryDataTable

            ' Setting Defined
            If bCorporate = True Then
                DTSettingCategory = FendarenServices.SettingService.Get_SettingCategoryByType("FATCACORP")
            Else
                DTSettingCategory = FendarenServices.SettingService.Get_SettingCategoryByType("FATCAINDV")
            End If
            Dim i As Integer
            For i = 0 To DTSettingCategory.Rows.Count - 1
                ' Titles are translated in place before they are used as tab captions.
                DTSettingCategory.Item(i).SC_Title = ConvertDataLanguage(DTSettingCategory.Item(i).SC_Title)
            Next

            For i = 0 To DTSettingCategory.Rows.Count - 1
                Dim newtabStyle As New XtraTabPage
                newtabStyle.Text = DTSettingCategory.Item(i).SC_Title
                ' The tab name carries the category ID so LoadSettingData and SaveSetting can find
                ' the page through TabMain.Controls.
                newtabStyle.Name = "TabCategory" & DTSettingCategory.Item(i).SC_ID
                ' Starting layout cursor "x,y": labels and editors are placed relative to x = 300
                ' and y = 10.
                newtabStyle.Tag = "300,10"
                TabMain.TabPages.Add(newtabStyle)
            Next

            LoadSettingData()
        End If
    End Sub


    ''' <summary>
    ''' Splits an "x,y" string and returns the part at Index as an integer; for "300,10", index 1
    ''' gives 10.
    ''' </summary>
    Private Function GetValue(ByVal Str As String, ByVal Index As Integer) As Integer
        Dim StrSplit As String() = Str.Split(",")
        Return CInt(StrSplit(Index))
    End Function

    ''' <summary>
    ''' Replaces one part of an "x,y" string and writes the pair back; for "300,10", index 1 and
    ''' value 41 give "300,41". Because Str is ByRef, a property passed in, such as a tab's Tag,
    ''' receives the new string.
    ''' </summary>
    Private Sub SetValue(ByRef Str As Object, ByVal Index As Integer, ByVal Value As Integer)
        Dim StrSplit As String() = Str.ToString.Split(",")
        StrSplit(Index) = Value
        Str = StrSplit(0) & "," & StrSplit(1)
    End Sub

    Private Sub BrowseHandler(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim BrowseOpenFile As New OpenFileDialog
            BrowseOpenFile.ShowDialog()
            ' A cancelled dialog leaves FileName empty, so the editor text stays unchanged.
            If BrowseOpenFile.FileName <> "" Then
                CType(sender, ButtonEdit).Text = BrowseOpenFile.FileName
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub FolderBrowserHandler(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim BrowseOpenFolder As New FolderBrowserDialog
            BrowseOpenFolder.ShowDialog()
            If BrowseOpenFolder.SelectedPath <> "" Then
                ' A trailing backslash is appended so the text can be joined directly with a file
                ' name.
                CType(sender, ButtonEdit).Text = BrowseOpenFolder.SelectedPath & "\"
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub LoadSettingData()
        Try
            Dim DTSettingCategory As New RS_Setting.dsClSetting._SettingCategoryDataTable
            Dim DTSetting As New RS_Setting.dsClSetting._SettingDataTable

            Dim DTFATCADeclarationQuestion As New RS_SDFTran.dsSDFTran.FatcaDeclarationQuestionDataTable


            ' Setting Defined
            If bCorporate = True Then
                ' The question type is passed as a semicolon-separated list: one code for
                ' corporate principals and four codes for individuals.
                DTFATCADeclarationQuestion = FendarenServices.SDFTranService.GetFATCADeclarationByType("CORP;")
                DTSettingCategory = FendarenServices.SettingService.Get_SettingCategoryByType("FATCACORP")
                DTSetting = FendarenServices.SettingService.GetSettingByType("FATCACORP")
            Else
                DTFATCADeclarationQuestion = FendarenServices.SDFTranService.GetFATCADeclarationByType("UTI;UTC;LDI;LDC")
                DTSettingCategory = FendarenServices.SettingService.Get_SettingCategoryByType("FATCAINDV")
                DTSetting = FendarenServices.SettingService.GetSettingByType("FATCAINDV")
            End If


            For i = 0 To DTFATCADeclarationQuestion.Rows.Count - 1
                DTFATCADeclarationQuestion.Item(i).Questiondesc = ConvertDataLanguage(DTFATCADeclarationQuestion.Item(i).Questiondesc)
            Next

            Dim idx As Integer = 0

            Dim ctrl As New System.Windows.Forms.Control
            Dim t As XtraTabPage

            For i = 0 To DTFATCADeclarationQuestion.Rows.Count - 1
                ' Every question row is placed on the page of the first category returned for the
                ' type.
                t = CType(TabMain.Controls("TabCategory" & DTSettingCategory.Item(0).SC_ID), DevExpress.XtraTab.XtraTabPage)
                Dim lbl As System.Windows.Forms.Label
                Select Case DTFATCADeclarationQuestion.Item(i).InputType
                    Case "ddl-yesno"
                        ' Yes/no questions use a lookup bound to the options of the setting row at
                        ' the same position as the question.
                        ctrl = New LookUpEdit
                        Dim dtFATCADeclarationData As New RS_SDFTran.dsSDFTran.FatcaDeclarationQuestionDataTable
                        dtFATCADeclarationData = FendarenServices.SDFTranService.GetFATCADeclarationById(DTFATCADeclarationQuestion.Item(i).ID)

                        Dim DtSSettingOption As New RS_Setting.dsClSetting._SettingOptionDataTable
                        DtSSettingOption = FendarenServices.SettingService.GetSettingOption(DTSetting(i).S_Name)
                        Dim j As Integer
                        For j = 0 To DtSSettingOption.Rows.Count - 1
                            DtSSettingOption.Item(j).SO_Title = ConvertDataLanguage(DtSSettingOption.Item(j).SO_Title)
                        Next

                        Dim dtClientPersonalization As New RS_SDFTran.dsSDFTran.ClientOB_FatcaDeclarationDataTable
                        dtClientPersonalization = FendarenServices.SDFTranService.GetClientFatcaDeclarationByPrincipalAndQuestionId(CmbPrincipalCode.Text, DTFATCADeclarationQuestion.Item(i).ID)

                        Dim DTUDFCounrty As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable

                        Dim ctrCmb As DevExpress.XtraEditors.LookUpEdit = CType(ctrl, DevExpress.XtraEditors.LookUpEdit)
                        ctrCmb.Properties.DisplayMember = "SO_Title"
                        ctrCmb.Properties.ValueMember = "SO_Value"
                        ctrCmb.Properties.DataSource = DtSSettingOption
                        ctrCmb.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SO_Title", 150, MYLanguage.Col_Title))
                        ctrCmb.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SO_Value", 50, MYLanguage.Col_Value))
                        If dtClientPersonalization.Rows.Count > 0 Then
                            ' A saved answer for this principal and question takes priority over
                            ' the setting's default value.
                            ctrCmb.EditValue = dtClientPersonalization(0)("AnswerValue")
                        Else
                            ' With no saved answer, the dropdown starts at the value of the
                            ' setting row at the same position.
                            ctrCmb.EditValue = DTSetting(i).S_Value
                        End If

                        ModClientUtility.BestFitColumns(ctrl)
                    ' Free-text questions use a TextEdit that starts with the saved answer, or
                    ' otherwise the setting value at the same position.
                    Case "textfield"
                        Dim dtClientPersonalization As New RS_SDFTran.dsSDFTran.ClientOB_FatcaDeclarationDataTable
                        dtClientPersonalization = FendarenServices.SDFTranService.GetClientFatcaDeclarationByPrincipalAndQuestionId(CmbPrincipalCode.Text, DTFATCADeclarationQuestion.Item(i).ID)
                        If dtClientPersonalization.Rows.Count > 0 Then
                            ctrl = New DevExpress.XtraEditors.TextEdit With {
                                .Text = (dtClientPersonalization(0)("AnswerValue"))
                            }
                        Else
                            ctrl = New DevExpress.XtraEditors.TextEdit With {
                               .Text = DTSetting(i).S_Value
                            }
                        End If
                End Select
                lbl = New System.Windows.Forms.Label With {
                    .Text = DTFATCADeclarationQuestion.Item(i).Questiondesc
                }

                ' With the starting Tag "300,10", the label is placed at Left 25 and Top 12, two
                ' pixels below the editor so the text lines up with it.
                lbl.Left = GetValue(t.Tag, 0) - 275
                lbl.Top = GetValue(t.Tag, 1) + 2
                lbl.SendToBack()
                ' The appended line break plus the fixed 25-pixel height keep each question label
                ' on a single row.
                lbl.Text = lbl.Text & vbNewLine

                ' A label that starts at x 25 with width 620 ends at x 645, where the editor
                ' begins.
                lbl.Width = 620
                lbl.Height = 25

                t.Controls.Add(lbl)

                ' With x = 300, the editor sits at Left 645 and Top equal to the current y, at a
                ' fixed width of 120.
                ctrl.Left = GetValue(t.Tag, 0) + 345
                ctrl.Top = GetValue(t.Tag, 1)
                ctrl.Width = 120
                ' The editor is named after the question ID and used as the key to find it on the
                ' page.
                ctrl.Name = "Ctrl" & DTFATCADeclarationQuestion.Item(i).ID
                t.Controls.Add(ctrl)
                ' The row pitch is 25 pixels plus a gap: 6 for corporate and 4 for individual, so
                ' y grows from 10 to 41 or 39 after the first row.
                If bCorporate = True Then
                    idx = 6
                Else
                    idx = 4
                End If
                SetValue(t.Tag, 1, GetValue(CType(t, DevExpress.XtraTab.XtraTabPage).Tag.ToString, 1) + 25 + idx)
                ' Once y passes 300, the form grows to y + 250 if it is shorter than y + 225; for
                ' y = 320, a form of 500 becomes 570.
                If (GetValue(CType(t, DevExpress.XtraTab.XtraTabPage).Tag.ToString, 1) > 300) Then
                    If (Me.Height < (GetValue(CType(t, DevExpress.XtraTab.XtraTabPage).Tag.ToString, 1) + 225)) Then
                        Me.Height = GetValue(CType(t, DevExpress.XtraTab.XtraTabPage).Tag.ToString, 1) + 250
                    End If
                End If
            Next

            ' After all rows are placed, the height is fixed at 600 and the form is centered on
            ' the primary screen's working area using that height. Then 60 is taken off, leaving
            ' 540 with the top edge unchanged.
            Me.Height = 600
            Me.Top = CInt((Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2)
            Me.Left = CInt((Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2)
            Me.Height -= (60)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    ''' <summary>
    ''' Writes the values in this form's editors into the setting rows for the current type, stores
    ''' them, then builds and sends the principal's answers from those same values.
    ''' </summary>
    Private Sub SaveSetting()
        Try
            Dim DTClientPersonalization As New RS_SDFTran.dsSDFTran.ClientOB_FatcaDeclarationDataTable

            Dim DTSetting As New RS_Setting.dsClSetting._SettingDataTable
            Dim SettingType As String
            If bCorporate = True Then
                DTSetting = FendarenServices.SettingService.GetSettingByType("FATCACORP")
                SettingType = "FATCACORP"
            Else
                DTSetting = FendarenServices.SettingService.GetSettingByType("FATCAINDV")
                SettingType = "FATCAINDV"
            End If
            Dim i As Integer
            Dim CtrlName As String = ""

            Dim t As XtraTabPage

            For i = 0 To DTSetting.Rows.Count - 1
                ' Controls are looked up by "Ctrl" plus the setting's S_Name, on the tab named
                ' after the setting's category ID.
                CtrlName = "Ctrl" & DTSetting.Item(i).S_Name
                t = CType(TabMain.Controls("TabCategory" & DTSetting.Item(i).S_SC_ID), DevExpress.XtraTab.XtraTabPage)
                ' S_ST_ID selects the editor type and how its value is read: 1 and 2 use TextEdit
                ' text; 3, 6 and 7 use EditValue as a string; 4 uses a date formatted with
                ' g_DefaultDateFormatString; 5 and 8 use ButtonEdit text. Any other ID leaves
                ' S_Value as it came from the server.
                Select Case DTSetting.Item(i).S_ST_ID
                    Case 1
                        DTSetting.Item(i).S_Value = CType(t.Controls(CtrlName), DevExpress.XtraEditors.TextEdit).Text
                    Case 2
                        DTSetting.Item(i).S_Value = CType(t.Controls(CtrlName), DevExpress.XtraEditors.TextEdit).Text
                    Case 3
                        DTSetting.Item(i).S_Value = CType(t.Controls(CtrlName), DevExpress.XtraEditors.CheckedComboBoxEdit).EditValue.ToString
                    Case 4
                        DTSetting.Item(i).S_Value = Format(CType(t.Controls(CtrlName), DevExpress.XtraEditors.DateEdit).DateTime, g_DefaultDateFormatString)
                    Case 5
                        DTSetting.Item(i).S_Value = CType(t.Controls(CtrlName), DevExpress.XtraEditors.ButtonEdit).Text
                    Case 6
                        DTSetting.Item(i).S_Value = CType(t.Controls(CtrlName), DevExpress.XtraEditors.LookUpEdit).EditValue.ToString
                    Case 7
                        DTSetting.Item(i).S_Value = CType(t.Controls(CtrlName), DevExpress.XtraEditors.MemoEdit).EditValue.ToString
                    Case 8
                        DTSetting.Item(i).S_Value = CType(t.Controls(CtrlName), DevExpress.XtraEditors.ButtonEdit).Text
                End Select
            Next
            ' The settings are stored before the answer rows are built, and those rows copy the
            ' updated S_Value of each setting.
            FendarenServices.SettingService.UpdateSettingByType(SettingType, DTSetting)

            For i = 0 To DTSetting.Rows.Count - 1
                Dim DRClientPersonalization As RS_SDFTran.dsSDFTran.ClientOB_FatcaDeclarationRow = DTClientPersonalization.NewClientOB_FatcaDeclarationRow
                DRClientPersonalization.Principal = CmbPrincipalCode.Text
                ' The setting name is stored as the question ID of the answer.
                DRClientPersonalization.QuestionId = DTSetting.Item(i).S_Name
                DRClientPersonalization.AnswerValue = DTSetting.Item(i).S_Value
                DTClientPersonalization.AddClientOB_FatcaDeclarationRow(DRClientPersonalization)
                ' AcceptChanges marks each new row as Unchanged before the table is sent to
                ' UpdateClientFatcaDeclaration.
                DRClientPersonalization.AcceptChanges()

            Next

            FendarenServices.SDFTranService.UpdateClientFatcaDeclaration(DTClientPersonalization)

        Catch ex As Exception
            ' Resets the cursor before the exception policy decides whether to rethrow.
            Me.Cursor = Cursors.Default
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        Try
            ' Nothing is saved unless the user confirms. After a save, a success message is shown
            ' and the form closes.
            If MessageBox.Show(MYLanguage.Str_AreYouSureSave, MYLanguage.Hdr_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                SaveSetting()
                MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub FormFatcaDeclaration_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

End Class
