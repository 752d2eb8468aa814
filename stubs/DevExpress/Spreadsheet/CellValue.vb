' Stand-in for the DevExpress WinForms suite: DevExpress.Spreadsheet.CellValue.
Namespace DevExpress.Spreadsheet
    Public Class CellValue
        Private ReadOnly m_Value As Object

        Public Shared ReadOnly Empty As New CellValue(Nothing)

        Private Sub New(value As Object)
            m_Value = value
        End Sub

        ''' <summary>A value from a .NET object: numbers become Double, dates DateTime.</summary>
        Public Shared Function FromObject(value As Object) As CellValue
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return Empty
            If TypeOf value Is CellValue Then Return DirectCast(value, CellValue)
            If TypeOf value Is String Then Return If(CStr(value) = "", Empty, New CellValue(value))
            If TypeOf value Is DateTime OrElse TypeOf value Is Boolean Then Return New CellValue(value)
            If TypeOf value Is Byte OrElse TypeOf value Is Short OrElse TypeOf value Is Integer OrElse TypeOf value Is Long OrElse
               TypeOf value Is Single OrElse TypeOf value Is Double OrElse TypeOf value Is Decimal Then Return New CellValue(Convert.ToDouble(value))
            Return New CellValue(value.ToString())
        End Function

        ''' <summary>
        ''' Error is never returned here because there are no error values; DevExpress keeps errors
        ''' such as #N/A as their own type, while errors loaded here arrive as text.
        ''' </summary>
        Public ReadOnly Property Type As CellValueType
            Get
                If m_Value Is Nothing Then Return CellValueType.None
                If TypeOf m_Value Is Double Then Return CellValueType.Numeric
                If TypeOf m_Value Is DateTime Then Return CellValueType.DateTime
                If TypeOf m_Value Is Boolean Then Return CellValueType.Boolean
                Return CellValueType.Text
            End Get
        End Property

        Public ReadOnly Property IsEmpty As Boolean
            Get
                Return m_Value Is Nothing
            End Get
        End Property

        Public ReadOnly Property IsNumeric As Boolean
            Get
                Return TypeOf m_Value Is Double
            End Get
        End Property

        Public ReadOnly Property IsText As Boolean
            Get
                Return TypeOf m_Value Is String
            End Get
        End Property

        Public ReadOnly Property IsDateTime As Boolean
            Get
                Return TypeOf m_Value Is DateTime
            End Get
        End Property

        Public ReadOnly Property IsBoolean As Boolean
            Get
                Return TypeOf m_Value Is Boolean
            End Get
        End Property

        Public ReadOnly Property NumericValue As Double
            Get
                If TypeOf m_Value Is Double Then Return CDbl(m_Value)
                If TypeOf m_Value Is DateTime Then Return CDate(m_Value).ToOADate()
                If TypeOf m_Value Is Boolean Then Return If(CBool(m_Value), 1, 0)
                Return 0
            End Get
        End Property

        Public ReadOnly Property TextValue As String
            Get
                Return If(TypeOf m_Value Is String, CStr(m_Value), Nothing)
            End Get
        End Property

        Public ReadOnly Property DateTimeValue As DateTime
            Get
                If TypeOf m_Value Is DateTime Then Return CDate(m_Value)
                If TypeOf m_Value Is Double Then Return DateTime.FromOADate(CDbl(m_Value))
                Return DateTime.MinValue
            End Get
        End Property

        Public ReadOnly Property BooleanValue As Boolean
            Get
                Return TypeOf m_Value Is Boolean AndAlso CBool(m_Value)
            End Get
        End Property

        ''' <summary>The value as a .NET object (Nothing when empty).</summary>
        Public ReadOnly Property ObjectValue As Object
            Get
                Return m_Value
            End Get
        End Property

        Public Overrides Function ToString() As String
            Return Format("", Globalization.CultureInfo.CurrentCulture)
        End Function

        ''' <summary>
        ''' Number formats are only roughly applied here: quotes, backslashes, padding and fill
        ''' marks are dropped and the rest goes to .NET formatting, with a plain number when .NET
        ''' rejects it. DevExpress renders Excel formats in full, so display text can differ.
        ''' </summary>
        Friend Function Format(numberFormat As String, culture As Globalization.CultureInfo) As String
            If m_Value Is Nothing Then Return ""
            If TypeOf m_Value Is Boolean Then Return If(CBool(m_Value), "TRUE", "FALSE")
            If TypeOf m_Value Is DateTime Then
                Dim d As DateTime = CDate(m_Value)
                Dim f As String = NetDateFormat(numberFormat)
                If f <> "" Then Return d.ToString(f, culture)
                Return If(d.TimeOfDay = TimeSpan.Zero, d.ToString("d", culture), d.ToString("g", culture))
            End If
            If TypeOf m_Value Is Double Then
                Dim v As Double = CDbl(m_Value)
                Dim f As String = If(numberFormat, "")
                If f = "" OrElse f.Equals("General", StringComparison.OrdinalIgnoreCase) OrElse f = "@" Then Return v.ToString(culture)
                Try
                    Return v.ToString(f.Replace("""", "").Replace("\", "").Replace("_(", "").Replace("_)", "").Replace("*", ""), culture)
                Catch ex As FormatException
                    Return v.ToString(culture)
                End Try
            End If
            Return CStr(m_Value)
        End Function

        ''' <summary>Turns an Excel date format (dd/mm/yyyy hh:mm) into a .NET one; "" when it is none.</summary>
        Private Shared Function NetDateFormat(f As String) As String
            ' Bracketed parts such as colors or elapsed-time markers are removed below rather than
            ' honoured, which DevExpress does honour.
            If String.IsNullOrEmpty(f) OrElse f.Equals("General", StringComparison.OrdinalIgnoreCase) Then Return ""
            f = System.Text.RegularExpressions.Regex.Replace(f, "\[[^\]]*\]", "").Replace("\", "").Replace("""", "")
            Dim sb As New Text.StringBuilder()
            For i As Integer = 0 To f.Length - 1
                Dim ch As Char = f(i)
                If ch = "m"c OrElse ch = "M"c Then
                    Dim before As String = sb.ToString().TrimEnd(":"c, " "c)
                    Dim afterIdx As Integer = i
                    While afterIdx < f.Length AndAlso (f(afterIdx) = "m"c OrElse f(afterIdx) = "M"c)
                        afterIdx += 1
                    End While
                    Dim rest As String = f.Substring(afterIdx).TrimStart(":"c)
                    Dim isMinute As Boolean = before.EndsWith("h") OrElse before.EndsWith("H") OrElse rest.StartsWith("s") OrElse rest.StartsWith("S")
                    sb.Append(If(isMinute, "m"c, "M"c))
                ElseIf ch = "y"c OrElse ch = "Y"c Then
                    sb.Append("y"c)
                ElseIf ch = "d"c OrElse ch = "D"c Then
                    sb.Append("d"c)
                ElseIf ch = "h"c OrElse ch = "H"c Then
                    sb.Append(If(f.IndexOf("AM/PM", StringComparison.OrdinalIgnoreCase) >= 0, "h"c, "H"c))
                Else
                    sb.Append(ch)
                End If
            Next
            Return sb.ToString().Replace("AM/PM", "tt").Replace("am/pm", "tt")
        End Function

        Public Shared Widening Operator CType(value As String) As CellValue
            Return FromObject(value)
        End Operator

        Public Shared Widening Operator CType(value As Double) As CellValue
            Return FromObject(value)
        End Operator

        Public Shared Widening Operator CType(value As Decimal) As CellValue
            Return FromObject(value)
        End Operator

        Public Shared Widening Operator CType(value As Integer) As CellValue
            Return FromObject(value)
        End Operator

        Public Shared Widening Operator CType(value As DateTime) As CellValue
            Return FromObject(value)
        End Operator

        Public Shared Widening Operator CType(value As Boolean) As CellValue
            Return FromObject(value)
        End Operator

        Public Shared Narrowing Operator CType(value As CellValue) As String
            Return If(value Is Nothing, Nothing, value.ToString())
        End Operator

        Public Shared Operator =(a As CellValue, b As CellValue) As Boolean
            Dim av As Object = If(a Is Nothing, Nothing, a.m_Value)
            Dim bv As Object = If(b Is Nothing, Nothing, b.m_Value)
            If av Is Nothing OrElse bv Is Nothing Then Return av Is Nothing AndAlso bv Is Nothing
            Return av.Equals(bv)
        End Operator

        Public Shared Operator <>(a As CellValue, b As CellValue) As Boolean
            Return Not (a = b)
        End Operator

        Public Overrides Function Equals(obj As Object) As Boolean
            Return Me = FromObject(obj)
        End Function

        Public Overrides Function GetHashCode() As Integer
            Return If(m_Value Is Nothing, 0, m_Value.GetHashCode())
        End Function
    End Class
End Namespace
