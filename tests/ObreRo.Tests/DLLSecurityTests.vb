Imports ObreRo

' Sub Main's DLL signature verification rests on these two answers.
Public Class DLLSecurityTests

    <Fact>
    Public Sub AnUnsignedBuildIsReportedUnsigned()
        Dim folder = DLLSecurity.GetMyClickOnceAppFolder()
        Dim ownDll = IO.Path.Combine(folder, "FendarenServiceRef.dll")
        Assert.True(IO.File.Exists(ownDll))
        Assert.False(DLLSecurity.IsDllSigned(ownDll))
    End Sub

    <Fact>
    Public Sub ASignedPackageIsReportedSigned()
        Dim packageDll = IO.Path.Combine(DLLSecurity.GetMyClickOnceAppFolder(), "Newtonsoft.Json.dll")
        Assert.True(DLLSecurity.IsDllSigned(packageDll))
    End Sub
End Class
