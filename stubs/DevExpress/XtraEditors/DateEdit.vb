' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.DateEdit (a date editor on a DateTimePicker; EditValue is a Date, or Nothing shown blank).
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Class DateEdit
        Inherits PopupBaseEdit

        Public Sub New()
            MyBase.New()
            Dim p As DateTimePicker = Picker
            AddHandler p.ValueChanged, AddressOf Picker_ValueChanged
            AddHandler p.KeyDown, AddressOf Picker_KeyDown
            AddHandler p.CloseUp, AddressOf Picker_CloseUp
            AddHandler p.DropDown, Sub(s, e) RaisePopupEvent()
            UpdateDisplay()
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemDateEdit()
        End Function

        Protected Overrides Function CreateInnerControl() As Control
            Return New DateTimePicker() With {.Format = DateTimePickerFormat.Custom}
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemDateEdit)
            End Get
        End Property

        Private ReadOnly Property Picker As DateTimePicker
            Get
                Return DirectCast(m_inner, DateTimePicker)
            End Get
        End Property

        ' The .NET format the picker shows: the display format or the mask, else the short date.
        Private Function PickerFormat() As String
            If Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime AndAlso Not String.IsNullOrEmpty(Properties.DisplayFormat.FormatString) Then Return ExpandFormat(Properties.DisplayFormat.FormatString)
            If Not String.IsNullOrEmpty(Properties.Mask.EditMask) Then Return ExpandFormat(Properties.Mask.EditMask)
            If Not String.IsNullOrEmpty(Properties.MaskSettings.MaskExpression) Then Return ExpandFormat(Properties.MaskSettings.MaskExpression)
            Return Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern
        End Function

        ''' <summary>
        ''' Only these six one-letter standard formats are expanded. Any other, such as "f" or "M",
        ''' reaches the picker as custom-format text, unlike DevExpress, whose display format
        ''' accepts any .NET standard date format.
        ''' </summary>
        Private Shared Function ExpandFormat(f As String) As String
            If f.Length = 1 Then
                Dim dtf As Globalization.DateTimeFormatInfo = Globalization.CultureInfo.CurrentCulture.DateTimeFormat
                Select Case f
                    Case "d" : Return dtf.ShortDatePattern
                    Case "D" : Return dtf.LongDatePattern
                    Case "g" : Return dtf.ShortDatePattern & " " & dtf.ShortTimePattern
                    Case "G" : Return dtf.ShortDatePattern & " " & dtf.LongTimePattern
                    Case "t" : Return dtf.ShortTimePattern
                    Case "T" : Return dtf.LongTimePattern
                End Select
            End If
            Return f
        End Function

        Protected Overrides Sub UpdateDisplay()
            Dim p As DateTimePicker = TryCast(m_inner, DateTimePicker)
            If p Is Nothing Then Return
            m_updating += 1
            Try
                Dim d As Date
                If TryGetDate(m_editValue, d) Then
                    If d < DateTimePicker.MinimumDateTime Then d = DateTimePicker.MinimumDateTime
                    If d > DateTimePicker.MaximumDateTime Then d = DateTimePicker.MaximumDateTime
                    p.CustomFormat = PickerFormat()
                    If p.Value <> d Then p.Value = d
                Else
                    p.CustomFormat = " "
                End If
            Finally
                m_updating -= 1
            End Try
        End Sub

        Private Shared Function TryGetDate(v As Object, ByRef d As Date) As Boolean
            If v Is Nothing OrElse IsDBNull(v) Then Return False
            If TypeOf v Is Date Then
                d = DirectCast(v, Date)
                Return True
            End If
            Return Date.TryParse(v.ToString(), d)
        End Function

        Protected Overrides Sub OnInnerTextChanged()
        End Sub

        ' Text set by the code is read as a date (in the shown format, else any form the culture
        ' reads) and becomes the EditValue; blank text clears it. The picker itself only takes
        ' text in its exact format.
        Protected Overrides Sub SetText(value As String)
            Dim d As Date
            If String.IsNullOrWhiteSpace(value) Then
                EditValue = Nothing
            ElseIf Date.TryParseExact(value.Trim(), PickerFormat(), Globalization.CultureInfo.CurrentCulture, Globalization.DateTimeStyles.None, d) OrElse Date.TryParse(value, d) Then
                EditValue = d
            End If
        End Sub

        ' The shown text: blank while there is no date.
        Public Overrides Property Text As String
            Get
                Dim d As Date
                If Not TryGetDate(m_editValue, d) Then Return ""
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
            End Set
        End Property

        Private Sub Picker_ValueChanged(sender As Object, e As EventArgs)
            If m_updating > 0 Then Return
            Picker.CustomFormat = PickerFormat()
            SetEditValueCore(Picker.Value.Date.Add(If(Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.True, Picker.Value.TimeOfDay, TimeSpan.Zero)), True)
        End Sub

        Private Sub Picker_CloseUp(sender As Object, e As EventArgs)
            If m_editValue Is Nothing OrElse IsDBNull(m_editValue) Then Picker_ValueChanged(sender, e)
            RaiseCloseUpEvents()
        End Sub

        Private Sub Picker_KeyDown(sender As Object, e As KeyEventArgs)
            If (e.KeyCode = Keys.Delete OrElse (e.KeyCode = Keys.D0 AndAlso e.Control)) AndAlso Not Properties.ReadOnly Then
                EditValue = Nothing
                e.Handled = True
            End If
        End Sub

        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            Dim p As DateTimePicker = TryCast(m_inner, DateTimePicker)
            ' ReadOnly disables the picker, so it greys out and cannot take focus. DevExpress
            ' instead keeps a read-only editor focusable and normal-looking, and only blocks
            ' edits.
            If p IsNot Nothing Then p.Enabled = Not Properties.ReadOnly
        End Sub

        ' Raised for each day cell of a drawn calendar; the picker's own calendar draws itself.
        Public Event DrawItem As DevExpress.XtraEditors.Calendar.CustomDrawDayNumberCellEventHandler

        Public Property DateTime As Date
            Get
                Dim d As Date
                If TryGetDate(m_editValue, d) Then Return d
                Return Date.MinValue
            End Get
            Set(value As Date)
                EditValue = value
            End Set
        End Property

        ' The date without its time of day.
        Public ReadOnly Property DateOnly As Date
            Get
                Return DateTime.Date
            End Get
        End Property

        Public Property DateTimeOffset As DateTimeOffset
            Get
                Return New DateTimeOffset(DateTime)
            End Get
            Set(value As DateTimeOffset)
                EditValue = value.DateTime
            End Set
        End Property
    End Class
End Namespace
