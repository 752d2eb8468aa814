' Builds a data-entry dialog at runtime from wizard metadata: one DevExpress group box per field
' group, one editor per field chosen by field type, and, when a record key is given, loads that
' row into the editors. Init must run first, since it fills DTFields, DtGroups and KeyValue, which
' LookUpPopup and the OK handler read. Editors are named "Ctrl_" plus the field name, and that
' name is the only link between a metadata row and its control. Saving builds an UPDATE or INSERT
' from the enabled editors, then writes history rows for the table's configured static columns.
' DTFields.DefaultView.RowFilter is shared state that Init, LookUpPopup and the save path each
' overwrite, so callers restore it after calling.
Imports DevExpress.XtraEditors
Imports FendarenCommonLib
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_AutoWizard
Imports FendarenServiceRef.RS_SDFGeneral

Public Class FormRecord
    Private e As KeyPressEventArgs
    ''' <summary>
    ''' Only row 0 is ever read, giving the title, target table name and the comma-separated primary
    ''' key list.
    ''' </summary>
    Private DTWizard As New dsClAutoWizard._AutoWizardDataTable
    ''' <summary>
    ''' Field metadata. Its DefaultView is re-filtered in many places, while whole-table loops index
    ''' the rows directly so that they ignore the filter.
    ''' </summary>
    Private DTFields As New dsClAutoWizard._AutoWizardFieldDataTable
    ''' <summary>
    ''' Replaced in Init by the groups fetched for the wizard's id. Zero groups means no editors are
    ''' built.
    ''' </summary>
    Private DtGroups As New dsClAutoWizard._AutoWizardGroupDataTable
    ''' <summary>
    ''' Read once when the form is created and stamped into KeyInBy on every save and history row.
    ''' </summary>
    Private UserID As String = SecurityManager.CurrentUser.U_ID
    ''' <summary>
    ''' Business date fetched once when the form is created. It is the effective date and lookup
    ''' date for history rows written on update.
    ''' </summary>
    Private dtBoBizdate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' Record key values in the same order as AW_PrimaryKey. An empty first element means a new
    ''' record (insert mode), any other value means edit mode.
    ''' </summary>
    Private KeyValue As String()
    ''' <summary>
    ''' True while LookUpPopup is called from code rather than by the user opening the list, so an
    ''' unselected parent field makes it exit quietly instead of cancelling the popup and showing a
    ''' message.
    ''' </summary>
    Private DontMsg As Boolean = False
    ''' <summary>
    ''' Builds all editors and, in edit mode, fills them from the database. RecordID holds key
    ''' values in AW_PrimaryKey order, for example "ABC,5". Any exception goes to the presentation
    ''' exception policy, which decides whether to rethrow, so a failure can leave the form partly
    ''' built.
    ''' </summary>
    Public Sub Init(WizardDataTable As dsClAutoWizard._AutoWizardDataTable, FieldsDataTable As dsClAutoWizard._AutoWizardFieldDataTable, User As String, Optional RecordID As String = "")
        Try
            DTWizard = WizardDataTable
            DTFields = FieldsDataTable
            DtGroups = FendarenServices.AutoWizardService.GetGroups(DTWizard(0).AW_ID)
            ' Splitting an empty string yields one empty element, so KeyValue(0) always exists and
            ' "" selects insert mode.
            KeyValue = RecordID.Split(",")
            LblTitle.Text = ConvertDataLanguage(DTWizard(0).AW_Title)
            Me.Text = ConvertDataLanguage(DTWizard(0).AW_Title)
            If DtGroups.Rows.Count > 0 Then
                Dim i, j As Integer
                Dim h As Integer = 0
                Dim _newcontrol As New Control
                Dim GrControl As GroupControl
                ' Running total of group heights, used at the end to size the form.
                Dim y As Integer = 20
                For i = 0 To DtGroups.Rows.Count - 1
                    ' Limits the view to this group's fields. Item(j) below indexes this filtered
                    ' view, so anything that changes the filter inside the loop must restore it.
                    DTFields.DefaultView.RowFilter = "AWF_AWG_ID=" & DtGroups(i).AWG_ID
                    GrControl = New GroupControl
                    GrControl.Width = PnlContent.Width - 10
                    GrControl.Text = ConvertDataLanguage(DtGroups(i).AWG_Title)
                    ' The Tag holds a "left,top" layout cursor as text, read by GetValue and
                    ' advanced by SetValue. Two-column groups start editors at x=100 and
                    ' single-column groups at x=200, each at top 30.
                    If DtGroups(i).AWG_TwoColumn = 1 Then
                        GrControl.Tag = "100,30"
                    Else
                        GrControl.Tag = "200,30"
                    End If

                    GrControl.Dock = DockStyle.Fill
                    PnlContent.Controls.Add(GrControl)

                    For j = 0 To DTFields.DefaultView.Count - 1
                        ' The field type picks the editor: 1 text, 2 numeric, 3 check box, 4 date,
                        ' 5 file-browse button, 6 lookup, 7 memo.
                        Dim iFieldType As Integer = CInt(DTFields.DefaultView.Item(j)("AWF_AWFT_ID"))
                        Dim lblControl As Label
                        Select Case iFieldType
                            Case 1     ' String
                                _newcontrol = New TextEdit
                                CType(_newcontrol, TextEdit).Text = DTFields.DefaultView.Item(j)("AWF_DefaultValue").ToString
                                CType(_newcontrol, TextEdit).ToolTip = ConvertDataLanguage(DTFields.DefaultView.Item(j)("AWF_ToolTip").ToString)
                                If DTFields.DefaultView.Item(j)("AWF_Format").ToString <> "" Then
                                    ' A non-empty AWF_Format is applied as a regular-expression
                                    ' input mask.
                                    CType(_newcontrol, TextEdit).Properties.Mask.MaskType = Mask.MaskType.RegEx
                                    CType(_newcontrol, TextEdit).Properties.Mask.EditMask = DTFields.DefaultView.Item(j)("AWF_Format").ToString
                                End If
                            Case 2     ' Numeric
                                _newcontrol = New TextEdit
                                CType(_newcontrol, TextEdit).Properties.Mask.MaskType = Mask.MaskType.Numeric
                                CType(_newcontrol, TextEdit).Text = DTFields.DefaultView.Item(j)("AWF_DefaultValue").ToString
                                CType(_newcontrol, TextEdit).ToolTip = ConvertDataLanguage(DTFields.DefaultView.Item(j)("AWF_ToolTip").ToString)
                                If DTFields.DefaultView.Item(j)("AWF_Format").ToString <> "" Then
                                    ' When a format is given, the RegEx mask type replaces the
                                    ' numeric mask set above, so the format wins.
                                    CType(_newcontrol, TextEdit).Properties.Mask.MaskType = Mask.MaskType.RegEx
                                    CType(_newcontrol, TextEdit).Properties.Mask.EditMask = DTFields.DefaultView.Item(j)("AWF_Format").ToString
                                End If
                            Case 3     ' Boolean
                                _newcontrol = New CheckEdit
                                CType(_newcontrol, CheckEdit).ToolTip = ConvertDataLanguage(DTFields.DefaultView.Item(j)("AWF_ToolTip").ToString)
                                If DTFields.DefaultView.Item(j)("AWF_DefaultValue").ToString <> "" Then
                                    ' CBool accepts values such as "True" or "1". Any other
                                    ' non-empty text throws, and the outer handler then stops the
                                    ' build.
                                    CType(_newcontrol, CheckEdit).Checked = CBool(DTFields.DefaultView.Item(j)("AWF_DefaultValue"))
                                End If
                                ' Clears the check box caption so only the separate label
                                ' describes the field.
                                _newcontrol.Text = ""
                            Case 4     ' Date
                                _newcontrol = New DateEdit
                                CType(_newcontrol, DateEdit).ToolTip = ConvertDataLanguage(DTFields.DefaultView.Item(j)("AWF_ToolTip").ToString)
                                If DTFields.DefaultView.Item(j)("AWF_DefaultValue").ToString <> "" Then
                                    CType(_newcontrol, DateEdit).DateTime = ClassCommonLib.ConvertStrToDate(DTFields.DefaultView.Item(j)("AWF_DefaultValue").ToString)
                                End If
                                If DTFields.DefaultView.Item(j)("AWF_Format").ToString <> "" Then
                                    CType(_newcontrol, DateEdit).Properties.Mask.MaskType = Mask.MaskType.RegEx
                                    CType(_newcontrol, DateEdit).Properties.Mask.EditMask = DTFields.DefaultView.Item(j)("AWF_Format").ToString
                                End If
                            Case 5 'Browse
                                _newcontrol = New DevExpress.XtraEditors.ButtonEdit
                                CType(_newcontrol, ButtonEdit).ToolTip = ConvertDataLanguage(DTFields.DefaultView.Item(j)("AWF_ToolTip").ToString)
                                CType(_newcontrol, ButtonEdit).Text = DTFields.DefaultView.Item(j)("AWF_DefaultValue").ToString
                                ' Clicking the button opens a file dialog that writes the chosen
                                ' path into the box.
                                AddHandler CType(_newcontrol, ButtonEdit).ButtonClick, AddressOf BrowseHandler
                            Case 6 'LookUp
                                _newcontrol = New LookUpEdit
                                CType(_newcontrol, LookUpEdit).ToolTip = ConvertDataLanguage(DTFields.DefaultView.Item(j)("AWF_ToolTip").ToString)
                                CType(_newcontrol, LookUpEdit).SelectedText = ""
                                CType(_newcontrol, LookUpEdit).EditValue = DTFields.DefaultView.Item(j)("AWF_DefaultValue")
                                ' There are three lookup sources. An empty AWF_Special uses the
                                ' wizard's own option rows for this field. A Special with no
                                ' filter condition loads its whole table once. Otherwise the
                                ' lookup depends on other fields and LookUpPopup refills it each
                                ' time it opens.
                                If Trim(DTFields.DefaultView.Item(j)("AWF_Special").ToString) = "" Then
                                    Dim DtSDF As New dsClAutoWizard._AutoWizardOptionDataTable
                                    DtSDF = FendarenServices.AutoWizardService.GetOptionByFieldID(CInt(DTFields.DefaultView.Item(j)("AWF_ID")))
                                    CType(_newcontrol, LookUpEdit).Properties.DisplayMember = "AWO_Title"
                                    CType(_newcontrol, LookUpEdit).Properties.ValueMember = "AWO_Value"
                                    CType(_newcontrol, LookUpEdit).Properties.DataSource = DtSDF

                                    CType(_newcontrol, LookUpEdit).Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("AWO_Title", 150, MYLanguage.Col_Title))
                                    CType(_newcontrol, LookUpEdit).Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("AWO_Value", 50, MYLanguage.Col_Value))

                                ElseIf DTFields.DefaultView.Item(j)("AWF_FilterCondition").ToString = "" Then
                                    ' AWF_Special layout is table,valueColumn,displayColumn
                                    ' followed by caption@column entries. Example:
                                    ' "Country,CtyCode,CtyName,Code@CtyCode,Name@CtyName" queries
                                    ' Select * from Country, stores CtyCode, shows CtyName, and
                                    ' lists two columns captioned Code and Name.
                                    Dim Info_ As String() = DTFields.DefaultView.Item(j)("AWF_Special").ToString.Split(",")
                                    ' With fewer than three parts the lookup is left without a
                                    ' data source.
                                    If Info_.Length >= 3 Then
                                        Dim QueryRes As DataSet = FendarenServices.CommonService.RunQuery("Select * from " & Info_(0))
                                        If QueryRes.Tables.Count > 0 Then
                                            CType(_newcontrol, LookUpEdit).Properties.DisplayMember = Info_(2)
                                            CType(_newcontrol, LookUpEdit).Properties.ValueMember = Info_(1)
                                            CType(_newcontrol, LookUpEdit).Properties.DataSource = QueryRes.Tables(0)
                                            Dim n As Integer
                                            Dim Itm As String()
                                            For n = 3 To Info_.Length - 1
                                                Itm = Info_(n).Split("@")
                                                CType(_newcontrol, LookUpEdit).Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo(Itm(1), 150, Itm(0)))
                                            Next
                                        End If
                                    End If
                                Else
                                    ' Re-queries on every open, so the list reflects the parent
                                    ' fields' current selections.
                                    AddHandler CType(_newcontrol, LookUpEdit).QueryPopUp, AddressOf LookUpPopup
                                    DontMsg = True
                                    ' Named here, before the common naming below, because
                                    ' LookUpPopup derives the field from the control's Name.
                                    _newcontrol.Name = "Ctrl_" & DTFields.DefaultView.Item(j)("AWF_FieldName")
                                    ' Initial fill. DontMsg keeps it silent when the parent field
                                    ' is still empty, as it is on a new record.
                                    LookUpPopup(_newcontrol, New EventArgs())
                                    ' LookUpPopup left the view filtered to other fields.
                                    ' Restoring this group's filter keeps Item(j) pointing at the
                                    ' right rows for the rest of the loop.
                                    DTFields.DefaultView.RowFilter = "AWF_AWG_ID=" & DtGroups(i).AWG_ID
                                    DontMsg = False
                                End If
                            Case 7     ' Memo
                                _newcontrol = New MemoEdit
                                CType(_newcontrol, MemoEdit).ToolTip = ConvertDataLanguage(DTFields.DefaultView.Item(j)("AWF_ToolTip").ToString)
                                _newcontrol.Height = 40
                                ' Memo is 40 high, so 20 extra pixels are added to this row's
                                ' advance at the cursor step and then reset to 0.
                                h = _newcontrol.Height - 20
                                If DTFields.DefaultView.Item(j)("AWF_Format").ToString <> "" Then
                                    CType(_newcontrol, MemoEdit).Properties.Mask.MaskType = Mask.MaskType.RegEx
                                    CType(_newcontrol, MemoEdit).Properties.Mask.EditMask = DTFields.DefaultView.Item(j)("AWF_Format").ToString
                                End If
                        End Select
                        ' Per-column adjustments by field name. The cast needs a TextEdit-based
                        ' editor, and CheckEdit is not one.
                        Select Case DTFields.DefaultView.Item(j)("AWF_FieldName").ToString
                            Case "CountryName", "IssuerGrpName", "qCPGroup", "GroupDesc"
                                ' The uppercase cast is guarded so that a non-text editor for
                                ' these names goes to the exception policy and does not abort the
                                ' whole build.
                                Try
                                    CType(_newcontrol, TextEdit).Properties.CharacterCasing = CharacterCasing.Upper
                                Catch ex As Exception
                                    If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                                        Throw
                                    End If
                                End Try
                            Case "FundGrpPrefix"
                                CType(_newcontrol, TextEdit).Properties.MaxLength = 6
                            Case "qFundGrpCode"
                                CType(_newcontrol, TextEdit).Properties.MaxLength = 15
                            Case "FundGrpPrefixMap"
                                CType(_newcontrol, TextEdit).Properties.MaxLength = 20
                            Case "FundGrpName"
                                CType(_newcontrol, TextEdit).Properties.MaxLength = 100
                        End Select

                        Select Case DTFields.DefaultView.Item(j)("AWF_FieldName").ToString
                            Case "FundGrpPrefix"
                                CType(_newcontrol, TextEdit).Properties.MaxLength = 6
                            Case "qFundGrpCode"
                                CType(_newcontrol, TextEdit).Properties.MaxLength = 15
                            Case "FundGrpPrefixMap"
                                CType(_newcontrol, TextEdit).Properties.MaxLength = 20
                            Case "FundGrpName"
                                CType(_newcontrol, TextEdit).Properties.MaxLength = 100
                        End Select

                        lblControl = New Label
                        lblControl.Text = ConvertDataLanguage(DTFields.DefaultView.Item(j)("AWF_Title").ToString) & ":"
                        ' The label sits 190 pixels left of the editor column (at x=10 in
                        ' single-column groups). The extra 2 pixels of top align its text with the
                        ' editor.
                        lblControl.Left = GetValue(GrControl.Tag.ToString, 0) - 190
                        lblControl.Top = GetValue(GrControl.Tag.ToString, 1) + 2

                        lblControl.SendToBack()
                        lblControl.AutoSize = True
                        GrControl.Controls.Add(lblControl)
                        ' Disabled unless the field is editable on an existing record or
                        ' insertable on a new one. The save path writes only enabled editors, so
                        ' this flag also decides which columns are in the SQL.
                        _newcontrol.Enabled = False
                        If CInt(DTFields.DefaultView.Item(j)("AWF_Editable")) = 1 And KeyValue(0) <> "" Then
                            _newcontrol.Enabled = True
                        ElseIf CInt(DTFields.DefaultView.Item(j)("AWF_Insertable")) = 1 And KeyValue(0) = "" Then
                            _newcontrol.Enabled = True
                        End If
                        _newcontrol.Left = GetValue(GrControl.Tag.ToString, 0)
                        _newcontrol.Top = GetValue(GrControl.Tag.ToString, 1)
                        _newcontrol.Width = 200
                        ' This name is how loading, validation, saving and LookUpPopup find the
                        ' editor later.
                        _newcontrol.Name = "Ctrl_" & DTFields.DefaultView.Item(j)("AWF_FieldName")
                        GrControl.Controls.Add(_newcontrol)

                        ' Only viewable fields advance the cursor, by 25 plus the memo extra. For
                        ' example, top 30 becomes 55 after a text field or 75 after a memo. Hidden
                        ' editors stay on the form and can still be saved if enabled.
                        If CInt(DTFields.DefaultView.Item(j)("AWF_Viewable")) = 1 Then
                            SetValue(GrControl.Tag, 1, GetValue(GrControl.Tag.ToString, 1) + 25 + h)
                        Else
                            _newcontrol.Visible = False
                            lblControl.Visible = False
                        End If
                        h = 0

                        ' The group grows to the cursor's current top.
                        If GrControl.Height < GetValue(GrControl.Tag.ToString, 1) Then GrControl.Height = GetValue(GrControl.Tag.ToString, 1)
                        ' Two-column layout: editors are narrowed to 100 and labels moved to 90
                        ' pixels left of the column (x=10 or 210). The cursor jumps to the second
                        ' column (300,30) once its top reaches half the group's field count times
                        ' 30. With 6 fields the threshold is 90, reached after the third visible
                        ' field (top 105).
                        If DtGroups(i).AWG_TwoColumn = 1 Then
                            _newcontrol.Width = 100
                            lblControl.Left = GetValue(GrControl.Tag.ToString, 0) - 90
                            If GetValue(GrControl.Tag.ToString, 1) >= (DTFields.DefaultView.Count \ 2) * 30 Then
                                GrControl.Tag = "300,30"
                            End If
                        End If

                    Next
                    y += GrControl.Height
                Next
                ' The view is still filtered to the last group, so this count is that group's
                ' fields. More than 4 adds 150 pixels of height.
                If DTFields.DefaultView.Count > 4 Then
                    Me.Height = y + 150 + 20
                Else
                    Me.Height = y + 20
                End If
                ' Edit mode: builds a WHERE clause pairing each primary key name with KeyValue at
                ' the same position, then loads the row.
                If KeyValue(0) <> "" Then
                    Dim keys As String() = DTWizard(0).AW_PrimaryKey.Split(",")
                    ' The "1=1" seed lets every key be prefixed uniformly with " and ".
                    Dim sql As String = "1=1 "
                    For i = 0 To keys.Length - 1
                        sql &= " and "
                        ' Each key's field type decides quoting. For keys "FundCode,SeqNo", values
                        ' "ABC,5" and types 1 and 2, the clause is 1=1 and FundCode='ABC' and
                        ' SeqNo=5. Every key must exist in DTFields, or DefaultView(0) throws.
                        DTFields.DefaultView.RowFilter = "AWF_FieldName='" & keys(i) & "'"
                        sql &= keys(i) & "=" & GetStr(KeyValue(i), CInt(DTFields.DefaultView(0)("AWF_AWFT_ID")))
                    Next
                    ' Only the first returned row is used to fill the editors.
                    Dim _data As DataSet = FendarenServices.CommonService.RunQuery("Select * from " & DTWizard(0).AW_TableName & " where " & sql)
                    If _data.Tables.Count > 0 AndAlso _data.Tables(0).Rows.Count > 0 Then
                        Dim _controlv As Control()
                        ' Loops over the raw table rows, not the filtered view, so every field is
                        ' considered. The view is still filtered to the last key, which is why its
                        ' count is non-zero below.
                        For i = 0 To DTFields.Rows.Count - 1
                            _controlv = PnlContent.Controls.Find("Ctrl_" & DTFields(i).AWF_FieldName, True)
                            If _controlv.Count > 0 Then
                                _newcontrol = _controlv(0)
                                If DTFields.DefaultView.Count > 0 Then
                                    Select Case DTFields(i).AWF_AWFT_ID
                                        Case 1, 2, 5, 7
                                            _newcontrol.Text = _data.Tables(0).Rows(0)(DTFields(i).AWF_FieldName).ToString
                                        Case 3
                                            If Not IsDBNull(_data.Tables(0).Rows(0)(DTFields(i).AWF_FieldName)) Then CType(_newcontrol, CheckEdit).Checked = CBool(_data.Tables(0).Rows(0)(DTFields(i).AWF_FieldName))
                                        Case 4
                                            If Not IsDBNull(_data.Tables(0).Rows(0)(DTFields(i).AWF_FieldName)) Then CType(_newcontrol, DateEdit).DateTime = CDate(_data.Tables(0).Rows(0)(DTFields(i).AWF_FieldName).ToString)
                                        Case 6
                                            ' The lookup's list is filled before its value is set,
                                            ' so the stored value can resolve to a display text.
                                            DontMsg = True
                                            LookUpPopup(_newcontrol, New EventArgs())
                                            DontMsg = False
                                            CType(_newcontrol, LookUpEdit).EditValue = _data.Tables(0).Rows(0)(DTFields(i).AWF_FieldName)
                                    End Select
                                    Select Case DTFields(i).AWF_FieldName
                                        ' Matches the uppercase casing applied to these editors
                                        ' during the build.
                                        Case "CountryName", "IssuerGrpName", "qCPGroup", "GroupDesc"
                                            _newcontrol.Text = _data.Tables(0).Rows(0)(DTFields(i).AWF_FieldName).ToString.ToUpper()
                                    End Select
                                End If
                            End If
                        Next
                    End If
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Formats a value as a SQL literal. Type 1 is always quoted with apostrophes doubled. Other
    ''' types stay bare only if Val round-trips to the same text: "42" gives 42, while "007", "1.50"
    ''' and "True" differ from Val's result and are quoted.
    ''' </summary>
    Private Function GetStr(Str As String, Optional FieldType As Integer = 2) As String
        If FieldType = 1 Then
            Return "'" & Replace(Str, "'", "''") & "'"
        Else
            If CStr(Val(Str)) = Str Then
                Return Str
            Else
                Return "'" & Replace(Str, "'", "''") & "'"
            End If
        End If
    End Function
    ''' <summary>
    ''' Returns the Index-th comma-separated part of a "left,top" tag as an integer, for example
    ''' GetValue("200,55", 1) = 55.
    ''' </summary>
    Private Function GetValue(Str As String, Index As Integer) As Integer
        Return CInt(Str.Split(",")(Index))
    End Function
    ''' <summary>
    ''' Str is ByRef Object so that passing GrControl.Tag writes the new text back to the property.
    ''' Only two parts are kept: SetValue("200,30", 1, 55) gives "200,55".
    ''' </summary>
    Private Sub SetValue(ByRef Str As Object, Index As Integer, Value As Integer)
        Dim Itm As String() = Str.ToString.Split(",")
        Itm(Index) = CStr(Value)
        Str = Itm(0) & "," & Itm(1)
    End Sub
    Private Sub BrowseHandler(sender As Object, e As EventArgs)
        Try
            Dim OpenFileDialog As New OpenFileDialog
            OpenFileDialog.ShowDialog()
            ' A cancelled dialog leaves FileName empty, so the box keeps its text.
            If OpenFileDialog.FileName <> "" Then
                CType(sender, ButtonEdit).Text = OpenFileDialog.FileName
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Checks only fields whose AWF_Required is -1 and stops at the first empty one. Check boxes
    ''' never block saving. Returns False after showing a message naming that field.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Try
            Dim bComplete As Boolean = True
            Dim Msg As String = ""
            Dim _controlv As Control()
            Dim i As Integer
            For i = 0 To DTFields.Rows.Count - 1
                If DTFields(i).AWF_Required = -1 Then
                    _controlv = PnlContent.Controls.Find("Ctrl_" & DTFields(i).AWF_FieldName, True)
                    If _controlv.Count > 0 Then
                        Dim Val As String = ""
                        Select Case DTFields(i).AWF_AWFT_ID
                            Case 1, 2, 5, 7
                                If Trim(_controlv(0).Text) = "" Then
                                    bComplete = False
                                    Exit For
                                Else
                                    Val = _controlv(0).Text
                                End If
                            Case 4
                                ' A date counts as empty when EditValue is Nothing or DBNull.
                                If CType(_controlv(0), DateEdit).EditValue Is Nothing OrElse IsDBNull(CType(_controlv(0), DateEdit).EditValue) Then
                                    bComplete = False
                                    Exit For
                                Else
                                    Val = CType(_controlv(0), DateEdit).DateTime.ToString
                                End If
                            Case 6
                                ' CStr of Nothing gives "", so an unselected lookup fails here.
                                If CStr(CType(_controlv(0), LookUpEdit).EditValue) = "" Then
                                    bComplete = False
                                    Exit For
                                Else
                                    Val = CType(_controlv(0), LookUpEdit).EditValue.ToString
                                End If
                        End Select

                        If Msg <> "" Then
                            MsgBox(Msg)
                            Return False
                        End If
                    End If
                End If
            Next
            ' Exit For leaves i on the failing row, which is why DTFields(i) names the missing
            ' field.
            If bComplete = False Then
                MsgBox(MYLanguage.Str_ValidationErrorDetail & DTFields(i).AWF_Title, MsgBoxStyle.Information, MYLanguage.Str_ValidationError)
                Return False
            End If
            Return True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function
    ''' <summary>
    ''' Validates, then updates or inserts depending on KeyValue(0), then writes history rows. The
    ''' form closes only when the statement reported no error.
    ''' </summary>
    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        Try
            Dim Error_ As String = ""
            'Add Validation
            If Not ValidateForm() Then Exit Sub

            Dim SQLAction As String
            Dim DtpadSDF As dsSDFGeneral.aaAAAGeneralStaticSdfDataTable
            Dim i As Integer
            Dim _countField As Integer = 0
            Dim _controlv As Control()
            If KeyValue(0) <> "" Then
                SQLAction = "Update " & DTWizard(0).AW_TableName & " SET "
                For i = 0 To DTFields.Rows.Count - 1
                    ' Primary key columns are never put in the SET list, so keys cannot be changed
                    ' here.
                    If Array.IndexOf(DTWizard(0).AW_PrimaryKey.Split(","), DTFields(i).AWF_FieldName) < 0 Then
                        _controlv = PnlContent.Controls.Find("Ctrl_" & DTFields(i).AWF_FieldName, True)
                        ' Disabled (non-editable) fields are skipped, so their stored values stay
                        ' as they are.
                        If _controlv.Count > 0 AndAlso _controlv(0).Enabled Then
                            Select Case DTFields(i).AWF_AWFT_ID
                                Case 1, 2, 5, 7
                                    ' Type 2 is passed even for text fields, so text that looks
                                    ' numeric, such as "42", is written unquoted.
                                    SQLAction &= DTFields(i).AWF_FieldName & "=" & GetStr(_controlv(0).Text, 2)
                                Case 3
                                    ' "True"/"False" do not round-trip through Val, so they are
                                    ' always quoted.
                                    SQLAction &= DTFields(i).AWF_FieldName & "=" & GetStr(CType(_controlv(0), CheckEdit).Checked.ToString, 2)
                                Case 4
                                    SQLAction &= DTFields(i).AWF_FieldName & "='" & DbDate(CType(_controlv(0), DateEdit).DateTime) & "'"
                                Case 6
                                    SQLAction &= DTFields(i).AWF_FieldName & "=" & GetStr(CType(_controlv(0), LookUpEdit).EditValue.ToString, 2)
                            End Select
                            SQLAction &= ","
                            _countField += 1
                        End If
                    End If
                Next
                ' Each field above ends with a comma, and these always-present audit columns
                ' complete the list.
                SQLAction &= "KeyInDate='" & DbDate(Date.Now) & "' , KeyInBy='" & Replace(UserID, "'", "''") & "'"
                Dim keys As String() = DTWizard(0).AW_PrimaryKey.Split(",")
                Dim sqlcond As String = ""
                ' Same key pairing as in Init, but without the "1=1" seed.
                For i = 0 To keys.Length - 1
                    If sqlcond <> "" Then sqlcond &= " and "

                    DTFields.DefaultView.RowFilter = "AWF_FieldName='" & keys(i) & "'"
                    sqlcond &= keys(i) & "=" & GetStr(KeyValue(i), CInt(DTFields.DefaultView(0)("AWF_AWFT_ID")))
                Next
                SQLAction &= " where " & sqlcond
                ' With no enabled non-key field the update is skipped, Error_ stays empty and the
                ' form still closes.
                If _countField > 0 Then
                    FendarenServices.CommonService.RunAction(SQLAction, Error_)
                End If
                DtpadSDF = New dsSDFGeneral.aaAAAGeneralStaticSdfDataTable
                ' History is written only if the table has static-field configuration rows and the
                ' statement reported no error.
                DtpadSDF = FendarenServices.SDFGeneralService.GetaaAAAGeneralStaticSdfbyqTable(DTWizard(0).AW_TableName)
                If DtpadSDF.Rows.Count > 0 AndAlso Error_ = "" Then
                    ' Copies each editor's value into the metadata's AWF_DefaultValue column,
                    ' which then serves as the value source for the history rows below.
                    For i = 0 To DTFields.Rows.Count - 1
                        _controlv = PnlContent.Controls.Find("Ctrl_" & DTFields(i).AWF_FieldName, True)
                        If _controlv.Count > 0 Then
                            Select Case DTFields(i).AWF_AWFT_ID
                                Case 1, 2, 5, 7
                                    DTFields(i).AWF_DefaultValue = _controlv(0).Text
                                Case 3
                                    If IsDBNull(CType(_controlv(0), CheckEdit).Checked) Then
                                        DTFields(i).AWF_DefaultValue = ""
                                    Else
                                        DTFields(i).AWF_DefaultValue = CStr(CType(_controlv(0), CheckEdit).Checked)
                                    End If
                                Case 4
                                    DTFields(i).AWF_DefaultValue = DbDate(CType(_controlv(0), DateEdit).DateTime)
                                Case 6
                                    If IsDBNull(CType(_controlv(0), LookUpEdit).EditValue) Then
                                        DTFields(i).AWF_DefaultValue = ""
                                    Else
                                        DTFields(i).AWF_DefaultValue = CStr(CType(_controlv(0), LookUpEdit).EditValue)
                                    End If
                            End Select

                        End If
                    Next

                    ' For each active configured column, finds the matching field and upserts one
                    ' history row for the business date.
                    For j As Integer = 0 To DtpadSDF.Rows.Count - 1
                        If DtpadSDF(j).Active Then
                            For i = 0 To DTFields.Rows.Count - 1
                                If DtpadSDF(j).qColumn = DTFields(i).AWF_FieldName Then

                                    Dim DTHST As New dsSDFGeneral.aaAAAGeneralStaticHstDataTable
                                    ' The first field row's captured value is used as the record
                                    ' identifier for history lookups and new rows.
                                    DTHST = FendarenServices.SDFGeneralService.GetaaAAAGeneralStaticHstbyDatenTableNamenFieldNamenIDCode(DtpadSDF(j).qTable, DtpadSDF(j).qColumn, dtBoBizdate, DTFields(0).AWF_DefaultValue)
                                    ' An existing row for this date is overwritten. Otherwise a
                                    ' new one is inserted with the business date as its effective
                                    ' date.
                                    If DTHST.Rows.Count > 0 Then
                                        DTHST(0).Value = DTFields(i).AWF_DefaultValue
                                        DTHST(0).KeyInDate = Now
                                        DTHST(0).KeyInBy = UserID
                                        FendarenServices.SDFGeneralService.UpdateGeneralStaticSdHst(DTHST)
                                    Else
                                        Dim drGeneralStaticHst As dsSDFGeneral.aaAAAGeneralStaticHstRow
                                        drGeneralStaticHst = DTHST.NewaaAAAGeneralStaticHstRow()
                                        With drGeneralStaticHst
                                            .EffectiveDate = dtBoBizdate
                                            .IDCode = DTFields(0).AWF_DefaultValue
                                            .TableName = DtpadSDF(j).qTable
                                            .FieldName = DtpadSDF(j).qColumn
                                            .Value = DTFields(i).AWF_DefaultValue
                                            .KeyInDate = Now
                                            .KeyInBy = UserID
                                        End With
                                        DTHST.AddaaAAAGeneralStaticHstRow(drGeneralStaticHst)
                                        FendarenServices.SDFGeneralService.InsertGeneralStaticSdHst(DTHST)
                                    End If
                                    ' Each configured column matches at most one field, so the
                                    ' search stops at the first match.
                                    Exit For
                                End If
                            Next
                        End If
                    Next
                End If

            Else
                ' Insert mode: column names and values come from two passes using the same enabled
                ' test, so they line up by position.
                SQLAction = "Insert Into " & DTWizard(0).AW_TableName & "("
                For i = 0 To DTFields.Rows.Count - 1
                    _controlv = PnlContent.Controls.Find("Ctrl_" & DTFields(i).AWF_FieldName, True)
                    If _controlv.Count > 0 AndAlso _controlv(0).Enabled Then
                        SQLAction &= DTFields(i).AWF_FieldName
                        SQLAction &= ","
                    End If
                Next
                ' Closes the column list with the audit columns that the value list ends with.
                SQLAction &= "KeyInDate,KeyInBy) values ("

                For i = 0 To DTFields.Rows.Count - 1
                    _controlv = PnlContent.Controls.Find("Ctrl_" & DTFields(i).AWF_FieldName, True)
                    If _controlv.Count > 0 AndAlso _controlv(0).Enabled Then

                        Select Case DTFields(i).AWF_AWFT_ID
                            Case 1, 2, 5, 7
                                SQLAction &= GetStr(_controlv(0).Text, 2)
                            Case 3
                                SQLAction &= GetStr(CStr(CType(_controlv(0), CheckEdit).Checked), 2)
                            Case 4
                                SQLAction &= "'" & DbDate(CType(_controlv(0), DateEdit).DateTime) & "'"
                            Case 6
                                SQLAction &= GetStr(CStr(CType(_controlv(0), LookUpEdit).EditValue), 2)
                        End Select
                        SQLAction &= ","
                        _countField += 1
                    End If
                Next
                ' Audit values close the value list, filling the trailing comma left by the loop.
                SQLAction &= "'"
                SQLAction &= DbDate(Date.Now)
                SQLAction &= "','" & Replace(UserID, "'", "''") & "')"
                ' With no enabled field the insert is skipped.
                If _countField > 0 Then
                    FendarenServices.CommonService.RunAction(SQLAction, Error_)
                End If

                'Insert Audit Trail
                DtpadSDF = New dsSDFGeneral.aaAAAGeneralStaticSdfDataTable
                DtpadSDF = FendarenServices.SDFGeneralService.GetaaAAAGeneralStaticSdfbyqTable(DTWizard(0).AW_TableName)
                If DtpadSDF.Rows.Count > 0 AndAlso Error_ = "" Then
                    For i = 0 To DTFields.Rows.Count - 1
                        _controlv = PnlContent.Controls.Find("Ctrl_" & DTFields(i).AWF_FieldName, True)
                        If _controlv.Count > 0 Then
                            Select Case DTFields(i).AWF_AWFT_ID
                                Case 1, 2, 5, 7
                                    DTFields(i).AWF_DefaultValue = _controlv(0).Text
                                Case 3
                                    If IsDBNull(CType(_controlv(0), CheckEdit).Checked) Then
                                        DTFields(i).AWF_DefaultValue = ""
                                    Else
                                        DTFields(i).AWF_DefaultValue = CStr(CType(_controlv(0), CheckEdit).Checked)
                                    End If
                                Case 4
                                    DTFields(i).AWF_DefaultValue = DbDate(CType(_controlv(0), DateEdit).DateTime)
                                Case 6
                                    If IsDBNull(CType(_controlv(0), LookUpEdit).EditValue) Then
                                        DTFields(i).AWF_DefaultValue = ""
                                    Else
                                        DTFields(i).AWF_DefaultValue = CStr(CType(_controlv(0), LookUpEdit).EditValue)
                                    End If
                            End Select

                        End If
                    Next
                    For j As Integer = 0 To DtpadSDF.Rows.Count - 1
                        If DtpadSDF(j).Active Then
                            For i = 0 To DTFields.Rows.Count - 1
                                If DtpadSDF(j).qColumn = DTFields(i).AWF_FieldName Then

                                    Dim DTHST As New dsSDFGeneral.aaAAAGeneralStaticHstDataTable
                                    Dim drGeneralStaticHst As dsSDFGeneral.aaAAAGeneralStaticHstRow
                                    drGeneralStaticHst = DTHST.NewaaAAAGeneralStaticHstRow()
                                    With drGeneralStaticHst
                                        ' New records get history rows with a fixed effective date
                                        ' of 1 January 1900 instead of the business date, and they
                                        ' are always inserted, never updated.
                                        .EffectiveDate = CDate("01-01-1900")
                                        .IDCode = DTFields(0).AWF_DefaultValue
                                        .TableName = DtpadSDF(j).qTable
                                        .FieldName = DtpadSDF(j).qColumn
                                        .Value = DTFields(i).AWF_DefaultValue
                                        .KeyInDate = Now
                                        .KeyInBy = UserID
                                    End With
                                    DTHST.AddaaAAAGeneralStaticHstRow(drGeneralStaticHst)
                                    FendarenServices.SDFGeneralService.InsertGeneralStaticSdHst(DTHST)
                                    Exit For
                                End If
                            Next
                        End If
                    Next
                End If
            End If
            ' On error the message is shown and the form stays open with the user's input.
            If Error_ = "" Then
                Me.Close()
            Else
                MessageBox.Show(Error_, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Rebinds a dependent lookup to rows filtered by other editors' current values. The field
    ''' comes from the control's name. In edit mode the stored row is loaded so its value can be
    ''' restored after rebinding. This method changes the shared view filter.
    ''' </summary>
    Private Sub LookUpPopup(sender As Object, e As EventArgs)
        Try
            Dim Fld As String = CType(sender, LookUpEdit).Name
            ' Drops the five-character "Ctrl_" prefix, for example "Ctrl_FundCode" gives
            ' "FundCode".
            Fld = Fld.Substring(5, Len(Fld) - 5)
            DTFields.DefaultView.RowFilter = "AWF_FieldName='" & Fld & "'"
            Dim DtRes As New DataSet
            If KeyValue(0) <> "" Then
                Dim keys As String() = DTWizard(0).AW_PrimaryKey.Split(",")
                Dim sql As String = ""
                For k As Integer = 0 To keys.Length - 1
                    If sql <> "" Then
                        sql &= " and "
                    End If
                    DTFields.DefaultView.RowFilter = "AWF_FieldName='" & keys(k) & "'"
                    sql &= keys(k) & "=" & GetStr(KeyValue(k), CInt(DTFields.DefaultView(0)("AWF_AWFT_ID")))
                Next
                DtRes = FendarenServices.CommonService.RunQuery("Select * from " & DTWizard(0).AW_TableName & " where " & sql)
            End If

            ' The key loop replaced the filter, so this field's row is selected again.
            DTFields.DefaultView.RowFilter = "AWF_FieldName='" & Fld & "'"
            If String.IsNullOrEmpty(DTFields.DefaultView.Item(0)("AWF_Special").ToString) Then Exit Sub
            Dim Info_ As String() = DTFields.DefaultView.Item(0)("AWF_Special").ToString.Split(",")
            If Info_.Length >= 3 Then
                If String.IsNullOrEmpty(DTFields.DefaultView.Item(0)("AWF_FilterCondition").ToString) Then Exit Sub
                ' AWF_FilterCondition is '@'-separated. An entry starting with "!" is appended as
                ' literal SQL. Otherwise the form is "X=Field^Column". For "A=Country^CtyCode",
                ' InStr gives p1=2 and p2=10, so F="Country" and V="CtyCode", which adds: and
                ' CtyCode=<Country editor's value>.
                Dim Cond() As String = CStr(DTFields.DefaultView.Item(0)("AWF_FilterCondition")).Split("@")
                Dim i, p1, p2 As Integer
                Dim F, V As String

                Dim sWhere As String = "1=1 "
                If String.IsNullOrEmpty(DTFields.DefaultView.Item(0)("AWF_FilterCondition").ToString) Then Exit Sub
                If DTFields.DefaultView.Item(0)("AWF_FilterCondition").ToString <> "" Then
                    For i = 0 To Cond.Length - 1
                        If Cond(i).Substring(0, 1) = "!" Then
                            sWhere &= " and " & Cond(i).Substring(1, Len(Cond(i)) - 1)
                        Else
                            p1 = InStr(Cond(i), "=")
                            p2 = InStr(Cond(i), "^")
                            Dim H As String = Cond(i).Substring(0, p1 - 1)
                            F = Cond(i).Substring(p1, p2 - p1 - 1)
                            V = Cond(i).Substring(p2, Len(Cond(i)) - p2)
                            ' Searches the whole form recursively for the parent editor.
                            Dim ctrl = Me.Controls.Find("Ctrl_" & F, True)
                            If ctrl.Count > 0 Then
                                ' An empty parent aborts the rebind. When the user opened the
                                ' list, the popup is cancelled and they are asked to choose the
                                ' parent first.
                                If CType(ctrl(0), LookUpEdit).EditValue.ToString = "" Then
                                    DTFields.DefaultView.RowFilter = "AWF_FieldName='" & F & "'"
                                    If Not DontMsg Then
                                        CType(ctrl(0), LookUpEdit).CancelPopup()
                                        MsgBox(MYLanguage.Str_FirstSelect & DTFields.DefaultView.Item(0)("AWF_Title").ToString, MsgBoxStyle.Information, MYLanguage.Str_Information)
                                    End If
                                    Exit Sub
                                Else
                                    sWhere &= " and " & V & "=" & GetStr(CType(ctrl(0), LookUpEdit).EditValue.ToString, 2)
                                End If
                            Else
                                ' If the named parent editor does not exist, the list is left
                                ' unchanged.
                                Exit Sub
                            End If
                        End If
                    Next
                End If
                Dim QueryRes As DataSet = FendarenServices.CommonService.RunQuery("Select * from " & Info_(0) & " where " & sWhere)
                If QueryRes.Tables.Count > 0 Then
                    CType(sender, LookUpEdit).Properties.DisplayMember = Info_(2)
                    CType(sender, LookUpEdit).Properties.ValueMember = Info_(1)
                    CType(sender, LookUpEdit).Properties.DataSource = QueryRes.Tables(0)
                    ' Cleared because this runs on every open, and columns would otherwise pile
                    ' up.
                    CType(sender, LookUpEdit).Properties.Columns.Clear()
                    Dim n As Integer
                    Dim Itm As String()
                    For n = 3 To Info_.Length - 1
                        Itm = Info_(n).Split("@")
                        CType(sender, LookUpEdit).Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo(Itm(1), 150, Itm(0)))
                    Next
                    ' Rebinding can drop the selection, so in edit mode the stored value is
                    ' reassigned from the loaded row. This needs that row to exist.
                    If KeyValue(0) <> "" Then
                        CType(sender, LookUpEdit).EditValue = DtRes.Tables(0).Rows(0)(CStr(DTFields.DefaultView(0)("AWF_FieldName")))
                    End If
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Creates the designer controls, then applies localized captions. Init later replaces the
    ''' title text.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ApplyUIText()
    End Sub

    Private Sub ApplyUIText()
        LblTitle.Text = MYLanguage.Col_Title
        BtnOK.Text = MYLanguage.Btn_Save
        Me.Text = MYLanguage.Hdr_Record
        BtnOK.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
    End Sub

End Class
