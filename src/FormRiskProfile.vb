' Builds a risk-profile questionnaire for a chosen principal and saves the answers. Picking a
' principal decides whether the corporate or the individual question set applies. It then creates
' one tab page per setting category and generates a label and an input control for each question,
' placed by a running coordinate kept in the tab page's Tag. Controls are named from question ids
' and tabs from category ids, and saving finds them again by those names, reading each value
' according to the setting's type code. Saving writes the setting values first, then builds one
' client risk-profile row per setting with its selection ids and score.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraTab
Imports FendarenControls
Imports FendarenCommonLib
Imports FendarenServiceRef.RS_Setting
Imports FendarenServiceRef.RS_SDFTran.dsSDFTran
Imports FendarenServiceRef.RS_UtilityService.dsSDFGeneral
Imports ObreRo.ModClientUtility
Imports FendarenServiceRef.RS_SDFTran
Imports FendarenServiceRef.RS_SDFTranService
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_Setting.dsClSetting
Public Class FormRiskProfile


    ''' <summary>
    ''' Refilled on every principal selection; only the first row's PrincipalType is read.
    ''' </summary>
    Private DTAMLAPrincipal As New RS_SDFTran.dsSDFTran.aaAAAAmlaPrincipalSdfDataTable
    Dim m_PrincipalCode As String
    ''' <summary>
    ''' Chooses RISKCORP with "UTC;" or RISKINDV with "UTI;" in both loading and saving, so both
    ''' steps depend on the value set by the last principal change.
    ''' </summary>
    Private bCorporate As Boolean = False
    Private Sub ApplyUIText()
        Me.Text = "Risk Profile"
        LblPrincipalCode.Text = MYLanguage.Lbl_Principal

        BtnOK.Text = MYLanguage.Btn_Save
        BtnOK.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)

    End Sub
    ''' <summary>
    ''' Stores the passed code, but loading is driven by CmbPrincipalCode; the two handlers let the
    ''' lookup fetch its list on demand instead of at construction.
    ''' </summary>
    Public Sub New(ByVal v_Principal As String)
        InitializeComponent()

        ' register Principal value
        m_PrincipalCode = v_Principal

        ApplyUIText()
        AddHandler CmbPrincipalCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbPrincipalCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
    End Sub

    ''' <summary>
    ''' Resets per-principal state before a rebuild; clearing the tab pages also drops every
    ''' generated control, so reselecting a principal starts from empty pages.
    ''' </summary>
    Private Sub init()
        bCorporate = False
        TabMain.TabPages.Clear()

    End Sub

    ''' <summary>
    ''' Chooses the query by the control's name in upper case; any other name falls through and
    ''' loads nothing. The optional key narrows the list by typed text.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBPRINCIPALCODE"
                    QuickCMBLoad("AMLAPRINCIPALSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select

        Catch ex As Exception
            ' A True result from the policy means the exception must propagate, so it is rethrown;
            ' otherwise it stops here. The same pattern recurs throughout.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then : Throw : End If
        End Try
    End Sub

    ''' <summary>
    ''' Only the ellipsis button triggers a load, after which the popup is opened so the fresh list
    ''' shows at once.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then : Throw : End If
        End Try
    End Sub

    ''' <summary>
    ''' Raised when typed text matches no list entry; the text is passed as the key so the reloaded
    ''' list can offer matches.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then : Throw : End If
        End Try
    End Sub

    Private Sub CmbPrincipalCode_EditValueChanged(sender As Object, e As EventArgs) Handles CmbPrincipalCode.EditValueChanged
        init()
        If CmbPrincipalCode.Text <> "" Then
            ' Looked up by the combo's display text, not its edit value.
            DTAMLAPrincipal = FendarenServices.SDFTranService.GetAmlaPrincipalByPrincipal(CmbPrincipalCode.Text)
            If DTAMLAPrincipal.Rows.Count > 0 Then
                ' Exact, case-sensitive comparison; any other type, or no row found, leaves the
                ' principal treated as individual.
                If DTAMLAPrincipal(0).PrincipalType = "Corporate" Then
                    bCorporate = True
                Else
                    bCorporate = False
                End If
            End If
            Dim myDT As New _SettingCategoryDataTable
            If bCorporate Then
                myDT = FendarenServices.SettingService.Get_SettingCategoryByType("RISKCORP")
            Else
                myDT = FendarenServices.SettingService.Get_SettingCategoryByType("RISKINDV")
            End If
            For i = 0 To myDT.Rows.Count - 1
                myDT(i).SC_Title = ConvertDataLanguage(myDT(i).SC_Title)
            Next
            For i = 0 To myDT.Rows.Count - 1
                Dim TabPage As New XtraTabPage With {
                     .Text = myDT(i).SC_Title,
                     .Name = "TabCategory" & myDT(i).SC_ID,
                     .Tag = "300,10"
                }
                TabMain.TabPages.Add(TabPage)
            Next

            ' Runs only after the tab pages exist, because it looks pages up by the "TabCategory"
            ' names set above.
            LoadSettingData()

        End If

    End Sub
    ''' <summary>
    ''' Returns one integer from the comma-separated pair, e.g. "300,37" with index 1 gives 37; a
    ''' missing part or non-numeric text throws.
    ''' </summary>
    Private Function GetValue(ByVal Str As String, ByVal Index As Integer) As Integer
        Dim vArr As String() = Str.Split(",")
        Return CInt(vArr(Index))
    End Function
    ''' <summary>
    ''' Rebuilds only the first two parts. Because Str is ByRef, a Tag property passed here is
    ''' assigned the new string after the call, which is how the cursor advances.
    ''' </summary>
    Private Sub SetValue(ByRef Str As Object, ByVal Index As Integer, ByVal Value As Integer)
        Dim vArr As String() = Str.ToString.Split(",")
        vArr(Index) = Value
        Str = vArr(0) & "," & vArr(1)
    End Sub

    ''' <summary>
    ''' A cancelled dialog leaves FileName empty, so the editor text stays as it was.
    ''' </summary>
    Private Sub BrowseHandler(sender As Object, e As EventArgs)
        Try
            Dim browse As New OpenFileDialog

            browse.ShowDialog()
            If browse.FileName <> "" Then
                CType(sender, ButtonEdit).Text = browse.FileName
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then : Throw : End If
        End Try
    End Sub
    Private Sub FolderBrowserHandler(sender As Object, e As EventArgs)
        Try
            Dim browse As New FolderBrowserDialog

            browse.ShowDialog()
            If browse.SelectedPath <> "" Then
                ' A backslash is appended so the stored path always ends with a separator.
                CType(sender, ButtonEdit).Text = browse.SelectedPath & "\"
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then : Throw : End If
        End Try
    End Sub
    ''' <summary>
    ''' Generates one label and one input per question, prefilled from the principal's saved answers
    ''' where they exist.
    ''' </summary>
    Private Sub LoadSettingData()
        Try
            Dim myDT As New _SettingCategoryDataTable
            Dim myQT As New RiskProfileQuestionDataTable
            If bCorporate = True Then
                ' The question type codes, trailing semicolon included, are passed to the service
                ' as they stand.
                myQT = FendarenServices.SDFTranService.GetRiskProfileByType("UTC;")
                myDT = FendarenServices.SettingService.Get_SettingCategoryByType("RISKCORP")
            Else
                myQT = FendarenServices.SDFTranService.GetRiskProfileByType("UTI;")
                myDT = FendarenServices.SettingService.Get_SettingCategoryByType("RISKINDV")
            End If

            For i = 0 To myQT.Rows.Count - 1
                myQT(i).QuestionDesc = ConvertDataLanguage(myQT(i).QuestionDesc)
            Next
            Dim cSelected As Integer
            cSelected = 0
            Dim MyTab As XtraTabPage
            Dim MyCtrl As New Control
            Dim MyLabel As Label
            For i = 0 To myQT.Rows.Count - 1
                ' Every question goes on the page of the first category returned, whatever its own
                ' category; an empty category table makes myDT(0) throw.
                MyTab = TabMain.Controls("TabCategory" & myDT(0).SC_ID)
                Select Case myQT(i).InputType
                    Case "dropdown"
                        MyCtrl = New LookUpEdit
                        Dim myselectdt As RS_SDFTran.dsSDFTran.RiskProfileQuestion_SelectionDataTable = New RS_SDFTran.dsSDFTran.RiskProfileQuestion_SelectionDataTable
                        myselectdt = FendarenServices.SDFTranService.GetRiskProfileQuestionByQuestionId(myQT(i).qQuestionId)
                        Dim myprofile As RS_SDFTran.dsSDFTran.Client_RiskProfileDataTable = New RS_SDFTran.dsSDFTran.Client_RiskProfileDataTable
                        ' Saved answer for this principal and question; no row means the question
                        ' has not been answered yet.
                        myprofile = FendarenServices.SDFTranService.GetClientRiskProfileByPrincipalAndQuestionId(CmbPrincipalCode.Text, myQT(i).qQuestionId)
                        Dim myDTLookup As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable = New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
                        For i2 = 0 To myselectdt.Rows.Count - 1
                            myselectdt(i2).SelectionDesc = ConvertDataLanguage(myselectdt(i2).SelectionDesc)
                        Next
                        If myprofile.Rows.Count > 0 Then
                            ' Apostrophes are doubled so the ids stay inside the quoted filter
                            ' literals.
                            myDTLookup = FendarenServices.UtilityService.GetLookUpData("SelectionDesc|Score", "RiskProfileQuestion_Selection", Nothing, "qQuestionID = '" & myprofile.Rows(0)("qQuestionID").ToString.Replace("'", "''") & "' AND qSelectionID = '" & myprofile.Rows(0)("qSelectionID").ToString.Replace("'", "''") & "'", Nothing, Nothing)
                        End If

                        For i3 = 0 To myDTLookup.Rows.Count - 1
                            myDTLookup.Rows(i3)("SelectionDesc") = ConvertDataLanguage(myDTLookup.Rows(i3)("SelectionDesc"))
                        Next
                        With CType(MyCtrl, LookUpEdit)
                            .Properties.DisplayMember = "SelectionDesc"
                            ' Display and value members are both SelectionDesc, so the edit value
                            ' is the description text; the saved answer is found by selection id
                            ' and shown by its description.
                            .Properties.ValueMember = "SelectionDesc"
                            .Properties.DataSource = myselectdt
                            .Properties.Columns.Add(New LookUpColumnInfo("SelectionDesc", 150, MYLanguage.Col_Title))
                            If myprofile.Rows.Count > 0 Then
                                .EditValue = myDTLookup(0)("SelectionDesc")
                            Else
                                ' Defaults to the first selection; a question with no selections
                                ' throws here.
                                .EditValue = myselectdt(0).SelectionDesc
                            End If

                            BestFitColumns(MyCtrl)
                        End With

                    Case "textfield"
                        Dim myselectdt As RS_SDFTran.dsSDFTran.RiskProfileQuestion_SelectionDataTable = New RS_SDFTran.dsSDFTran.RiskProfileQuestion_SelectionDataTable
                        myselectdt = FendarenServices.SDFTranService.GetRiskProfileQuestionByQuestionId(myQT(i).qQuestionId)
                        Dim myprofile As RS_SDFTran.dsSDFTran.Client_RiskProfileDataTable = New RS_SDFTran.dsSDFTran.Client_RiskProfileDataTable
                        myprofile = FendarenServices.SDFTranService.GetClientRiskProfileByPrincipalAndQuestionId(CmbPrincipalCode.Text, myQT(i).qQuestionId)

                        For i2 = 0 To myselectdt.Rows.Count - 1
                            myselectdt(i2).SelectionDesc = ConvertDataLanguage(myselectdt(i2).SelectionDesc)
                        Next
                        ' The saved AnswerValue wins; otherwise the first selection's description
                        ' is shown as a prefilled default.
                        If myprofile.Rows.Count > 0 Then
                            MyCtrl = New TextEdit With {
                                .Text = myprofile.Rows(0)("AnswerValue")
                            }
                        Else
                            MyCtrl = New TextEdit With {
                                .Text = myselectdt(0).SelectionDesc
                            }
                        End If
                    Case "checkboxlist"
                        MyCtrl = New CheckedComboBoxEdit
                        Dim myselectdt2 As RS_SDFTran.dsSDFTran.RiskProfileQuestion_SelectionDataTable = New RS_SDFTran.dsSDFTran.RiskProfileQuestion_SelectionDataTable
                        myselectdt2 = FendarenServices.SDFTranService.GetRiskProfileQuestionByQuestionId(myQT(i).qQuestionId)
                        For i2 = 0 To myselectdt2.Rows.Count - 1
                            myselectdt2(i2).SelectionDesc = ConvertDataLanguage(myselectdt2(i2).SelectionDesc)
                        Next
                        With CType(MyCtrl, CheckedComboBoxEdit)
                            .Properties.DisplayMember = "SelectionDesc"

                            .Properties.ValueMember = "SelectionDesc"

                            .Properties.DataSource = myselectdt2

                            ' Always starts with the first selection checked; saved answers are
                            ' not read back for this input type.
                            .EditValue = myselectdt2(0).SelectionDesc

                        End With

                End Select

                MyLabel = New Label With {
                    .Text = myQT(i).QuestionDesc
                }
                ' Label sits 285 left of the cursor and 2 lower than the control. With Tag
                ' "300,10" the label is at (15,12) and the control at (435,10); the label's 420
                ' width ends where the control begins.
                MyLabel.Left = GetValue(MyTab.Tag, 0) - 285
                MyLabel.Top = GetValue(MyTab.Tag, 1) + 2
                MyLabel.SendToBack()
                MyLabel.Text = MyLabel.Text & vbNewLine
                MyLabel.Width = 420
                MyLabel.Height = 25

                MyTab.Controls.Add(MyLabel)

                MyCtrl.Left = GetValue(MyTab.Tag, 0) + 135
                MyCtrl.Top = GetValue(MyTab.Tag, 1)
                MyCtrl.Width = 330
                ' SaveSetting finds this control again by this exact name, so the question id must
                ' match the setting's S_Name.
                MyCtrl.Name = "Ctrl" & myQT(i).qQuestionId
                MyTab.Controls.Add(MyCtrl)

                cSelected = 2

                ' Moves y down by the 25-pixel row plus the 2-pixel gap, so "300,10" becomes
                ' "300,37" and question n starts at y = 10 + 27(n-1).
                SetValue(MyTab.Tag, 1, GetValue(MyTab.Tag.ToString, 1) + 25 + cSelected)
                ' Grows the form once the cursor passes 300 and the form is shorter than y+225;
                ' e.g. y 307 with height 500 sets height to 557.
                If GetValue(MyTab.Tag.ToString, 1) > 300 AndAlso Me.Height < GetValue(MyTab.Tag.ToString, 1) + 225 Then
                    Me.Height = GetValue(MyTab.Tag.ToString, 1) + 250
                End If
            Next

            ' Centres the form in the primary screen's working area before the final height trim.
            Me.Top = (Windows.Forms.Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2
            Me.Left = (Windows.Forms.Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
            Me.Height = Me.Height - 60 'tab not show
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then : Throw : End If
        End Try
    End Sub


    ''' <summary>
    ''' Copies each generated control's value into the setting rows, saves them, then derives the
    ''' client risk-profile rows from the same values.
    ''' </summary>
    Private Sub SaveSetting()
        Try
            Dim myUpdateDT As New RS_SDFTran.dsSDFTran.Client_RiskProfileDataTable
            Dim myDT As New _SettingDataTable
            Dim vCat As String
            If bCorporate = True Then
                myDT = FendarenServices.SettingService.GetSettingByType("RISKCORP")
                vCat = "RISKCORP"
            Else
                myDT = FendarenServices.SettingService.GetSettingByType("RISKINDV")
                vCat = "RISKINDV"
            End If
            Dim CtrlName As String = ""
            Dim Mytab As XtraTabPage
            For i = 0 To myDT.Rows.Count - 1
                ' Names must match those made during loading: S_Name is the question id and
                ' S_SC_ID the category id behind the tab name.
                CtrlName = "Ctrl" & myDT(i).S_Name
                Mytab = TabMain.Controls("TabCategory" & myDT(i).S_SC_ID)
                ' S_ST_ID decides the control type to cast to; a type mismatch raises
                ' InvalidCastException, and a control not found yields Nothing and a
                ' NullReferenceException.
                Select Case myDT(i).S_ST_ID
                    Case 1
                        myDT(i).S_Value = CType(Mytab.Controls(CtrlName), TextEdit).Text
                    Case 2
                        myDT(i).S_Value = CType(Mytab.Controls(CtrlName), TextEdit).Text
                    Case 3
                        ' For a checked list this text holds the checked descriptions joined by
                        ' commas, which the 721/722 branch below splits apart.
                        myDT(i).S_Value = CType(Mytab.Controls(CtrlName), CheckedComboBoxEdit).EditValue.ToString

                    Case 4 '' Date
                        ' Dates are stored as text in g_DefaultDateFormatString.
                        myDT(i).S_Value = Format(CType(Mytab.Controls(CtrlName), DateEdit).DateTime, g_DefaultDateFormatString)
                    Case 5 '' BROWSE
                        myDT(i).S_Value = CType(Mytab.Controls(CtrlName), ButtonEdit).Text
                    Case 6 'lookupedit
                        myDT(i).S_Value = CType(Mytab.Controls(CtrlName), LookUpEdit).EditValue.ToString

                    Case 7
                        myDT(i).S_Value = CType(Mytab.Controls(CtrlName), MemoEdit).EditValue.ToString

                    Case 8 ''BROWSE FOLDER 
                        myDT(i).S_Value = CType(Mytab.Controls(CtrlName), ButtonEdit).Text

                End Select

            Next
            ' Settings are written before profile rows are built, so an exception after this
            ' leaves the settings saved without the profile rows.
            FendarenServices.SettingService.UpdateSettingByType(vCat, myDT)
            Dim newRow As RS_SDFTran.dsSDFTran.Client_RiskProfileRow

            Dim PRQSDT As New RS_SDFTran.dsSDFTran.RiskProfileQuestion_SelectionDataTable
            Dim PRQSDT_Value As New RS_SDFTran.dsSDFTran.RiskProfileQuestion_SelectionDataTable
            Dim strValue As String = ""
            For i = 0 To myDT.Rows.Count - 1
                ' 721 and 722 hold several answers; each trimmed description maps to a selection
                ' id and the ids join with a trailing comma, e.g. "A, B" with ids 3 and 5 gives
                ' "3,5,". A description with no match makes mycode(0) throw.
                If myDT(i).S_Name = "721" Or myDT(i).S_Name = "722" Then
                    PRQSDT_Value = FendarenServices.SDFTranService.GetRiskProfileQuestionByQuestionId(myDT(i).S_Name)
                    Dim arrvalue As String() = myDT(i).S_Value.Split(New String() {","}, StringSplitOptions.RemoveEmptyEntries)
                    Dim code As String = ""
                    For j As Integer = 0 To arrvalue.Length - 1
                        strValue = Trim(arrvalue(j).ToString)
                        Dim mycode As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
                        mycode = FendarenServices.UtilityService.GetLookUpData("qSelectionId", "RiskProfileQuestion_Selection", Nothing, "qQuestionID = '" & myDT(i)("S_Name").ToString.Replace("'", "''") & "' AND SelectionDesc = '" & strValue.Replace("'", "''") & "'", Nothing, Nothing)
                        code = code & (mycode(0))("qSelectionId").ToString & ","
                    Next

                    newRow = myUpdateDT.NewClient_RiskProfileRow
                    newRow.Principal = CmbPrincipalCode.Text
                    newRow.qQuestionId = myDT(i).S_Name
                    newRow.qSelectionId = code
                    ' Multi-answer rows always get score 0.
                    newRow.Score = 0
                    newRow.AnswerValue = myDT(i).S_Value
                    newRow.LastKeyInDate = FendarenServices.UtilityService.g_dtSysNow
                    myUpdateDT.AddClient_RiskProfileRow(newRow)
                    ' AcceptChanges leaves each added row in the Unchanged state before the table
                    ' is sent.
                    newRow.AcceptChanges()
                Else
                    ' Single answers are matched by question id and answer text; the first match
                    ' supplies the selection id and score.
                    PRQSDT = FendarenServices.SDFTranService.GetRiskProfileQuestionByQuestionIdAndSelectionDesc(myDT(i).S_Name, myDT(i).S_Value)
                    newRow = myUpdateDT.NewClient_RiskProfileRow
                    newRow.Principal = CmbPrincipalCode.Text
                    newRow.qQuestionId = myDT(i).S_Name
                    ' 723 and 724 ignore the lookup result and take a fixed selection id 1 and
                    ' score 0.
                    If myDT(i).S_Name = "723" Or myDT(i).S_Name = "724" Then
                        newRow.qSelectionId = 1
                        newRow.Score = 0
                    Else
                        newRow.qSelectionId = PRQSDT(0).qSelectionId
                        newRow.Score = PRQSDT(0).Score
                    End If

                    newRow.AnswerValue = myDT(i).S_Value
                    newRow.LastKeyInDate = FendarenServices.UtilityService.g_dtSysNow
                    myUpdateDT.AddClient_RiskProfileRow(newRow)
                    newRow.AcceptChanges()
                End If
            Next
            ' All profile rows go to the service in one call.
            FendarenServices.SDFTranService.UpdateClientRiskProfile(myUpdateDT)
        Catch ex As Exception
            ' Restores the default cursor before handing the exception to the policy.
            Me.Cursor = Cursors.Default
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then : Throw : End If
        End Try
    End Sub


    ''' <summary>
    ''' Saving runs only after a Yes answer. SaveSetting handles its own exceptions, so when the
    ''' policy does not rethrow, control returns here and the success message still shows before the
    ''' form closes.
    ''' </summary>
    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        Try
            If MessageBox.Show(MYLanguage.Str_AreYouSureSave, MYLanguage.Hdr_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                SaveSetting()
                MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then : Throw : End If
        End Try
    End Sub

    Private Sub FormRiskProfile_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub
End Class
