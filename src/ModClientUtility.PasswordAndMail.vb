' Client-side helpers for passwords, roles, the timeout logout, zipping, notification mail, lot
' rounding, chart and byte-array images, and Excel report downloads. Password rules, lot sizes,
' mail routing and the breach-mail switch come from company settings and service tables, read
' again on each call. SendBreachRequestNotification builds an HTML body and a recipient list and
' passes them to SendMail. SendMail then picks the remote mail service or SMTP from the
' "EmailService" setting. Many members pass exceptions to ExceptionPolicy with
' "PresentationPolicy" and rethrow only when it says so; otherwise they return the value already
' assigned, or the type's default.
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Net.Mail
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Ionic.Zip
Imports DevExpress.Spreadsheet
Imports DevExpress.Spreadsheet.Export
Imports System.Drawing.Printing
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_Setting
Imports FendarenServiceRef.RS_Setting.dsClSecurity
Imports FendarenServiceRef.RS_LimitEngine.DsProRskMo
Imports System.Net
Imports DevExpress.Utils.Menu

Partial Module ModClientUtility

    ''' <summary>
    ''' Validate password against the company password policy
    ''' </summary>
    Public Function ValidatePassword(Userid As String, pwd As String) As String
        ' The seven policy values are converted to Integer or Boolean when they are assigned, so
        ' each setting must hold text or a value that converts.
        Dim v_iMinLen As Integer = FendarenServices.UtilityService.GetCompanySetting("PasswordMinLength")
        Dim v_iMinNumeric As Integer = FendarenServices.UtilityService.GetCompanySetting("PasswordMinNumeric")
        Dim v_iMinLowercase As Integer = FendarenServices.UtilityService.GetCompanySetting("PasswordMinLowercase")
        Dim v_iMinUppercase As Integer = FendarenServices.UtilityService.GetCompanySetting("PasswordMinUppercase")
        Dim v_iMinSpecial As Integer = FendarenServices.UtilityService.GetCompanySetting("PasswordMinSpecial")
        Dim v_bRepeatCharacter As Boolean = FendarenServices.UtilityService.GetCompanySetting("PasswordRepeatCharacter")
        Dim v_bBarPrevious As Boolean = FendarenServices.UtilityService.GetCompanySetting("PasswordBarPrevious")
        Dim rUpper As System.Text.RegularExpressions.Regex = New System.Text.RegularExpressions.Regex("[A-Z]")
        Dim rLower As System.Text.RegularExpressions.Regex = New System.Text.RegularExpressions.Regex("[a-z]")
        Dim rNumerics As System.Text.RegularExpressions.Regex = New System.Text.RegularExpressions.Regex("[0-9]")
        ' Any character outside ASCII letters and digits counts as special, including spaces and
        ' accented letters; "Ab1!" counts as 1 upper, 1 lower, 1 number and 1 special.
        Dim rSpecial As System.Text.RegularExpressions.Regex = New System.Text.RegularExpressions.Regex("[^a-zA-Z0-9]")

        ' The rules run in this order and only the first failure's message is returned; callers
        ' must treat any result other than "Success" as a rejection.
        If pwd = Userid Then
            Return "Password cannot same as User ID."
        ElseIf Len(pwd) < v_iMinLen Then
            Return "Password must have " & v_iMinLen & " or more character(s)."
        ElseIf rUpper.Matches(pwd).Count < v_iMinUppercase Then
            Return "Password must contain at least " & v_iMinUppercase & " Uppercase character(s)."
        ElseIf rLower.Matches(pwd).Count < v_iMinLowercase Then
            Return "Password must contain at least " & v_iMinLowercase & " Lowercase character(s)."
        ElseIf rNumerics.Matches(pwd).Count < v_iMinNumeric Then
            Return "Password must contain at least " & v_iMinNumeric & " Number(s)."
        ElseIf rSpecial.Matches(pwd).Count < v_iMinSpecial Then
            Return "Password must contain at least " & v_iMinSpecial & " Special character(s)."
        ElseIf v_bRepeatCharacter = False AndAlso ValidatePasswordRepeatedChar(pwd) = False Then
            Return "Password cannot contain repeated character."
        Else

            ' Restricted passwords are compared as plain text, exact match, before the history
            ' check.
            Dim dtRestrictedPassword As New dsClSecurity._UserRestrictedPasswordDataTable
            dtRestrictedPassword = FendarenServices.SettingService.Get_UserRestrictedPassword
            For Each row As dsClSecurity._UserRestrictedPasswordRow In dtRestrictedPassword
                If row.qRestrictedPassword = pwd Then
                    Return "Password are restricted by the system."
                End If
            Next

            If v_bBarPrevious = True Then
                Dim dtUserPwdHst As New dsClSecurity._UserPasswordHstDataTable
                dtUserPwdHst = FendarenServices.SettingService.Get_UserPasswordHstByUserID(Userid)

                For Each row As dsClSecurity._UserPasswordHstRow In dtUserPwdHst
                    ' The candidate is encrypted with the user id as the second argument and
                    ' compared with each history row. A reuse is caught only if EncryptString
                    ' gives the same output for the same password and user id.
                    If row.Password = FendarenServices.SettingService.EncryptString(pwd, Userid) Then
                        Return "Password are used before and restricted by system."
                    End If
                Next
            End If
            ' The literal "Success" is the only result that means the password passed every rule.
            Return "Success"
        End If
    End Function
    ''' <summary>
    ''' Builds a 62-entry list of character codes (digits, lowercase, uppercase) and draws
    ''' PasswordMinLength characters from it, so the result never contains a special character.
    ''' </summary>
    Public Function GeneratePassword() As String
        Dim Base64Array As New List(Of Integer)

        For i As Integer = 48 To 57
            Base64Array.Add(i)
        Next
        For i As Integer = 97 To 122
            Base64Array.Add(i)
        Next
        For i As Integer = 65 To 90
            Base64Array.Add(i)
        Next

        Dim Rng As New System.Security.Cryptography.RNGCryptoServiceProvider
        Dim RandomBytes(3) As Byte
        Dim code As New System.Text.StringBuilder
        Dim Index As Integer

        For i As Integer = 1 To FendarenServices.UtilityService.GetCompanySetting("PasswordMinLength")
            Rng.GetBytes(RandomBytes)
            ' Four random bytes form an unsigned 32-bit value, reduced modulo 62 to pick an entry;
            ' for example, 1000 Mod 62 = 8, which is code 56, the digit "8".
            Index = CInt(BitConverter.ToUInt32(RandomBytes, 0) Mod CUInt(Base64Array.Count))
            code.Append(Chr(Base64Array(Index)))
        Next

        GeneratePassword = code.ToString
    End Function

    ''' <summary>
    ''' Returns True only when every character is distinct, by comparing the count of distinct
    ''' characters with the length; an empty string gives 0 = 0 and returns True.
    ''' </summary>
    Private Function ValidatePasswordRepeatedChar(ByVal v_sPassword As String) As Boolean

        Dim iDistinctCount As Integer = (From c As Char In v_sPassword Select c).Distinct.Count
        Dim iCharCoount As Integer = v_sPassword.Length()

        If iDistinctCount = iCharCoount Then
            ValidatePasswordRepeatedChar = True
        Else
            ValidatePasswordRepeatedChar = False
        End If

    End Function

    ''' <summary>
    ''' Matches role ids exactly against the current user's assigned roles. If an exception is
    ''' handled without a rethrow, the function ends without a Return and yields False.
    ''' </summary>
    Public Function CheckUserRole(ByVal v_sRole As String) As Boolean
        Try
            Dim dtUserRole As RS_Setting.dsClSecurity._User_UserRoleDataTable = FendarenServices.SettingService.Get_User_UserRoleByUserID(SecurityManager.CurrentUser.U_ID)

            For i As Integer = 0 To dtUserRole.Rows.Count - 1
                If dtUserRole(i).qRoleID = v_sRole Then
                    Return True
                End If
            Next
            Return False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

    ''' <summary>
    ''' Only the two known column names are mapped to localized captions; any other name passes
    ''' through unchanged.
    ''' </summary>
    Public Function ConvertReportColumnHeader(ByVal v_sColumn As String) As String
        Select Case v_sColumn
            Case "qFundCode"
                Return MYLanguage.Rpt_qFundCode
            Case "qStockCode"
                Return MYLanguage.Rpt_qStockCode
            Case Else
                Return v_sColumn
        End Select
    End Function

    ''' <summary>
    ''' The message box blocks until it is dismissed, then a "Logout" audit row is written and the
    ''' user's temporary working transactions are removed. Any failure along the way is caught and
    ''' the application still exits, so the log or the cleanup may be skipped.
    ''' </summary>
    Friend Sub TimeOutAutoLogout()
        Try
            MessageBox.Show("Time out. Please login again.", _
                                "Time Out", MessageBoxButtons.OK _
                                )

            Dim v_objIPHostEntry As System.Net.IPHostEntry = Dns.GetHostEntry(Dns.GetHostName)
            Dim dtUsrLog As New dsClSecurity._UserAuthenticationLogDataTable
            Dim drUsrLog As dsClSecurity._UserAuthenticationLogRow = dtUsrLog.New_UserAuthenticationLogRow
            drUsrLog.qAutEvent_ID = FendarenServices.UtilityService.GetFendarenRunNo("AUT")
            drUsrLog.Event_Time = FendarenServices.UtilityService.g_dtSysNow()
            drUsrLog.U_ID = SecurityManager.CurrentUser.U_ID
            ' Takes the first address the host name resolves to, which may be IPv4 or IPv6
            ' depending on resolution order.
            drUsrLog.IP_Address = v_objIPHostEntry.AddressList.GetValue(0).ToString()
            drUsrLog.Machine_Name = System.Environment.MachineName
            drUsrLog.Event_Type = "Logout"
            drUsrLog.Event_Details = "Logout successfully at " + v_objIPHostEntry.AddressList.GetValue(0).ToString + " (" + System.Environment.MachineName + ")"
            dtUsrLog.Rows.Add(drUsrLog)

            FendarenServices.SettingService.Update_UserAuthenticationLog(dtUsrLog)

            Dim dtLEFoTempWorkingTrn As FoTempWorkingTrnDataTable = FendarenServices.LimitEngineService.GetFoTempWorkingTrnByUser(SecurityManager.CurrentUser.U_ID)
            ' Rows are marked Deleted rather than removed from the table, so the update call below
            ' sends them to the service as deletions; the indexed loop works because marked rows
            ' stay in the collection.
            For i As Integer = 0 To dtLEFoTempWorkingTrn.Rows.Count - 1
                dtLEFoTempWorkingTrn(i).Delete()
            Next
            FendarenServices.LimitEngineService.UpdateFoTempWorkingTrn(dtLEFoTempWorkingTrn)

            Application.Exit()
        Catch ex As Exception
            Application.Exit()
        End Try
    End Sub

    ''' <summary>
    ''' Zips a single file into the archive root and returns False on any exception, True otherwise.
    ''' The password must be set before AddFile, because DotNetZip applies it to entries added after
    ''' it is set; an empty key leaves the archive unencrypted.
    ''' </summary>
    Friend Function ZipAndEncrypt(ByVal sourceFileDestination As String, ByVal outputFileDestination As String, Optional ByVal secretKey As String = "") As Boolean
        Try

            Using zip As ZipFile = New ZipFile()

                If secretKey <> "" Then
                    zip.Password = secretKey
                End If

                zip.AddFile(sourceFileDestination, "")
                zip.Save(outputFileDestination)
            End Using

        Catch ex As Exception
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Send New Breach Request notification Email to Email List
    ''' </summary>
    Public Sub SendBreachRequestNotification(ByVal v_sBreachID As String, ByVal v_sProductType As String, ByVal v_sFundCode As String, ByVal v_sSecurityCode As String)
        Dim v_sSubject As String
        Dim v_sBody As String
        Dim v_sEmailList As MailAddressCollection
        Try
            ' Nothing is built or sent unless the setting is truthy; the body is HTML, and fund
            ' and security names are looked up by code to follow each code.
            If FendarenServices.UtilityService.GetCompanySetting("BreachRequestEmailNotification") Then
                v_sSubject = "OnePortfolio - New Breach Request"
                v_sBody = "This is an automated email to notify you that the New Breach Request has been raised." & _
                            "<BR /><BR />Breach ID: " & v_sBreachID & _
                            "<BR />Product Type: " & v_sProductType & _
                            "<BR />Fund Code: " & v_sFundCode & " - " & FendarenServices.UtilityService.GetDesc("FundName", _
                                    "aaAAAFundSdf", _
                                    "qFundCode", _
                                    v_sFundCode, _
                                    "") & _
                            "<BR />Security Code: " & v_sSecurityCode & " - " & FendarenServices.UtilityService.GetDesc("StockName", _
                                    "aaAAASecuritySdf", _
                                    "qStockCode", _
                                    v_sSecurityCode, _
                                    "") & _
                            "<BR />Request By: " & SecurityManager.CurrentUser.U_ID & _
                            "<BR />Request Time: " & DateTime.Now & _
                            "<BR /><BR />You are receiving this message because you are set to receive these notifications or someone else thought you should know about this particular notification."

                Dim dtBreachRequestEmail As New RS_SDFCompliance.dsSDFCompliance._Limit_EmailAlertListSdfDataTable
                dtBreachRequestEmail = FendarenServices.SDFComplianceService.Get_Limit_EmailAlertListSdfByAlertType("BR")

                ' No mail is sent when no addresses are configured for alert type "BR". An invalid
                ' address makes Add throw, and that exception goes to the exception policy.
                v_sEmailList = New MailAddressCollection
                If dtBreachRequestEmail.Rows.Count = 0 Then
                    Exit Sub
                Else
                    For i As Integer = 0 To dtBreachRequestEmail.Rows.Count - 1
                        v_sEmailList.Add(dtBreachRequestEmail(i).Email)
                    Next
                End If

                ' String.Join turns each MailAddress into its text and separates them with commas,
                ' which is the list format SendMail passes on.
                SendMail(String.Join(",", v_sEmailList), v_sSubject, v_sBody)

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' When EmailService is "OnePortfolio", the subject text picks one of three asynchronous
    ''' service calls. "CTM" is tested first, so a subject containing both markers goes to trade
    ''' matching. True is returned once the call is issued, not after delivery; otherwise the SMTP
    ''' result is returned. A swallowed exception leaves the False set at the start.
    ''' </summary>
    Public Function SendMail(ByVal v_sEmailAddresses As String, ByVal v_sSubject As String, ByVal v_sBody As String) As Boolean

        Try
            SendMail = False
            If FendarenServices.UtilityService.GetCompanySetting("EmailService") = "OnePortfolio" Then
                If v_sSubject.Contains("CTM") Then
                    FendarenServices.CTM_WCFService.SendMail_TradeMatchingAsync(v_sEmailAddresses, FendarenServices.UtilityService.GetCompanySetting("CTM_MY_BIC"), v_sSubject, v_sBody)
                ElseIf v_sSubject.Contains("UPLOAD REMINDER") Then
                    FendarenServices.CTM_WCFService.SendMail_TradeMatching_ReminderAsync(v_sEmailAddresses, FendarenServices.UtilityService.GetCompanySetting("CTM_MY_BIC"), v_sSubject, v_sBody)
                Else
                    FendarenServices.CTM_WCFService.SendMailAsync(v_sEmailAddresses, v_sSubject, v_sBody)
                End If

                SendMail = True
            Else
                SendMail = ClsSmtpMail.SendSmtpMail(v_sEmailAddresses, v_sSubject, v_sBody)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Function

    ''' <summary>
    ''' Limit - Compliance > Equity > Order Limit - Single (Hardcoded - Stk Transaction Form).
    ''' </summary>
    Public Function OrderLotRounding(ByVal v_sStockCode As String, ByVal v_dValue As Double, ByVal v_OddLot As Boolean) As Double
        ' The value is returned unchanged for odd lots or when the security or its exchange is not
        ' found. Otherwise the security's positive LotRoundingOverwrite wins over the exchange's
        ' LotRounding.
        Try
            If v_OddLot Then
                OrderLotRounding = v_dValue
                Exit Function
            End If

            Dim v_sExchangeCode As String = ""
            Dim v_nLotRounding As Decimal = 0.0
            Dim v_nLotRoundingOverwrite As Decimal = 0.0

            Dim dtSecurity As New RS_SDFEquity.dsSDFEquity.aaEqtSecurityPdfDataTable
            dtSecurity = FendarenServices.SDFEquityService.GetEqtSecurityByStockCode(v_sStockCode)
            If dtSecurity.Rows.Count > 0 Then
                v_sExchangeCode = dtSecurity(0).Exchange
                v_nLotRoundingOverwrite = dtSecurity(0).LotRoundingOverwrite
            Else
                OrderLotRounding = v_dValue
                Exit Function
            End If

            If v_nLotRoundingOverwrite > 0 Then
                v_nLotRounding = v_nLotRoundingOverwrite
            Else
                Dim dtExchange As New RS_SDFCommon.dsSDFCommon.aaAAAExchangeSdfDataTable
                dtExchange = FendarenServices.SDFCommonService.GetaaAAAExchangeSdfByExchangeCode(v_sExchangeCode)
                If dtExchange.Rows.Count > 0 Then
                    v_nLotRounding = dtExchange(0).LotRounding
                Else
                    OrderLotRounding = v_dValue
                    Exit Function
                End If
            End If

            ' Rounds toward zero to whole lots, then drops the sign: 1250 with lot 100 gives 12 ×
            ' 100 = 1200, and -1250 also gives 1200.
            OrderLotRounding = Math.Abs(Math.Truncate(CDbl(v_dValue) / CDbl(v_nLotRounding)) * CDbl(v_nLotRounding))
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

    ''' <summary>
    ''' The image is built from a second stream over a copy of the bytes, because Image.FromStream
    ''' needs its stream for the image's lifetime and the first stream is disposed by Using.
    ''' </summary>
    Public Function GetChartImage(ByVal Chart As DevExpress.XtraCharts.ChartControl, ByVal Format As ImageFormat) As Image
        Dim ChartImage As Image = Nothing
        Using ChartMemoryStream As New MemoryStream
            Chart.ExportToImage(ChartMemoryStream, Format)
            ChartImage = Image.FromStream(New MemoryStream(ChartMemoryStream.ToArray()))
        End Using
        Return ChartImage
    End Function

    ''' <summary>
    ''' The stream is left undisposed because the returned Image still reads from it; if an
    ''' exception is swallowed, Nothing is returned.
    ''' </summary>
    Public Function ByteArrayToImage(ByVal byteArrayIn As Byte()) As Image
        Dim returnImage As Image
        Try
            Dim ms As New MemoryStream(byteArrayIn)
            returnImage = Image.FromStream(ms)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

        Return returnImage
    End Function

    ''' <summary>
    ''' download excel report document from server folder.
    ''' </summary>
    Public Sub DownloadExcelFileFromServerFolder(ByVal v_sFile As String)
        ' Copies the named file from the server's "ExcelReport" area into the local report
        ' directory, replacing any existing copy.
        Try
            Dim local As String = getLocalReportDirectory()
            Using downloadStream As Stream = FendarenServices.UtilityService.DownloadFile("ExcelReport", v_sFile)

            ' The attribute is reset first so a read-only copy can be deleted; the delete is
            ' needed because CreateNew below throws when the file already exists.
            If File.Exists(Path.Combine(local, v_sFile)) Then
                File.SetAttributes(Path.Combine(local, v_sFile), FileAttributes.Normal)
                File.Delete(Path.Combine(local, v_sFile))
            End If

            Dim buffer(2047) As Byte
            Using writeStream As New FileStream(Path.Combine(local, v_sFile), FileMode.CreateNew, IO.FileAccess.ReadWrite)
                ' Copies in 2048-byte chunks until Read returns 0, writing only the bytes actually
                ' read on each pass.
                Do
                    Dim bytesRead As Integer = downloadStream.Read(buffer, 0, 2048)
                    If bytesRead = 0 Then Exit Do
                    writeStream.Write(buffer, 0, bytesRead)
                Loop
                writeStream.Close()
            End Using
            End Using
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Module
