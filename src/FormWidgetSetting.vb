''' <summary>
''' Lets the current user choose widget types in a checked list and stores that choice. On load,
''' each widget type's code goes into ar and its description into ChkWidget at the same index. The
''' types the user has already saved are then checked. Saving deletes the user's stored rows and
''' inserts one row per checked item. Each item is mapped back to its code through ar, so ar and the
''' list order must stay aligned.
''' </summary>
Public Class FormWidgetSetting
    ''' <summary>
    ''' Widget type codes, indexed in step with ChkWidget.Items; Init fills it and btnSave_Click
    ''' reads it.
    ''' </summary>
    Dim ar() As String

    Private Sub FormWidgetSetting_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Init()
    End Sub

    Private Sub Init()
        Try
            'attach data
            Dim i As Integer = 0
            Dim widgetType As String
            Dim dt As New DataTable With {.TableName = "DT"}
            ' With no widget types this leaves one empty slot, but the list also stays empty, so
            ' the slot is never read.
            ReDim ar(0 To 0)
            '*** Load all widget type to list
            dt = FendarenServiceRef.FendarenServices.RadarReportService.GetDynamicReportData(1, "_RptWidgetType", "qWidgetType|vaDesc", Nothing, Nothing, Nothing, Nothing, Nothing)
            For i = 0 To dt.Rows.Count - 1
                ReDim Preserve ar(0 To i)
                ar(i) = CStr(dt(i).Item("qWidgetType"))
                ChkWidget.Items.Add(dt(i).Item("vaDesc").ToString, False)
            Next i
            '*** Load widget type for user
            dt = FendarenServiceRef.FendarenServices.RadarReportService.GetDynamicReportData(1, "_RptWidgetUser", "qWidgetType", "U_ID", FendarenServiceRef.SecurityManager.CurrentUser.U_ID, "=", Nothing, Nothing)
            For i = 0 To ChkWidget.Items.Count - 1
                widgetType = ar(i)
                For Each rw In dt.Rows
                    ' Compares each stored type with the code at this list index; e.g. with ar =
                    ' {"1","2","3"} and one stored row "3", only index 2 is checked.
                    If rw.Item("qWidgetType") = widgetType Then
                        ChkWidget.SetItemChecked(i, True)
                        ' Once as many items are checked as the user has stored rows, the inner
                        ' scan for this index stops early.
                        If ChkWidget.CheckedItems.Count = dt.Rows.Count Then Exit For
                    End If
                Next
            Next i
        Catch ex As Exception
            ' If HandleException returns True the exception is rethrown; otherwise it is swallowed
            ' and the list stays as far as it was filled.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
            Exit Sub
        End Try
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            Dim i As Integer = 0
            Dim dtWidgetUser, dtWType As New DataTable With {.TableName = "DT"}
            '*** Load Widget Type
            dtWType = FendarenServiceRef.FendarenServices.RadarReportService.GetDynamicReportData(1, "_RptWidgetType", "qWidgetType|vaDesc", Nothing, Nothing, Nothing, Nothing, Nothing)
            '*** Save widget type for user
            dtWidgetUser = FendarenServiceRef.FendarenServices.RadarReportService.GetDynamicReportData(1, "_RptWidgetUser", "*", "U_ID", FendarenServiceRef.SecurityManager.CurrentUser.U_ID, "=", Nothing, Nothing)
            With dtWidgetUser
                ' Old rows are deleted only when some exist. The same table is then cleared and
                ' reused as the insert template, and Clear keeps the columns and the "K" caption
                ' on U_ID.
                If dtWidgetUser.Rows.Count > 0 Then
                    .Columns("U_ID").Caption = "K"
                    .TableName = "_RptWidgetUser"
                    '*** Delete All matched DTL U_ID
                    FendarenServiceRef.FendarenServices.ExcelService.Multipurpose("DELETE", dtWidgetUser)
                End If
                .Clear()
                .Columns("qWidgetType").Caption = "K"
                Dim itemText As String
                For i = 0 To ChkWidget.CheckedItems.Count - 1
                    ' Finds the checked item's position by matching its text, then takes the code
                    ' at that position from ar; e.g. checking "B" in "A","B","C" stores ar(1).
                    For i1 As Integer = 0 To ChkWidget.Items.Count - 1
                        itemText = ChkWidget.Items(i1).ToString()
                        Dim checkedText = ChkWidget.CheckedItems(i).ToString()
                        If itemText = checkedText Then
                            Dim dr As DataRow = dtWidgetUser.NewRow
                            dr("U_ID") = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
                            dr("qWidgetType") = ar(i1)
                            ' Round-trips the current time through en-GB text, which drops
                            ' fractions of a second.
                            dr("dtCreate") = DateTime.Parse(Date.Now.ToString(System.Globalization.CultureInfo.CreateSpecificCulture("en-GB")), System.Globalization.CultureInfo.CreateSpecificCulture("en-GB"))
                            ' A row from NewRow is Detached until added, so this always adds it.
                            If dr.RowState = DataRowState.Detached Then .Rows.Add(dr)
                        End If
                    Next i1
                Next i
                '*** Insert All new DTL
                .TableName = "_RptWidgetUser"
                ' With nothing checked, only the delete runs and the user is left with no stored
                ' widgets.
                If .Rows.Count > 0 Then
                    FendarenServiceRef.FendarenServices.ExcelService.Multipurpose("INSERT", dtWidgetUser)
                End If
                MessageBox.Show(MYLanguage.Str_Done, MYLanguage.Str_Completed, MessageBoxButtons.OK, MessageBoxIcon.Information)
                If MessageBox.Show(MYLanguage.Str_CloseScreen, MYLanguage.Str_CloseForm, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then Me.Close()
            End With
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' ApplyUIText must follow InitializeComponent, because it sets text on controls that call
    ''' creates.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
    End Sub

    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Hdr_MyWidget
        btnSave.Text = MYLanguage.Btn_Save
        btnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
    End Sub
End Class
