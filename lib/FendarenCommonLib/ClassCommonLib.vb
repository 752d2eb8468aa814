Imports System.Globalization
Imports System.Reflection

''' <summary>
''' Shared helpers of the client: delimited text, dates, rounding and the main window's ribbon
''' buttons.
''' </summary>
Public Module ClassCommonLib

    ''' <summary>
    ''' The text that stands for "no date" where a date argument must still be given.
    ''' </summary>
    Public Const StrNull2EmptyDate As String = "1-Jan-1999"

    Private ReadOnly m_arrDateFormats As String() = {"d-MMM-yyyy", "d-MMM-yyyy HH:mm:ss", "d-MMM-yyyy H:mm:ss", "d/M/yyyy", "d/M/yyyy HH:mm:ss", "yyyy-MM-dd", "yyyy-MM-dd HH:mm:ss"}

    ''' <summary>
    ''' Returns part v_iIndex (1 for the first) of v_sText cut at v_sDelimiter. An index of 0 or
    ''' less gives the first part, and an index past the last part gives "".
    ''' </summary>
    Public Function GetParam(ByVal v_sText As String, ByVal v_sDelimiter As String, ByVal v_iIndex As Integer) As String
        If v_sText Is Nothing Then Return ""
        Dim arrPart As String() = Split(v_sText, v_sDelimiter)
        If v_iIndex < 1 Then v_iIndex = 1
        If v_iIndex > arrPart.Length Then Return ""
        Return arrPart(v_iIndex - 1)
    End Function

    ''' <summary>
    ''' The number of parts GetParam can return for v_sText; empty text has none.
    ''' </summary>
    Public Function GetParamCnt(ByVal v_sText As String, ByVal v_sDelimiter As String) As Integer
        If String.IsNullOrEmpty(v_sText) Then Return 0
        Return Split(v_sText, v_sDelimiter).Length
    End Function

    ''' <summary>
    ''' Reads a date written as "1-Jan-3000", "01-Jan-3000 00:00:00", "1/1/1999" (day first) or
    ''' "yyyy-MM-dd", whatever the current culture; any other text is read by CDate.
    ''' </summary>
    Public Function ConvertStrToDate(ByVal v_sDate As String) As Date
        Dim dtResult As Date
        If Date.TryParseExact(Trim(v_sDate), m_arrDateFormats, CultureInfo.InvariantCulture, DateTimeStyles.AllowWhiteSpaces, dtResult) Then
            Return dtResult
        End If
        Return CDate(v_sDate)
    End Function

    ''' <summary>
    ''' Rounds an amount to 2 decimals, halves away from zero.
    ''' </summary>
    Public Function RndDecimal(ByVal v_dValue As Double) As Double
        Return Math.Round(v_dValue, 2, MidpointRounding.AwayFromZero)
    End Function

    ''' <summary>
    ''' Finds the ribbon button named v_sName (any case) among v_Form's fields (a WithEvents field
    ''' is a property). When there is none, a new unnamed button is returned, so callers can compare
    ''' its Name with the one they asked for.
    ''' </summary>
    Public Function GetBarButtonItem(ByVal v_Form As Object, ByVal v_sName As String) As DevExpress.XtraBars.BarButtonItem
        Const FLAGS As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.IgnoreCase Or BindingFlags.DeclaredOnly
        Dim oType As Type = v_Form.GetType()
        Do While oType IsNot Nothing
            Dim oValue As Object = Nothing
            Dim oProp As PropertyInfo = oType.GetProperty(v_sName, FLAGS)
            If oProp IsNot Nothing AndAlso oProp.GetIndexParameters().Length = 0 Then
                oValue = oProp.GetValue(v_Form, Nothing)
            Else
                Dim oField As FieldInfo = oType.GetField(v_sName, FLAGS)
                If oField IsNot Nothing Then oValue = oField.GetValue(v_Form)
            End If
            If TypeOf oValue Is DevExpress.XtraBars.BarButtonItem Then Return CType(oValue, DevExpress.XtraBars.BarButtonItem)
            oType = oType.BaseType
        Loop
        Return New DevExpress.XtraBars.BarButtonItem
    End Function

End Module
