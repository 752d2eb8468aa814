' Builds the main ribbon window of the portfolio application and wires its menu commands to the
' screens they open. The constructor hides every ribbon button, then re-shows the ones the
' security service grants to the current user, and finally collapses sub-menus, groups and pages
' left with nothing visible. Load fills the status bar, opens the main MDI child, adds an "Add To
' Quick Access" command for the customization menu and starts a background notification worker.
' Closing the window goes through Logout, which asks for confirmation, writes an audit row and
' clears the user's temporary working rows. Most remaining handlers create a user control and hand
' it to the main child form with a caption.
Imports DevExpress.XtraGauges
Imports DevExpress.XtraGauges.Core.Base
Imports DevExpress.XtraGauges.Core.Model
Imports DevExpress.XtraGauges.Win
Imports DevExpress.XtraGauges.Win.Gauges.Circular
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGauges.Win.Themes
Imports DevExpress.XtraGauges.Base
Imports DevExpress.XtraBars
Imports FendarenControls
Imports FendarenCommonLib
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_Security
Imports System.Deployment.Application
Partial Public Class FormOnePortFolioMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Private strHelpPath As String = "http://docs.vendor.example/UserManual/OnePortfolio.chm"
    ''' <summary>
    ''' Resolved once when the form is created; Logout takes the first entry of its address list as
    ''' the IP written to the audit log.
    ''' </summary>
    Private Host As Net.IPHostEntry = System.Net.Dns.GetHostEntry(System.Net.Dns.GetHostName)
    ''' <summary>
    ''' When True, FormClosing skips the logout confirmation and audit step.
    ''' </summary>
    Private bLogout As Boolean = False
    ''' <summary>
    ''' Created in Load and registered with the ribbon, then offered in the right-click
    ''' customization menu by RibbonControl_ShowCustomizationMenu.
    ''' </summary>
    Private biAddToQA As BarItem
    Private biAddToQALink As BarItemLink = Nothing
    ''' <summary>
    ''' Name of the ribbon item last right-clicked; BiAddToQA_ItemClick saves this name as the new
    ''' quick access entry, so it must be set by the customization menu first.
    ''' </summary>
    Private m_sSelectedFavItem As String = ""

    Public lastactivity As DateTime = Now 'store the last time user activity 
    Private iBgWLoop As Integer = 1

    Sub New()
        Try
            'This call is required by the Form Designer.
            InitializeComponent()
            ApplyUIText()

            'Add any initialization after the InitializeComponent() call.
            If Not System.Diagnostics.Debugger.IsAttached Then
                ' First pass hides every plain button except change password and logout, and hides
                ' every sub-menu, so that only permissions granted below can bring items back.
                If Me.HasChildren Then
                    For Each ctl As Control In Me.Controls
                        If TypeOf ctl Is Ribbon.RibbonControl Then
                            If DirectCast(ctl, Ribbon.RibbonControl).Items.Count > 0 Then
                                For i = 0 To DirectCast(ctl, Ribbon.RibbonControl).Items.Count - 1
                                    If TypeOf DirectCast(ctl, Ribbon.RibbonControl).Items(i) Is BarButtonItem Then
                                        Select Case DirectCast(ctl, Ribbon.RibbonControl).Items(i).Name.ToUpper
                                            Case "BTNCHANGEPASSWORD", "BTNLOGOUT"
                                                DirectCast(ctl, Ribbon.RibbonControl).Items(i).Visibility = BarItemVisibility.Always
                                            Case Else
                                                DirectCast(ctl, Ribbon.RibbonControl).Items(i).Visibility = BarItemVisibility.Never
                                        End Select
                                    ElseIf TypeOf DirectCast(ctl, Ribbon.RibbonControl).Items(i) Is BarSubItem Then
                                        DirectCast(ctl, Ribbon.RibbonControl).Items(i).Visibility = BarItemVisibility.Never
                                    End If
                                Next
                            End If
                        End If
                    Next
                End If

                ' Rows are the permissions the security service returns for this user and this
                ' form's Name.
                Dim puserFormP As dsClSecurity.v_UserRolePermissionDataTable = FendarenServices.SecurityService.GetUserFormPermission(SecurityManager.CurrentUser.U_ID, Name)

                For i = 0 To puserFormP.Rows.Count - 1
                    ' Only permission IDs starting with "BTN" (compared in upper case) are treated
                    ' as ribbon buttons; the item is made visible only when the lookup returns an
                    ' item with exactly that name.
                    If puserFormP.Item(i).qItemID.ToUpper Like "BTN*" Then
                        Dim bitem As DevExpress.XtraBars.BarButtonItem = ClassCommonLib.GetBarButtonItem(Me, puserFormP.Item(i).qItemID)
                        If bitem.Name = puserFormP.Item(i).qItemID Then
                            bitem.Visibility = BarItemVisibility.Always
                        End If
                    End If
                Next

                ' Hide ribbon page and groups according to the permission
                For Each ribbonItem As Object In Ribbon.Items
                    If TypeOf ribbonItem Is BarSubItem Then
                        Dim hasVisibleItems As Boolean = False

                        ' Iterate through ItemLinks of each BarSubItem
                        For Each itemLink As Object In ribbonItem.ItemLinks
                            If TypeOf itemLink Is BarButtonItemLink AndAlso ClassCommonLib.GetBarButtonItem(Me, CType(itemLink, BarButtonItemLink).Item.Name).Visibility = BarItemVisibility.Always Then
                                hasVisibleItems = True
                                Exit For
                            ElseIf TypeOf itemLink Is BarSubItemLink Then
                                For Each subItemLink As Object In itemLink.Item.ItemLinks
                                    If TypeOf subItemLink Is BarButtonItemLink AndAlso ClassCommonLib.GetBarButtonItem(Me, CType(subItemLink, BarButtonItemLink).Item.Name).Visibility = BarItemVisibility.Always Then
                                        hasVisibleItems = True
                                        Exit For
                                    End If
                                Next
                            End If
                        Next

                        ' Set Visible property based on hasVisibleItems
                        If hasVisibleItems Then
                            DirectCast(ribbonItem, BarSubItem).Visibility = BarItemVisibility.Always
                        Else
                            DirectCast(ribbonItem, BarSubItem).Visibility = BarItemVisibility.Never
                        End If
                    End If
                Next

                ' Runs after the sub-menu pass, so a group holding only a sub-menu becomes visible
                ' only if that sub-menu was re-shown; a group with no visible link is hidden.
                For Each ribbonPage As Ribbon.RibbonPage In Ribbon.Pages
                    For Each ribbonPageGroup As Ribbon.RibbonPageGroup In ribbonPage.Groups
                        Dim bVisible As Boolean = False
                        For i As Integer = 0 To ribbonPageGroup.ItemLinks.Count - 1
                            If DirectCast(ribbonPageGroup.ItemLinks(i), BarItemLink).Item.Visibility = BarItemVisibility.Always Then
                                bVisible = True
                                Exit For
                            End If
                        Next
                        ribbonPageGroup.Visible = bVisible
                    Next
                Next

                ' Pages are hidden when none of their groups survived the previous pass; this step
                ' is limited to the form with this exact name.
                If Me.Name = "FormOnePortFolioMain" Then
                    For Each ribbonPage As Ribbon.RibbonPage In Ribbon.Pages
                        Dim bVisible As Boolean = False
                        For Each ribbonPageGroup As Ribbon.RibbonPageGroup In ribbonPage.Groups
                            ' In a single-line If, both statements after Then run only when the
                            ' group is visible, so the loop stops at the first visible group.
                            If ribbonPageGroup.Visible Then bVisible = True : Exit For
                        Next
                        ribbonPage.Visible = bVisible
                    Next
                End If

                ' Help is shown regardless of permissions.
                BSTHelp.Visibility = BarItemVisibility.Always

                '*************** Change Password *********************
                If My.Settings.DomainAuthentication Then
                    ' With domain authentication, the change password button is hidden even if the
                    ' first pass made it visible.
                    BtnRPChangePass.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                End If

            End If

        Catch ex As Exception
            ' The exception policy decides whether the error is rethrown; when it returns False
            ' the error is absorbed and construction continues.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try


    End Sub

    ''' <summary>
    ''' Returns True when the user confirmed logout, False when they answered No; any exception
    ''' during the audit or cleanup also returns True, so the form will still close.
    ''' </summary>
    Private Function Logout() As Boolean
        Try
            If XtraMessageBox.Show("Confirm Logout?", "Logout", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' One audit row is built and sent to the settings service, recording the user,
                ' local IP, machine name and a "Logout" event.
                Dim dsAuditT As New RS_Setting.dsClSecurity._UserAuthenticationLogDataTable
                Dim addLog As RS_Setting.dsClSecurity._UserAuthenticationLogRow
                addLog = dsAuditT.New_UserAuthenticationLogRow
                addLog.qAutEvent_ID = FendarenServices.UtilityService.GetFendarenRunNo("AUT")
                addLog.Event_Time = FendarenServices.UtilityService.g_dtSysNow
                addLog.U_ID = SecurityManager.CurrentUser.U_ID
                addLog.IP_Address = Host.AddressList.GetValue(0).ToString
                addLog.Machine_Name = Environment.MachineName
                addLog.Event_Type = "Logout"
                addLog.Event_Details = "Logout successfully at " & Host.AddressList.GetValue(0).ToString & " (" & Environment.MachineName & ")"
                dsAuditT.Rows.Add(addLog)

                FendarenServices.SettingService.Update_UserAuthenticationLog(dsAuditT)


                ' delete data from f_o_temp_working_trn here
                Dim dsFoEntryT As RS_LimitEngine.DsProRskMo.FoTempWorkingTrnDataTable = FendarenServices.LimitEngineService.GetFoTempWorkingTrnByUser(SecurityManager.CurrentUser.U_ID)
                For i = 0 To dsFoEntryT.Rows.Count - 1
                    dsFoEntryT(i).Delete()
                Next
                FendarenServices.LimitEngineService.UpdateFoTempWorkingTrn(dsFoEntryT)
                Return True
            End If

            Return False
        Catch ex As Exception
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Right-clicking the ribbon always hides every built-in customization entry. Only for an item
    ''' whose name does not start with "Mnu" and that is not yet in the user's dashboard is the Add
    ''' To Quick Access command added. The clicked name is remembered for BiAddToQA_ItemClick.
    ''' </summary>
    Private Sub RibbonControl_ShowCustomizationMenu(ByVal sender As Object, ByVal e As Ribbon.RibbonCustomizationMenuEventArgs) Handles RibbonControl.ShowCustomizationMenu
        Try
            ' A right click on an empty ribbon area has no link, so nothing can be added.
            If IsNothing(e.Link) Then
                m_sSelectedFavItem = ""
                For i = 0 To e.CustomizationMenu.ItemLinks.Count - 1
                    e.CustomizationMenu.ItemLinks(i).Visible = False
                Next
            Else
                If e.Link.Item.Name Like "Mnu*" Then
                    m_sSelectedFavItem = ""
                    For i = 0 To e.CustomizationMenu.ItemLinks.Count - 1
                        e.CustomizationMenu.ItemLinks(i).Visible = False
                    Next
                Else
                    m_sSelectedFavItem = e.Link.Item.Name
                    ' check if item exist in User_Dashboard
                    Dim tbFavourite As RS_Setting.dsClSecurity._User_DashBoardDataTable = FendarenServices.SettingService.Get_User_DashBoardByID_Item(SecurityManager.CurrentUser.U_ID, m_sSelectedFavItem)
                    ' The item is already a dashboard entry, so the menu is left empty to avoid a
                    ' duplicate.
                    If tbFavourite.Rows.Count > 0 Then
                        For i = 0 To e.CustomizationMenu.ItemLinks.Count - 1
                            e.CustomizationMenu.ItemLinks(i).Visible = False
                        Next
                    Else
                        For i = 0 To e.CustomizationMenu.ItemLinks.Count - 1
                            e.CustomizationMenu.ItemLinks(i).Visible = False
                        Next
                        biAddToQALink = e.CustomizationMenu.AddItem(biAddToQA)
                    End If
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Closing is cancelled only when Logout returns False, that is, when the user declines the
    ''' confirmation; a forced logout or bLogout set to True closes without asking.
    ''' </summary>
    Private Sub FormOnePortFolioMain_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try


            If Not bLogout Then
                If Not MdlGlobalVariable.g_bForceLogOut Then
                    If Not Logout() Then
                        e.Cancel = True
                    End If
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try


    End Sub

    ''' <summary>
    ''' Fills the status bar, opens the main child form inside this MDI parent, creates the quick
    ''' access command, shows an optional company warning, warns about password expiry and starts
    ''' the notification worker, in that order.
    ''' </summary>
    Private Sub FormOnePortFolioMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            BSTCurrentUser.Caption = "User: " & SecurityManager.CurrentUser.U_ID
            BSTServer.Caption = "Server: " & FendarenServices.SecurityService.GetServerName.ToUpper
            BSTLastLogin.Caption = "Last Login: " & Me.GetLastLoginText()
            MdlGlobalVariable.g_ServerName = FendarenServices.SecurityService.GetServerName.ToUpper

            ' The main child must be open before the quick access handler runs, because that
            ' handler looks up this child by name to refresh its dashboard.
            FormRadarPortFolioMain.MdiParent = Me
            FormRadarPortFolioMain.Show()

            biAddToQA = New DevExpress.XtraBars.BarButtonItem
            biAddToQA.Caption = "Add To Quick Access"
            biAddToQA.Glyph = My.Resources.Fendaren_Icon_QuickAccess_32
            AddHandler biAddToQA.ItemClick, AddressOf BiAddToQA_ItemClick

            ' The command must belong to the ribbon's item collection before it can be added to
            ' the customization menu.
            RibbonControl.Items.Add(biAddToQA)

            ' The warning dialog is shown only when the company setting is exactly the string
            ' "True".
            If FendarenServices.UtilityService.GetCompanySetting("WarningMessageShow") = "True" Then
                Dim strTitle As String = FendarenServices.UtilityService.GetCompanySetting("WarningMessageTitle")
                Dim strContent As String = FendarenServices.UtilityService.GetCompanySetting("WarningMessageContent")
                Dim frmWarning As New FormWarningMessage
                frmWarning.setTitleContent(strTitle, strContent)
                frmWarning.ShowDialog()
            End If

            Dim dsUsersData As New RS_Setting.dsClSecurity._UserDataTable
            dsUsersData = FendarenServices.SettingService.Get_UserByUserID(SecurityManager.CurrentUser.U_ID)
            ' The expiry check runs only for users whose PasswordExpiry flag is False and when
            ' company-wide expiration is on with a positive day count.
            If dsUsersData(0).PasswordExpiry = False Then
                If CBool(FendarenServices.UtilityService.GetCompanySetting("PasswordExpiration")) Then
                    Dim iPasswordExpirationDay As Integer = CInt(FendarenServices.UtilityService.GetCompanySetting("PasswordExpirationDay"))
                    If iPasswordExpirationDay > 0 Then
                        If dsUsersData.Rows.Count > 0 Then
                            ' Remaining days are the limit minus the days since the last change;
                            ' for example a 90-day limit with the last change 85 days ago gives 5,
                            ' which is at most 7, so the warning says 5 day(s). Past the limit the
                            ' count is negative and the warning still shows.
                            If iPasswordExpirationDay - Math.Abs(DateDiff(DateInterval.Day, dsUsersData(0).LastPasswordChange, Now.Date)) <= 7 Then
                                XtraMessageBox.Show("Your password will expire in " & CStr(iPasswordExpirationDay - Math.Abs(DateDiff(DateInterval.Day, dsUsersData(0).LastPasswordChange, Now.Date))) & " day(s)." & vbCrLf & "Please consider changing your password.", MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            End If
                        End If
                    End If
                End If
            End If

            BgWNotification.RunWorkerAsync()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Delegate Sub SetEnable(ByVal Value As Boolean)
    ''' <summary>
    ''' Enables or disables the whole form and sets the arrow or wait cursor; a call from another
    ''' thread is re-sent through Invoke so the change is made on the UI thread.
    ''' </summary>
    Public Sub SetEnableValue(ByVal Value As Boolean)
        If Me.InvokeRequired Then
            Me.Invoke(New SetEnable(AddressOf SetEnableValue), Value)
        Else
            Me.Enabled = Value
            If Value Then
                Me.Cursor = Cursors.Arrow
            Else
                If Me.Cursor <> Cursors.WaitCursor Then Me.Cursor = Cursors.WaitCursor
            End If
        End If
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Saves the right-clicked item as a quick access ("QA") dashboard row for the current user
    ''' with sort index 0, then reloads the dashboard of the main child form.
    ''' </summary>
    Private Sub BiAddToQA_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            Dim dsFavourite As New RS_Setting.dsClSecurity._User_DashBoardDataTable
            Dim newUD As RS_Setting.dsClSecurity._User_DashBoardRow
            newUD = dsFavourite.New_User_DashBoardRow
            newUD.U_ID = SecurityManager.CurrentUser.U_ID
            newUD.qItemID = m_sSelectedFavItem
            newUD.DashBoard_Type = "QA"
            newUD.SortingIndex = 0
            newUD.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
            newUD.KeyInBy = SecurityManager.CurrentUser.U_ID
            dsFavourite.Rows.Add(newUD)
            FendarenServices.SettingService.Update_User_DashBoard(dsFavourite)
            ' The dashboard control is reached by taking the first control three levels deep
            ' inside the child named FormRadarPortFolioMain, so this depends on that nesting.
            TryCast(Me.MdiChildren.SingleOrDefault(Function(r)
                                                       Return r.Name = "FormRadarPortFolioMain"
                                                   End Function).Controls(0).Controls(0).Controls(0), UcRPMain).LoadDashboard()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' The handlers from here on each create a new user control and pass it, with a caption, to the
    ''' main child form's AddUC.
    ''' </summary>
    Private Sub BtnRPSetDAM_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRPSetDAM.ItemClick
        Try
            Dim myUc As New UcUserFundGrpList
            FormRadarPortFolioMain.AddUC(myUc, "Data Access Management")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRFFXOrder_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRFFXOrder.ItemClick
        Try
            Dim myUc As New UcRPFXOrder
            FormRadarPortFolioMain.AddUC(myUc, "Foreign Exchange Order")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try


    End Sub

    ''' <summary>
    ''' Same control as BtnRFFXDealEntry_ItemClick but with the flag set to False, paired with the
    ''' back office caption.
    ''' </summary>
    Private Sub BtnRPFXDealEntry_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRPFXDealEntry.ItemClick
        Try
            Dim myUc As New UcRPFXDealEntry()
            myUc.Set_Flag(False)
            FormRadarPortFolioMain.AddUC(myUc, "Foreign Exchange Deal Entry - Back Office")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try


    End Sub

    ''' <summary>
    ''' Flag True selects the non back office variant of the deal entry control.
    ''' </summary>
    Private Sub BtnRFFXDealEntry_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRFFXDealEntry.ItemClick
        Try
            Dim myUc As New UcRPFXDealEntry()
            myUc.Set_Flag(True)
            FormRadarPortFolioMain.AddUC(myUc, "Foreign Exchange Deal Entry")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' No Handles clause, so this runs only if it is attached to an event elsewhere.
    ''' </summary>
    Private Sub BtnRPCcyForward_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            Dim myUc As New UcRPCurrencyForward()
            FormRadarPortFolioMain.AddUC(myUc, "Foreign Exchange Forward")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRPCcyFwdBO_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRPCcyFwdBO.ItemClick
        Try
            Dim myUc As New UcRPCurrencyForwardBO()
            FormRadarPortFolioMain.AddUC(myUc, "Currency Forward Deal Entry")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Opens the cycle sequence form as a modal dialog instead of adding a control to the main
    ''' child.
    ''' </summary>
    Private Sub BtnRPCycleSeq_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPCycleSeq.ItemClick
        Try


            Dim pFrm As New FormCycleSequence
            pFrm.ShowDialog()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub BtnRpInstruction_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPInstruction.ItemClick
        Try
            Dim myUc As New UCInstruction
            FormRadarPortFolioMain.AddUC(myUc, "Instruction")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRPPriceChange_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPPriceChange.ItemClick
        Try
            Dim myUc As New UcRPPriceChangeCheck
            FormRadarPortFolioMain.AddUC(myUc, "Price Change Check")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Opens the payment reference control through the same AddUC path as the other menu handlers.
    ''' </summary>
    Private Sub BtnRPTranFunPREntry_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPTranFunPREntry.ItemClick
        Try
            Dim uc As New UcRPPaymentReference
            FormRadarPortFolioMain.AddUC(uc, "Payment Reference")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
