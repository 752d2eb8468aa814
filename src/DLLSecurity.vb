Imports System.Security.Cryptography
Imports System.Security.Cryptography.Pkcs

''' <summary>
''' Code-signing checks of the program's own files, for Sub Main's DLL signature verification.
''' </summary>
Public Class DLLSecurity

    ''' <summary>
    ''' The folder the program runs from, which is the install folder when ClickOnce deployed it.
    ''' </summary>
    Public Shared Function GetMyClickOnceAppFolder() As String
        Return AppDomain.CurrentDomain.BaseDirectory
    End Function

    ''' <summary>
    ''' True when the file carries a valid Authenticode signature: its PKCS#7 signature checks out and
    ''' the digest it signs is the hash of the file as it is now (the PE image less its checksum, its
    ''' certificate table entry and the certificate table itself).
    ''' </summary>
    Public Shared Function IsDllSigned(ByVal v_sPath As String) As Boolean
        Try
            Dim arrFile() As Byte = IO.File.ReadAllBytes(v_sPath)
            If arrFile.Length < &H40 OrElse arrFile(0) <> AscW("M"c) OrElse arrFile(1) <> AscW("Z"c) Then Return False
            Dim iPE As Integer = BitConverter.ToInt32(arrFile, &H3C)
            Dim iOptional As Integer = iPE + 24
            Dim iCheckSum As Integer = iOptional + 64
            Dim iCertEntry As Integer = iOptional + If(BitConverter.ToUInt16(arrFile, iOptional) = &H20B, 112, 96) + 4 * 8
            Dim iCertStart As Integer = BitConverter.ToInt32(arrFile, iCertEntry)
            Dim iCertSize As Integer = BitConverter.ToInt32(arrFile, iCertEntry + 4)
            If iCertStart <= 0 OrElse iCertSize <= 8 OrElse iCertStart + iCertSize > arrFile.Length Then Return False

            ' The certificate table's first entry: its length, revision and type, then the PKCS#7 signed data.
            Dim arrSigned(BitConverter.ToInt32(arrFile, iCertStart) - 8 - 1) As Byte
            Array.Copy(arrFile, iCertStart + 8, arrSigned, 0, arrSigned.Length)
            Dim cms As New SignedCms()
            cms.Decode(arrSigned)
            cms.CheckSignature(True)

            ' The signed content (SpcIndirectDataContent) ends with the DigestInfo: algorithm and digest.
            Dim arrContent() As Byte = DerValue(cms.ContentInfo.Content, 0)
            Dim iPos As Integer = DerEnd(arrContent, 0)
            Dim arrDigestInfo() As Byte = DerValue(arrContent, iPos)
            Dim arrDigest() As Byte = DerValue(arrDigestInfo, DerEnd(arrDigestInfo, 0))

            Dim hash As HashAlgorithm
            Select Case arrDigest.Length
                Case 20 : hash = SHA1.Create()
                Case 32 : hash = SHA256.Create()
                Case 48 : hash = SHA384.Create()
                Case Else : hash = SHA512.Create()
            End Select
            hash.TransformBlock(arrFile, 0, iCheckSum, Nothing, 0)
            hash.TransformBlock(arrFile, iCheckSum + 4, iCertEntry - iCheckSum - 4, Nothing, 0)
            hash.TransformBlock(arrFile, iCertEntry + 8, iCertStart - iCertEntry - 8, Nothing, 0)
            hash.TransformFinalBlock(arrFile, iCertStart + iCertSize, arrFile.Length - iCertStart - iCertSize)
            Return hash.Hash.SequenceEqual(arrDigest)
        Catch ex As Exception When TypeOf ex Is CryptographicException OrElse TypeOf ex Is ArgumentException OrElse TypeOf ex Is IndexOutOfRangeException OrElse TypeOf ex Is OverflowException
            Return False
        End Try
    End Function

    ''' <summary>Where the DER element at iPos starts its value, and its length.</summary>
    Private Shared Function DerHeader(ByVal arrDer() As Byte, ByVal iPos As Integer, ByRef iLength As Integer) As Integer
        iPos += 1
        iLength = arrDer(iPos)
        iPos += 1
        If iLength > &H7F Then
            Dim iBytes As Integer = iLength And &H7F
            iLength = 0
            For i As Integer = 1 To iBytes
                iLength = iLength * 256 + arrDer(iPos)
                iPos += 1
            Next
        End If
        Return iPos
    End Function

    ''' <summary>The value of the DER element at iPos.</summary>
    Private Shared Function DerValue(ByVal arrDer() As Byte, ByVal iPos As Integer) As Byte()
        Dim iLength As Integer
        Dim iStart As Integer = DerHeader(arrDer, iPos, iLength)
        Dim arrValue(iLength - 1) As Byte
        Array.Copy(arrDer, iStart, arrValue, 0, iLength)
        Return arrValue
    End Function

    ''' <summary>Where the DER element after the one at iPos starts.</summary>
    Private Shared Function DerEnd(ByVal arrDer() As Byte, ByVal iPos As Integer) As Integer
        Dim iLength As Integer
        Return DerHeader(arrDer, iPos, iLength) + iLength
    End Function
End Class
