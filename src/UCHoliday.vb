' Maintains one country and state's holidays for a year as a 12 by 31 grid of picture cells. Each
' cell's Tag holds a sum of HolidayType bits (1 public, 2 common, 4 weekend), and SetPicImage maps
' that sum to an icon. The Load button validates the inputs, has CreateGrid rebuild the cells for
' the chosen year, then has LoadGridData add the bits of the common and public holidays fetched
' from SDFCommonService. Left clicks add or delete a holiday in the mode chosen by four mutually
' exclusive toggles, and right clicks show the stored description. Changing year, country or state
' disables the grid until the next Load, and the Excel upload, year delete and template buttons
' work directly against the service or a file.
Imports DevExpress.Spreadsheet
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_SDFCommon.dsSDFCommon

Public Class UCHoliday

    ''' <summary>
    ''' Raised with progress text ("Loading ...", "Ready" or an error message) around loading, so a
    ''' host can display it.
    ''' </summary>
    Public Event Status(ByVal Str As String)

    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler Me.CmbCountryID.ButtonPressed, AddressOf Me.CmbControl_ButtonPressed
        AddHandler Me.CmbState.ButtonPressed, AddressOf Me.CmbControl_ButtonPressed

        AddHandler Me.CmbCountryID.ProcessNewValue, AddressOf Me.CmbControl_ProcessNewValue
        AddHandler Me.CmbState.ProcessNewValue, AddressOf Me.CmbControl_ProcessNewValue
    End Sub

#Region "Base Form (Do Not Modify)"

#Region "Combo Box Leave No Invalid Entry"
    ''' <summary>
    ''' Fills a lookup through QuickCMBLoad, chosen by the control's upper-cased name. v_sKey
    ''' carries typed text when called from ProcessNewValue and is Nothing for the ellipsis button.
    ''' Any other control name loads nothing.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBCOUNTRYID"
                    QuickCMBLoad("COUNTRYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBSTATE"
                    ' The state list is filtered by the selected country, so
                    ' CmbCountryID.EditValue must be set; both handlers below check this before
                    ' calling.
                    QuickCMBLoad("STATESDF", v_ObjCmb, v_sKey, CmbCountryID.EditValue.ToString, Nothing, Nothing, Nothing, 0, 0)
            End Select

        Catch ex As Exception
            ' The exception policy decides whether the error is rethrown to the caller or handled
            ' here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Only the ellipsis button loads and opens the list; any other button press does
            ' nothing.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                ' sender is an Object, so Name and ShowPopup are resolved at run time.
                Select Case UCase(sender.Name)
                    Case "CMBSTATE"
                        ' A state list needs a country to filter by, so without one the user is
                        ' warned and nothing is loaded.
                        If CmbCountryID.EditValue = Nothing Then
                            MessageBox.Show("Please select Country first.", "Invalid Country", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Else
                            LoadCMB(CType(sender, DevExpress.XtraEditors.LookUpEdit))
                            sender.ShowPopup()
                        End If
                    Case Else
                        LoadCMB(CType(sender, DevExpress.XtraEditors.LookUpEdit))
                        sender.ShowPopup()
                End Select
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Empty text skips loading; otherwise the typed text is passed as the key that narrows
            ' the list.
            If sender.Text <> Nothing Then
                Select Case UCase(sender.Name)
                    Case "CMBSTATE"
                        If CmbCountryID.EditValue = Nothing Then
                            MessageBox.Show("Please select Country first.", "Invalid Country", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Else
                            LoadCMB(CType(sender, DevExpress.XtraEditors.LookUpEdit), sender.text)
                            sender.ShowPopup()
                        End If
                    Case Else
                        LoadCMB(CType(sender, DevExpress.XtraEditors.LookUpEdit), sender.text)
                        sender.ShowPopup()
                End Select
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region


#End Region

    ''' <summary>
    ''' Each value is a single bit, so a cell's Tag can sum several types: 6 is a common holiday on
    ''' a weekend day, 3 a day that is both public and common.
    ''' </summary>
    Enum HolidayType
        PublicHoliday = 1
        CommonHoliday = 2
        WeekHoliday = 4
    End Enum

    ''' <summary>
    ''' Tests whether Param's bit is set in Value by writing Value in base 2 and reading the digit
    ''' at Param's bit position from the right. Example: Value 5 gives "101"; Param 4 gives i = 2,
    ''' the length 3 exceeds 2, and character 3 - 2 - 1 = 0 is "1", so True. Param 2 gives i = 1,
    ''' and character 1 is "0", so False.
    ''' </summary>
    Public Function Contain(ByVal Value As HolidayType, ByVal Param As HolidayType) As Boolean
        Try
            Dim sValue As String = Convert.ToString(Value, 2)
            Dim i As Integer = Math.Log(Param, 2)

            ' The length check returns False when Value has fewer digits than the bit position
            ' needs, e.g. Value 1 ("1") tested against Param 4.
            If Len(sValue) > i AndAlso sValue.Substring((Len(sValue) - i - 1), 1) = "1" Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

    ''' <summary>
    ''' Rebuilds the whole calendar for NumYear. Each valid date gets a 24 by 24 PictureEdit named
    ''' Pic_month_day with a weekday label beneath it, month labels run down the left and day
    ''' numbers across the top. Cell Tags start at 0, or 4 for weekends. LoadGridData relies on
    ''' these names and Tags, so it must run after this.
    ''' </summary>
    Public Sub CreateGrid()
        Try
            Me.Cursor = Cursors.WaitCursor

            ' Old cells and labels are disposed before the panels are cleared, so a repeated Load
            ' does not keep the previous grid's controls and fonts alive.
            DisposePanelControls(PnlDay)
            DisposePanelControls(PnlLeft)
            DisposePanelControls(PnlTop)
            PnlDay.Controls.Clear()
            PnlLeft.Controls.Clear()
            PnlTop.Controls.Clear()

            Dim Year As Integer = NumYear.Value, dt As DateTime
            For j = 1 To 12
                For i = 1 To 31
                    Dim Pic As New DevExpress.XtraEditors.PictureEdit
                    With Pic
                        .Width = 24
                        .Height = 24
                        .Image = ImageList.Images(0)
                        ' Cells sit on a 25-pixel column pitch and a 34-pixel row pitch, which
                        ' leaves 10 pixels under each 24-pixel cell for its weekday label at Top +
                        ' 24.
                        .Left = ((i - 1) * 25) + 5
                        .Top = ((j - 1) * 34) + 5
                        .Tag = 0
                        .Properties.ShowMenu = False
                        .Properties.ReadOnly = True
                        .Name = "Pic_" & j & "_" & i
                    End With
                    AddHandler Pic.MouseClick, AddressOf Pic_MouseClick
                    Dim Lbl As New Label
                    Try
                        ' An impossible date such as 30 February throws here, and the empty Catch
                        ' skips adding that cell and its label. Pic_2_29 therefore exists only in
                        ' leap years.
                        dt = New DateTime(Year, j, i)
                        ' Takes the first three letters of the DayOfWeek enum name, e.g. Monday
                        ' gives "Mon".
                        Lbl.Text = dt.DayOfWeek.ToString.Substring(0, 3)
                        Lbl.Height = 10
                        Lbl.Width = 24
                        Lbl.AutoSize = False
                        Lbl.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                        Lbl.Left = ((i - 1) * 25) + 5
                        Lbl.Top = ((j - 1) * 34) + 29
                        Me.PnlDay.Controls.Add(Lbl)
                        Me.PnlDay.Controls.Add(Pic)
                        ' Weekend cells start with the WeekHoliday bit (4) and image 3, so holiday
                        ' bits loaded later are added on top of 4.
                        If dt.DayOfWeek = DayOfWeek.Saturday Or dt.DayOfWeek = DayOfWeek.Sunday Then
                            Pic.Tag = HolidayType.WeekHoliday
                            Pic.Image = ImageList.Images(3)
                        End If
                    Catch ex As Exception

                    End Try
                Next
            Next

            '----- Setting Month Label
            Dim Mth As String() = New String() {"Jan", "Feb", "Mar", "Apr", "May", "Jun", "Jul", "Aug", "Sep", "Oct", "Nov", "Dec"}

            For i = 1 To 12
                Dim Lbl As New System.Windows.Forms.Label With {.Text = Mth(i - 1), .AutoSize = True, .Font = New Drawing.Font("Arial", 8.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte)), .ForeColor = Color.White}
                Lbl.Left = 5
                Lbl.Top = ((i - 1) * 34) + 8
                Me.PnlLeft.Controls.Add(Lbl)
            Next

            '------ Setting Day Label
            For i = 1 To 31
                ' The day number i is converted implicitly to the label text.
                Dim Lbl As New System.Windows.Forms.Label With {.Text = i, .AutoSize = False, .Width = 24, .Height = 15, .TextAlign = ContentAlignment.MiddleCenter, .Font = New Drawing.Font("Arial", 8.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte)), .ForeColor = Color.White}
                Lbl.Left = ((i - 1) * 25) + 5
                Lbl.Top = 5
                Me.PnlTop.Controls.Add(Lbl)
            Next
            Me.Width = 910
            Me.Height = 623
            Me.Cursor = Cursors.Arrow
        Catch ex As ServiceModel.FaultException
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Walks the controls from the end because disposing a control removes it from its parent's
    ''' collection, which would shift the indices in a forward loop. A label's font is captured
    ''' before disposal and disposed afterwards, because CreateGrid gives each label its own Font.
    ''' </summary>
    Private Sub DisposePanelControls(ByVal Pnl As Control)
        For k As Integer = Pnl.Controls.Count - 1 To 0 Step -1
            Dim c As Control = Pnl.Controls(k)
            Dim fnt As Drawing.Font = If(TypeOf c Is Label, c.Font, Nothing)
            c.Dispose()
            If fnt IsNot Nothing Then fnt.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Fetches common holidays for the country and public holidays for the country, state and year.
    ''' It then adds their bits to the matching cells' Tags and sets each cell's icon and tooltip.
    ''' It needs CreateGrid's cells in place and both lookups set.
    ''' </summary>
    Private Sub LoadGridData()
        Try
            Dim dvCommon As aaAAACommonHolidaySdfDataTable = FendarenServices.SDFCommonService.GetCommonHoliday(CmbCountryID.EditValue.ToString)
            Dim dvHoliday As aaAAAHolidaySdfDataTable = FendarenServices.SDFCommonService.GetHoliday(CmbCountryID.EditValue.ToString, CmbState.EditValue.ToString, NumYear.Value)
            Dim i As Integer, x, y As Integer
            For i = 0 To dvCommon.Rows.Count - 1
                ' ComHolidayDate is text whose first two characters are the day and next two the
                ' month, with no year. "2512" gives x = 25 and y = 12, so the cell is Pic_12_25,
                ' and a common holiday appears in whichever year is drawn.
                x = CInt(dvCommon.Item(i).ComHolidayDate.Substring(0, 2))
                y = CInt(dvCommon.Item(i).ComHolidayDate.Substring(2, 2))
                ' Find searches child controls too, because the cells sit inside PnlDay. A date
                ' missing from the grid, such as 29 February in a non-leap year, finds nothing and
                ' is skipped.
                Dim arrControl() As Control = PnlCalendar.Controls.Find("Pic_" & y & "_" & x, True)
                If arrControl.Count > 0 Then
                    ' Adding to the Tag keeps the bits already set, so a common holiday on a
                    ' Sunday becomes 4 + 2 = 6.
                    arrControl(0).Tag = CInt(arrControl(0).Tag) + 2
                    SetPicImage(arrControl(0))
                    CType(arrControl(0), DevExpress.XtraEditors.PictureEdit).ToolTip = dvCommon(i).ComHolidayDesc
                End If
            Next

            For i = 0 To dvHoliday.Rows.Count - 1
                x = dvHoliday.Item(i).HolidayDate.Day
                y = dvHoliday.Item(i).HolidayDate.Month
                Dim arrControl() As Control = PnlCalendar.Controls.Find("Pic_" & y & "_" & x, True)
                If arrControl.Count > 0 Then
                    arrControl(0).Tag = CInt(arrControl(0).Tag) + 1
                    SetPicImage(arrControl(0))
                    ' This pass runs after the common pass, so on a day with both types the
                    ' tooltip shows the public description.
                    CType(arrControl(0), DevExpress.XtraEditors.PictureEdit).ToolTip = dvHoliday.Item(i).HolidayDesc
                End If
            Next
        Catch ex As ServiceModel.FaultException
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Maps a cell's bit sum to an icon: 0 none, 1 public, 2 common, 4 weekend, and any sum with
    ''' two or more bits (3, 5, 6, 7) uses image 4. Any other value leaves the image unchanged.
    ''' </summary>
    Private Sub SetPicImage(ByVal Pic As DevExpress.XtraEditors.PictureEdit)
        Try
            Select Case CInt(Pic.Tag)
                Case 0
                    Pic.Image = ImageList.Images(0)
                Case 2
                    Pic.Image = ImageList.Images(2)
                Case 1
                    Pic.Image = ImageList.Images(1)
                Case 4
                    Pic.Image = ImageList.Images(3)
                Case 3
                    Pic.Image = ImageList.Images(4)
                Case 5
                    Pic.Image = ImageList.Images(4)
                Case 6
                    Pic.Image = ImageList.Images(4)
                Case 7
                    Pic.Image = ImageList.Images(4)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#Region "Form Event"

    ''' <summary>
    ''' Setting NumYear raises ValueChanged, which disables PnlDay before any grid has been built.
    ''' </summary>
    Private Sub FormHoliday_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            RaiseEvent Status("Loading ...")
            NumYear.Value = DateTime.Now.Year
            RaiseEvent Status("Ready")
        Catch ex As ServiceModel.FaultException
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "Form Control Event"

    ''' <summary>
    ''' Validation must pass before the grid is rebuilt. CreateGrid runs before LoadGridData so that
    ''' the named cells exist to receive bits. The upload and delete-all handlers also call this to
    ''' redraw after changing data.
    ''' </summary>
    Private Sub BtnLoad_Click(sender As Object, e As EventArgs) Handles BtnLoad.Click
        Try
            If dvpHoliday.Validate Then
                RaiseEvent Status("Loading ...")
                CreateGrid()
                LoadGridData()
                ' Re-enables the clicks that a change of year, country or state disabled.
                PnlDay.Enabled = True
                PnlCalendar.Visible = True
                RaiseEvent Status("Ready")
            End If
        Catch ex As ServiceModel.FaultException
            RaiseEvent Status("Error! Happened while Loading")
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub NumYear_ValueChanged(sender As Object, e As EventArgs) Handles NumYear.ValueChanged
        PnlDay.Enabled = False
    End Sub

    ''' <summary>
    ''' The four toggles select one click mode, and checking any one unchecks the other three.
    ''' Unchecking raises the others' handlers, but their Checked is False, so nothing cascades.
    ''' With no toggle checked, a left click only refreshes the icon.
    ''' </summary>
    Private Sub BtnPublic_CheckedChanged(sender As Object, e As EventArgs) Handles BtnPublic.CheckedChanged
        Try
            If BtnPublic.Checked Then
                BtnCommon.Checked = False
                BtnClearCommon.Checked = False
                BtnClearPublic.Checked = False
            End If
        Catch ex As ServiceModel.FaultException
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnCommon_CheckedChanged(sender As Object, e As EventArgs) Handles BtnCommon.CheckedChanged
        Try
            If BtnCommon.Checked Then
                BtnPublic.Checked = False
                BtnClearCommon.Checked = False
                BtnClearPublic.Checked = False
            End If
        Catch ex As ServiceModel.FaultException
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Clear modes act only on cells whose matching bit is set; see Pic_MouseClick.
    ''' </summary>
    Private Sub BtnClearPublic_CheckedChanged(sender As Object, e As EventArgs) Handles BtnClearPublic.CheckedChanged
        Try
            If BtnClearPublic.Checked Then
                BtnPublic.Checked = False
                BtnClearCommon.Checked = False
                BtnCommon.Checked = False
            End If
        Catch ex As ServiceModel.FaultException
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnClearCommon_CheckedChanged(sender As Object, e As EventArgs) Handles BtnClearCommon.CheckedChanged
        Try
            If BtnClearCommon.Checked Then
                BtnPublic.Checked = False
                BtnClearPublic.Checked = False
                BtnCommon.Checked = False
            End If
        Catch ex As ServiceModel.FaultException
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Handles both lookups. After a new country or state the shown holidays no longer match the
    ''' selection, so clicks stay off until Load.
    ''' </summary>
    Private Sub CmbState_EditValueChanged(sender As Object, e As EventArgs) Handles CmbState.EditValueChanged, CmbCountryID.EditValueChanged
        PnlDay.Enabled = False
    End Sub

#End Region

    ''' <summary>
    ''' Handles every grid cell and reads the month and day from the cell's name. A left click adds
    ''' or removes a holiday according to the checked toggle. A right click shows the cell's tooltip
    ''' text in FormHolidayInfo.
    ''' </summary>
    Public Sub Pic_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs)
        Try
            Dim Pic As DevExpress.XtraEditors.PictureEdit = sender
            ' InStr is 1-based while Substring is 0-based, so pos already points just past the
            ' first underscore. For "Pic_12_25": pos = 4, pos2 = 7, month = Substring(4, 2) =
            ' "12", day = Substring(7, 2) = "25". For "Pic_1_5" the same steps give "1" and "5".
            Dim pos As Integer = InStr(1, Pic.Name, "_")
            Dim pos2 As Integer = InStr(pos + 1, Pic.Name, "_")
            Dim Month As Integer = Pic.Name.Substring(pos, pos2 - pos - 1)
            Dim Day As Integer = Pic.Name.Substring(pos2, Len(Pic.Name) - pos2)
            ' The year is read at click time. Changing the year, country or state disables PnlDay
            ' until Load rebuilds the grid, which keeps the clicked date in the year the grid was
            ' drawn for.
            Dim dt As New DateTime(Convert.ToInt32(NumYear.Value), Month, Day)
            If e.Button = Windows.Forms.MouseButtons.Left Then
                If BtnPublic.Checked Then
                    ' A holiday is added only when its bit is not yet set, so clicks never add the
                    ' same bit twice. An empty description from the dialog cancels the add.
                    If Not Contain(Pic.Tag, HolidayType.PublicHoliday) Then
                        Dim FormHolidayInfo As New FormHolidayInfo
                        FormHolidayInfo.ShowDialog()
                        If FormHolidayInfo.Description <> "" Then
                            ' The service call comes before the Tag change, so a FaultException
                            ' leaves the cell's bits as they were.
                            FendarenServices.SDFCommonService.AddPublicHoliday(CmbCountryID.EditValue, CmbState.EditValue, dt, FormHolidayInfo.Description)
                            Pic.Tag = CInt(Pic.Tag) + 1
                        End If
                    End If
                ElseIf BtnCommon.Checked Then
                    If Not Contain(Pic.Tag, HolidayType.CommonHoliday) Then
                        Dim FormHolidayInfo As New FormHolidayInfo
                        FormHolidayInfo.ShowDialog()
                        If FormHolidayInfo.Description <> "" Then
                            ' Common holidays are saved by country and date only, with no state.
                            FendarenServices.SDFCommonService.AddCommonHoliday(CmbCountryID.EditValue, dt, FormHolidayInfo.Description)
                            Pic.Tag = CInt(Pic.Tag) + 2
                        End If
                    End If
                ElseIf BtnClearCommon.Checked Then
                    If Contain(Pic.Tag, HolidayType.CommonHoliday) Then
                        If MessageBox.Show("Are You Sure Want To Delete Selected Common Holiday?", "Delete Common Holiday", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            ' The delete request carries only the date.
                            FendarenServices.SDFCommonService.DeleteCommonHoliday(dt)
                            Pic.Tag = CInt(Pic.Tag) - 2
                        End If
                    End If
                ElseIf BtnClearPublic.Checked Then
                    If Contain(Pic.Tag, HolidayType.PublicHoliday) Then
                        If MessageBox.Show("Are You Sure Want To Delete Selected Public Holiday?", "Delete Public Holiday", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            FendarenServices.SDFCommonService.DeletePublicHoliday(CmbCountryID.EditValue, CmbState.EditValue, dt)
                            Pic.Tag = CInt(Pic.Tag) - 1
                        End If
                    End If
                End If
                ' Runs for every left click and redraws the icon from the Tag, whether or not it
                ' changed.
                SetPicImage(Pic)
            ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
                Dim frm As New FormHolidayInfo
                ' The tooltip is the description LoadGridData set, so a cell added by clicking
                ' keeps its earlier tooltip until the next Load.
                frm.Description = Pic.ToolTip
                frm.ShowDialog()
            End If

        Catch ex As ServiceModel.FaultException
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Imports holidays from the active sheet of a chosen Excel file, skipping row 0 as a header.
    ''' Each later row gives date, description, state and country in columns 0 to 3. A row with an
    ''' unparsable date or any blank text is skipped. Otherwise, if the date has no holiday for that
    ''' country and state, a public holiday is added; if it has one, the first match gets the new
    ''' description, key-in user and time.
    ''' </summary>
    Private Sub BtnUpdHoli_Click(sender As Object, e As EventArgs) Handles btnUpdHoli.Click
        Try
            Dim filePath As String
            Using workbook As New Workbook()
            Dim openFileDialog As New OpenFileDialog()
            openFileDialog.Filter = "Excel Files|*.xls;*.xlsx;*.xlsm"
            If openFileDialog.ShowDialog() = DialogResult.OK Then
                filePath = openFileDialog.FileName
                workbook.LoadDocument(filePath)
                Dim worksheet As Worksheet = workbook.Worksheets.ActiveWorksheet
                Dim lastRow As Integer = worksheet.Rows.LastUsedIndex
                Dim successCount As Integer = 0
                Dim updateCount As Integer = 0
                ' LastUsedIndex is 0-based, so a header plus three data rows gives lastRow = 3,
                ' and rows 1 to 3 are read.
                For rowIndex As Integer = 1 To lastRow
                    Dim catchDate = worksheet.Cells(rowIndex, 0).Value
                    Dim desc As String = worksheet.Cells(rowIndex, 1).Value.ToString().Trim()
                    Dim state As String = worksheet.Cells(rowIndex, 2).Value.ToString().Trim()
                    Dim country As String = worksheet.Cells(rowIndex, 3).Value.ToString().Trim()

                    Dim parsedDate As DateTime
                    ' TryParse reads the cell's text using the current culture's date formats.
                    If Not (DateTime.TryParse(catchDate.ToString(), parsedDate) AndAlso Not String.IsNullOrWhiteSpace(desc) AndAlso Not String.IsNullOrWhiteSpace(state) AndAlso Not String.IsNullOrWhiteSpace(country)) Then
                        Continue For
                    End If
                    Dim holidays As New RS_SDFCommon.dsSDFCommon.aaAAAHolidaySdfDataTable
                    holidays = FendarenServices.SDFCommonService.GetHolidayByCountryIDBYStateBYDate(country, state, parsedDate)

                    ' successCount counts new holidays and updateCount counts rows that already
                    ' existed.
                    If holidays.Rows.Count = 0 Then
                        FendarenServices.SDFCommonService.AddPublicHoliday(country, state, parsedDate, desc)
                        successCount += 1
                    Else
                        holidays(0).HolidayDesc = desc
                        holidays(0).KeyInBy = SecurityManager.CurrentUser.U_ID
                        holidays(0).KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                        FendarenServices.SDFCommonService.UpdateHolidayDesc(holidays)
                        updateCount += 1
                    End If
                Next
                MessageBox.Show($"Upload complete. Success: {successCount}, Updated: {updateCount} ")
                ' Redraws the grid so the imported holidays appear.
                BtnLoad_Click(Nothing, System.EventArgs.Empty)
            Else
                MessageBox.Show("Upload cancelled.")
            End If
            End Using
        Catch ex As Exception
            ' Any error ends the import; rows handled before it stay saved, and only ex.Message is
            ' shown.
            MessageBox.Show("An error occurred: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the public holidays of the selected country and state across the whole of NumYear's
    ''' year, after input checks and a confirmation.
    ''' </summary>
    Private Sub BtnDeleteHoli_Click(sender As Object, e As EventArgs) Handles btnDeleteHoli.Click
        Try
            Dim country As String = CmbCountryID.EditValue
            Dim state As String = CmbState.EditValue
            Dim year As Integer = Convert.ToInt32(NumYear.Value)

            If String.IsNullOrWhiteSpace(country) OrElse String.IsNullOrWhiteSpace(state) OrElse year <= 0 Then
                MessageBox.Show("Please select a valid Year, Country, and State.", "Missing Information", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            If MessageBox.Show($"Are you sure you want to delete all public holidays for {country}-{state} in {year}?", "Confirm Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
                Dim startDate As New DateTime(year, 1, 1)
                ' The loop below runs while currentDate <= endDate, so 31 December is included.
                Dim endDate As New DateTime(year, 12, 31)
                Dim currentDate As DateTime = startDate

                ' Deletes one day at a time, 365 or 366 service calls. A service fault on any day
                ' is swallowed, so days without a holiday don't stop the loop. Other errors end the
                ' loop before the success message. Common holidays are untouched.
                While currentDate <= endDate
                    Try
                        FendarenServices.SDFCommonService.DeletePublicHoliday(country, state, currentDate)
                    Catch ex As ServiceModel.FaultException

                    End Try
                    currentDate = currentDate.AddDays(1)
                End While

                MessageBox.Show("All public holidays for " & year & " deleted.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Redraws the grid so the removed holidays disappear.
                BtnLoad_Click(Nothing, System.EventArgs.Empty)
            End If

        Catch ex As Exception
            MessageBox.Show("An error occurred: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Fetches the upload template into the local report directory and opens it in a visible,
    ''' maximized Excel through Office Interop. The Excel instance is left for the user to close.
    ''' </summary>
    Private Sub BtnDwnldTemplate_Click(sender As Object, e As EventArgs) Handles btnDwnldTemplate.Click
        Try
            Dim dirname As String = getLocalReportDirectory()

            ModClientUtility.DownloadExcelFileFromServerFolder("Holiday Batch Upload.xlsx")

            Dim excelPath As String = dirname & "\" & "Holiday Batch Upload.xlsx"

            Dim errorMessage As String = ""
            ' If the downloaded file cannot be read, the returned message is shown and Excel is
            ' not started.
            If Not CheckFileAccess(excelPath, "R", errorMessage) Then
                MessageBox.Show(errorMessage, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            Dim xlApp As New Microsoft.Office.Interop.Excel.Application()
            xlApp.Workbooks.Open(excelPath)
            xlApp.Visible = True
            xlApp.WindowState = Microsoft.Office.Interop.Excel.XlWindowState.xlMaximized


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
