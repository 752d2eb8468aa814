Imports ObreRo

' Sub Main's DLL signature verification rests on this answer: only a file whose signature checks out
' and whose bytes are the ones signed passes.
Public Class DLLSecurityTests

    <Fact>
    Public Sub OnlyAFileWhoseBytesMatchItsSignatureIsSigned()
        Dim folder = DLLSecurity.GetMyClickOnceAppFolder()
        Dim signedDll = IO.Path.Combine(folder, "Newtonsoft.Json.dll")
        Assert.True(DLLSecurity.IsDllSigned(signedDll))

        Dim scratch = IO.Path.Combine(IO.Path.GetTempPath(), "ObreRoDllSigning" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(scratch)
        Try
            Dim bytes = IO.File.ReadAllBytes(signedDll)
            bytes(bytes.Length \ 3) = CByte(bytes(bytes.Length \ 3) Xor &HFF)
            Dim changed = IO.Path.Combine(scratch, "Changed.dll")
            IO.File.WriteAllBytes(changed, bytes)
            Assert.False(DLLSecurity.IsDllSigned(changed))

            Dim empty = IO.Path.Combine(scratch, "Empty.dll")
            IO.File.WriteAllBytes(empty, New Byte() {})
            Assert.False(DLLSecurity.IsDllSigned(empty))
        Finally
            IO.Directory.Delete(scratch, True)
        End Try

        Assert.False(DLLSecurity.IsDllSigned(IO.Path.Combine(folder, "FendarenServiceRef.dll")))
    End Sub
End Class
