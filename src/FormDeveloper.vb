' Gives developers buttons that trigger one-off service operations and a local test of time-based
' one-time codes. Most handlers call a single RadarPortFolioService or UtilityService method and
' send any exception to the "PresentationPolicy" exception policy, rethrowing only when that
' policy asks for it. The code test has two halves: SimpleButton8 fills txtKey with a new random
' key in Base32 form, and SimpleButton7 decodes a Base32 key with ToBytes. It then uses
' GeneratePin and CounterNow to compute the code for the current 30-second window and compares it
' with txtOTP.
Imports DevExpress.XtraGauges.Core.Model
Imports FendarenServiceRef
Imports System.ComponentModel
Imports System.Net.Mail
Imports System.Security.Cryptography
Imports System.Text
Public Class FormDeveloper
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub btnRollPending_Click(sender As Object, e As EventArgs) Handles btnRollPending.Click
        Try
            ' The service call's return value is discarded, so the button shows nothing unless an
            ' exception is raised.
            FendarenServices.RadarPortFolioService.GetPaymentGatewayRecord()
        Catch ex As Exception
            ' HandleException returns True when the policy wants the exception rethrown; a bare
            ' Throw keeps the original stack trace.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            FendarenServices.RadarPortFolioService.GetFPXEMandateRecord()
            If "" = "" Then
                MessageBox.Show("AAA")
                MessageBox.Show("BBB")
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Try
            FendarenServices.RadarPortFolioService.GetActiveRSPRecord()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click

    End Sub

    Private Sub SimpleButton6_Click(sender As Object, e As EventArgs) Handles SimpleButton6.Click
        Try
            ' The order reference passed here is fixed, so every click sends the same order.
            FendarenServices.RadarPortFolioService.SELDALIX_RejectRSPOrder("RP211111190329875225")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Function GenerateRandomString(ByRef iLength As Integer) As String

        ' Builds the result by appending iLength characters, each drawn from the allowed
        ' characters at an index in 0 to length-1; a length of zero or less skips the loop and
        ' returns an empty string.
        Dim _rdm As New Random()
        Dim _allowableChars() As Char = "abcdefghijklmnopqrstuvwxyzABCDEFGHIJKLOMNOPQRSTUVWXYZ0123456789".ToCharArray()
        Dim randomString As String = ""

        For i = 0 To iLength - 1

            randomString = randomString + _allowableChars(_rdm.Next(0, _allowableChars.Length))

        Next

        Return randomString

    End Function

    Private Sub SELDALIX_LoadCSV_AgentMiscCommTran_Click(sender As Object, e As EventArgs) Handles SELDALIX_LoadCSV_AgentMiscCommTran.Click
        Try
            FendarenServices.RadarPortFolioService.SELDALIX_LoadCSV_AgentMiscCommTran()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub TemporaryqAgentCodeImport_Click(sender As Object, e As EventArgs) Handles TemporaryqAgentCodeImport.Click
        Try
            FendarenServices.RadarPortFolioService.TemporaryqAgentCodeImport()
        Catch ex As Exception
            ' Unlike the other handlers, this one only shows the error message and never rethrows.
            MessageBox.Show($"An error occurred: {ex.Message}", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Const PinLength As Integer = 6
    ''' <summary>
    ''' 10 ^ 6 = 1000000, the modulus that keeps a pin to at most six digits.
    ''' </summary>
    Shared ReadOnly PinModulo As Integer = CInt(10 ^ PinLength)
    Private Sub SimpleButton7_Click(sender As Object, e As EventArgs) Handles SimpleButton7.Click
        Try
            Dim SecretKey As String = "REPLACEWITHSECRETKEY"
            Dim rawkey As Byte() = ToBytes(SecretKey)
            ' The expected pin is computed for the current 30-second time step.
            Dim pin As String = GeneratePin(rawkey, CLng(CounterNow()))
            Dim iCount As Integer = CounterNow()

            ' The second test fails the check if the time step has moved on since iCount was read,
            ' so a code typed at a window boundary can be reported as failed.
            If txtOTP.Text.Equals(pin) And iCount = CounterNow() Then
                MsgBox("Success", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Result")
            Else
                MsgBox("Failed", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Result")
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub SimpleButton8_Click(sender As Object, e As EventArgs) Handles SimpleButton8.Click
        Try
            ' Twenty random bytes are 160 bits, which ToAString encodes as exactly 32 Base32
            ' characters with no '=' padding.
            Dim key As Byte() = GenerateRandomKey(20)
            Dim rawkey As String = ToAString(key)

            txtKey.EditValue = rawkey
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Public Function GenerateRandomKey(length As Integer) As Byte()
        Dim tokenData As Byte() = New Byte(length - 1) {}
        ' Fills the array from the platform's cryptographic random number generator rather than
        ' System.Random.
        Using rng As RandomNumberGenerator = RandomNumberGenerator.Create()
            rng.GetBytes(tokenData)
            Return tokenData
        End Using
    End Function

    Private Function GeneratePin(key As Byte(), counter As Long) As String
        ' The counter is turned into 8 bytes and put in big-endian order before hashing, so the
        ' result does not depend on the machine's byte order.
        Dim counterData As Byte() = BitConverter.GetBytes(counter)
        If BitConverter.IsLittleEndian Then
            Array.Reverse(counterData)
        End If

        Dim hash As Byte()
        Using hmac As New HMACSHA1(key)
            hash = hmac.ComputeHash(counterData)
        End Using

        ' The low four bits of the last hash byte give an offset of 0 to 15; an HMAC-SHA1 hash has
        ' 20 bytes, so reading 4 bytes from offset 15 still ends at byte 18.
        Dim offset As Integer = hash(hash.Length - 1) And &HF

        Dim selected As Byte() = New Byte(3) {}
        Buffer.BlockCopy(hash, offset, selected, 0, 4)

        If BitConverter.IsLittleEndian Then
            Array.Reverse(selected)
        End If

        ' Clearing the top bit keeps the 31-bit value non-negative. For example, 1234004821 Mod
        ' 1000000 gives 4821, which is padded to "004821".
        Dim selectedNumber As Integer = BitConverter.ToInt32(selected, 0) And &H7FFFFFFF
        Dim pinValue As Integer = selectedNumber Mod PinModulo
        Return pinValue.ToString(System.Globalization.CultureInfo.InvariantCulture).PadLeft(PinLength, "0"c)
    End Function

    Private Function CounterNow(Optional T1 As Integer = 30) As ULong
        ' Counts whole 30-second steps since the Unix epoch; for example, 95 seconds after the
        ' epoch gives Floor(95 / 30) = 3.
        Return Math.Floor((DateTime.UtcNow - New DateTime(1970, 1, 1, 0, 0, 0, DateTimeKind.Utc)).TotalSeconds / T1)
    End Function

    Private Function ToBytes(input As [String]) As Byte()
        If [String].IsNullOrEmpty(input) Then
            Throw New ArgumentNullException("input")
        End If

        ' Trailing '=' padding is dropped, and each remaining character carries 5 bits, so 32
        ' characters give 32 * 5 \ 8 = 20 bytes.
        input = input.TrimEnd("="c)
        Dim byteCount As Integer = input.Length * 5 \ 8
        Dim returnArray As Byte() = New Byte(byteCount - 1) {}

        Dim curByte As Byte = 0
        Dim bitsRemaining As Byte = 8
        Dim mask As Integer = 0
        Dim arrayIndex As Integer = 0

        For Each c As Char In input
            Dim cValue As Integer = CharToValue(c)

            ' bitsRemaining counts free low bits in curByte. The first character is shifted left
            ' by 3, leaving 3 free bits. The next character supplies its top 3 bits to finish the
            ' byte, and its low 2 bits start a new byte, leaving 6 free bits.
            If bitsRemaining > 5 Then
                mask = cValue << (bitsRemaining - 5)
                curByte = CByte(curByte Or mask)
                bitsRemaining = CByte(bitsRemaining - 5)
            Else
                mask = cValue >> (5 - bitsRemaining)
                curByte = CByte(curByte Or mask)
                returnArray(arrayIndex) = curByte
                arrayIndex += 1
                curByte = CByte((cValue << (3 + bitsRemaining)) Mod 256)
                bitsRemaining = CByte(bitsRemaining + 3)
            End If
        Next

        ' Stores a partly filled last byte only when the computed byte count has room for it.
        If arrayIndex <> byteCount Then returnArray(arrayIndex) = curByte

        Return returnArray
    End Function

    Private Function CharToValue(c As Char) As Integer
        Dim value As Integer = AscW(c)

        ' Maps A–Z and a–z to 0–25 and '2'–'7' to 26–31, so decoding ignores case. Any other
        ' character, including '=' in the middle of the string, throws.
        If value < 91 AndAlso value > 64 Then
            Return value - 65
        End If
        If value < 56 AndAlso value > 49 Then
            Return value - 24
        End If
        If value < 123 AndAlso value > 96 Then
            Return value - 97
        End If

        Throw New ArgumentException("Character is not a Base32 character.", "c")
    End Function

    Private Function ToAString(input As Byte()) As String
        If input Is Nothing OrElse input.Length = 0 Then
            Throw New ArgumentNullException("input")
        End If

        ' The output holds 8 characters for every 5 input bytes, rounded up; for example, 1 byte
        ' gives 8 slots, 2 data characters and 6 '=' characters.
        Dim returnArray As Char() = New Char((Math.Ceiling(input.Length / 5D) * 8) - 1) {}

        Dim nextChar As Byte = 0
        ' bitsRemaining counts how many bits nextChar still needs. After the top 5 bits of a byte
        ' are written, its leftover low bits are moved into the top of the next 5-bit group.
        Dim bitsRemaining As Byte = 5
        Dim arrayIndex As Integer = 0

        For Each b As Byte In input
            nextChar = CByte(nextChar Or CByte(b >> (8 - bitsRemaining) And 255))
            returnArray(arrayIndex) = ValueToChar(nextChar)
            arrayIndex += 1

            ' When fewer than 4 bits were taken from this byte, at least 5 remain, so a second
            ' full character is emitted from the same byte.
            If bitsRemaining < 4 Then
                nextChar = CByte((b >> (3 - bitsRemaining)) And 31)
                returnArray(arrayIndex) = ValueToChar(nextChar)
                arrayIndex += 1

                bitsRemaining += 5
            End If

            bitsRemaining -= 3
            nextChar = CByte((b << (bitsRemaining And 7)) And 31)
        Next

        ' if we didn't end with a full char
        If arrayIndex <> returnArray.Length Then
            ' Flushes the partial last group, then fills the remaining slots with '=' padding.
            returnArray(arrayIndex) = ValueToChar(nextChar)
            arrayIndex += 1
            While arrayIndex <> returnArray.Length
                returnArray(arrayIndex) = "="c
                arrayIndex += 1
            End While
        End If

        Return New [String](returnArray)
    End Function

    Private Function ValueToChar(b As Byte) As Char
        ' Uses the same alphabet as CharToValue, with uppercase letters only: 0–25 map to 'A'–'Z'
        ' and 26–31 map to '2'–'7'.
        If b < 26 Then
            Return ChrW(b + 65)
        End If

        If b < 32 Then
            Return ChrW(b + 24)
        End If

        Throw New ArgumentException("Byte is not a Base32 value.", "b")
    End Function

    Private Sub SimpleButton9_Click(sender As Object, e As EventArgs) Handles SimpleButton9.Click
        Try
            ' Shows the stored company setting for the named key in an information box.
            MessageBox.Show(FendarenServices.UtilityService.GetCompanySetting("API-get_active_rsp_record"), "", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
