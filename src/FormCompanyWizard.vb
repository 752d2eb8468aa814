' Runs a three-page wizard (welcome, company details, completion) that either creates a company
' record or edits the one whose ID was passed to SetCompanyID before the form loaded. On load, a
' non-empty ID fetches the company table from the common service and copies its first row into the
' editors. An empty ID leaves the ID editor open for a new entry. Lookup editors fill their lists
' on demand through LoadCMB, and the state and city lists need their parent editor filled first.
' Finish copies the editors back into a row of DTCompany and sends the whole table to the service,
' while the counter i lets one page change through per Next or Prev click.
Imports DevExpress.Utils
Imports System
Imports System.IO
Imports System.Data.SqlClient
Imports FendarenServiceRef
Imports FendarenCommonLib
Imports System.Runtime.InteropServices
Imports DevExpress.XtraEditors
Imports System.Drawing
Imports DevExpress.XtraVerticalGrid

Public Class FormCompanyWizard
    ''' <summary>
    ''' Page-change gate shared by the wizard handlers: SelectedPageChanging lets a change through
    ''' only while it is below 1 and then raises it, and the Next and Prev handlers lower it back to
    ''' 0.
    ''' </summary>
    Private i As Integer = 0
    ''' <summary>
    ''' Empty means create mode and any other value means edit mode. It is read on Load and again
    ''' twice in UpdateCompany, so it must not change between them.
    ''' </summary>
    Private m_strCompanyID As String = ""

    ''' <summary>
    ''' In edit mode this holds the table returned by the service, and row 0 is edited in place. In
    ''' create mode it starts empty and gets the new row added on Finish.
    ''' </summary>
    Private DTCompany As New RS_SDFCommon.dsSDFCommon.aaAAACompanySdfDataTable


    ''' <summary>
    ''' Sets every caption, page text and tooltip from MYLanguage. It must run after
    ''' InitializeComponent, because it writes to the designer-created controls.
    ''' </summary>
    Private Sub ApplyUIText()
        LblCompanyID.Text = MYLanguage.Lbl_CompanyId
        LblCompanyCode.Text = MYLanguage.Lbl_CompanyCode
        LblCompanyName.Text = MYLanguage.Lbl_CompanyName
        LblRegisterNo.Text = MYLanguage.Lbl_RegisterNo
        LblBusinessType.Text = MYLanguage.Lbl_BusinessType
        LblCountry.Text = MYLanguage.Lbl_Country
        LblState.Text = MYLanguage.Lbl_State
        LblCity.Text = MYLanguage.Lbl_City
        LblAddress.Text = MYLanguage.Lbl_Address
        LblCompanyLogo.Text = MYLanguage.Lbl_CompanyLogo
        LblTel.Text = MYLanguage.Lbl_Telephone
        LblFax.Text = MYLanguage.Lbl_Fax
        LblEmail.Text = MYLanguage.Lbl_Email
        LblWebsite.Text = MYLanguage.Lbl_Website
        LblPostcode.Text = MYLanguage.Lbl_PostalCode
        LblTIN.Text = MYLanguage.Lbl_TIN
        LblSSTNo.Text = MYLanguage.Lbl_SSTNo
        LblRegistrationNo.Text = MYLanguage.Lbl_RegistrationNo
        LblMSICCode.Text = MYLanguage.Lbl_MSICCode
        LblClassficationCode.Text = MYLanguage.Lbl_ClassficationCode
        LblTaxType.Text = MYLanguage.Lbl_TaxType
        LblAddress2.Text = MYLanguage.Lbl_Address2
        LblAddress3.Text = MYLanguage.Lbl_Address3
        LblStateCode.Text = MYLanguage.Lbl_StateCode

        LblCountryCode.Text = MYLanguage.Lbl_CountryCode

        Me.Text = MYLanguage.Str_CompanyWizard
        WelcomeWizardPage.Text = MYLanguage.Str_WelcomeToCompanyWizard
        WelcomeWizardPage.IntroductionText = MYLanguage.Str_StockSecWizardIntro
        WelcomeWizardPage.ProceedText = MYLanguage.Str_NextPage
        CompanyMainPage.Text = MYLanguage.Hdr_CompanyInfo
        CompanyMainPage.DescriptionText = MYLanguage.Hdr_CompanyInfoDescription
        grpCompany.Text = MYLanguage.Hdr_CompanyInfo
        CompletionWizardPage.Text = MYLanguage.Hdr_CompletionWizardPage
        CompletionWizardPage.FinishText = MYLanguage.Str_WizCompleteFinish
        CompletionWizardPage.ProceedText = MYLanguage.Str_Tosavethechangesclickfinish

        txtCompanyID.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_CompanyId, MYLanguage.Stc_CompanyIdNew)
        txtCompanyCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_CompanyCode, MYLanguage.Stc_CompanyCode)
        txtCompanyName.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_CompanyName, MYLanguage.Stc_CompanyName)
        txtRegisterNo.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_CompanyRegisterNo, MYLanguage.Stc_CompanyRegisterNo)
        txtBizType.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_CompanyBizType, MYLanguage.Stc_CompanyBizType)
        CmbCountryID.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Country, MYLanguage.Stc_Country)
        CmbState.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_State, MYLanguage.Stc_State)
        CmbCity.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_City, MYLanguage.Stc_City)
        txtAddress.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Address, MYLanguage.Stc_Address)
        btnCompanyLogo.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_CompanyLogo, MYLanguage.Stc_CompanyLogo)
        txtTelNo.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Tel, MYLanguage.Stc_Tel)
        txtFaxNo.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Fax, MYLanguage.Stc_Fax)
        txtEmail.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Email, MYLanguage.Stc_Email)
        txtWebsite.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Website, MYLanguage.Stc_Website)
        txtPostcode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_PostalCode, MYLanguage.Stc_PostalCode)
        txtAddress2.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Address2, MYLanguage.Stc_Address2)
        txtAddress3.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Address3, MYLanguage.Stc_Address3)

        CmbEIState.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_StateCode, MYLanguage.Stc_StateCode)
        CmbCountryCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_CountryCode, MYLanguage.Stc_CountryCode)

    End Sub
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Captions are applied before the handlers are attached, so no lookup event can run
        ' against unlabelled controls.
        ApplyUIText()
        ' Add any initialization after the InitializeComponent() call.
        AddHandler CmbCountryID.ButtonPressed, New DevExpress.XtraEditors.Controls.ButtonPressedEventHandler(AddressOf CmbControl_ButtonPressed)
        AddHandler CmbState.ButtonPressed, New DevExpress.XtraEditors.Controls.ButtonPressedEventHandler(AddressOf CmbControl_ButtonPressed)
        AddHandler CmbCity.ButtonPressed, New DevExpress.XtraEditors.Controls.ButtonPressedEventHandler(AddressOf CmbControl_ButtonPressed)

        AddHandler CmbCountryID.ProcessNewValue, New DevExpress.XtraEditors.Controls.ProcessNewValueEventHandler(AddressOf CmbControl_ProcessNewValue)
        AddHandler CmbState.ProcessNewValue, New DevExpress.XtraEditors.Controls.ProcessNewValueEventHandler(AddressOf CmbControl_ProcessNewValue)
        AddHandler CmbCity.ProcessNewValue, New DevExpress.XtraEditors.Controls.ProcessNewValueEventHandler(AddressOf CmbControl_ProcessNewValue)

        AddHandler CmbEIState.ProcessNewValue, New DevExpress.XtraEditors.Controls.ProcessNewValueEventHandler(AddressOf CmbControl_ProcessNewValue)
        AddHandler CmbCountryCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        AddHandler CmbEIState.ButtonPressed, New DevExpress.XtraEditors.Controls.ButtonPressedEventHandler(AddressOf CmbControl_ButtonPressed)
        AddHandler CmbCountryCode.ButtonPressed, New DevExpress.XtraEditors.Controls.ButtonPressedEventHandler(AddressOf CmbControl_ButtonPressed)

        ' The logo editor's button opens the file picker through BrowseHandler. The chosen path
        ' stays in this editor's Text until UpdateCompany reads it.
        AddHandler btnCompanyLogo.ButtonClick, New DevExpress.XtraEditors.Controls.ButtonPressedEventHandler(AddressOf BrowseHandler)

        AddHandler CmbEIMSIC.ProcessNewValue, New DevExpress.XtraEditors.Controls.ProcessNewValueEventHandler(AddressOf CmbControl_ProcessNewValue)
        AddHandler CmbEIMSIC.ButtonPressed, New DevExpress.XtraEditors.Controls.ButtonPressedEventHandler(AddressOf CmbControl_ButtonPressed)

        AddHandler CmbEITaxType.ProcessNewValue, New DevExpress.XtraEditors.Controls.ProcessNewValueEventHandler(AddressOf CmbControl_ProcessNewValue)
        AddHandler CmbEITaxType.ButtonPressed, New DevExpress.XtraEditors.Controls.ButtonPressedEventHandler(AddressOf CmbControl_ButtonPressed)

        AddHandler CmbEIClassification.ProcessNewValue, New DevExpress.XtraEditors.Controls.ProcessNewValueEventHandler(AddressOf CmbControl_ProcessNewValue)
        AddHandler CmbEIClassification.ButtonPressed, New DevExpress.XtraEditors.Controls.ButtonPressedEventHandler(AddressOf CmbControl_ButtonPressed)
    End Sub
    ''' <summary>
    ''' Maps the upper-cased control name to a list source key for QuickCMBLoad. v_sKey is forwarded
    ''' unchanged and is Nothing when the ellipsis opens the list. A name that matches no case loads
    ''' nothing.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            Select Case UCase(v_ObjCmb.Name)
                Case Is = "CMBCOUNTRYID"
                    QuickCMBLoad("COUNTRYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case Is = "CMBSTATE"
                    ' The state list is loaded with the country editor's current value, so a
                    ' country must already be chosen. The callers check this before calling.
                    QuickCMBLoad("STATESDF", v_ObjCmb, v_sKey, CmbCountryID.EditValue.ToString(), Nothing, Nothing, Nothing, 0, 0)
                Case Is = "CMBCITY"
                    ' The city list depends on the selected state in the same way that the state
                    ' list depends on the country.
                    QuickCMBLoad("CITYSDF", v_ObjCmb, v_sKey, CmbState.EditValue.ToString(), Nothing, Nothing, Nothing, 0, 0)
                Case Is = "CMBEISTATE"
                    QuickCMBLoad("EINVOICESTATE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case Is = "CMBCOUNTRYCODE"
                    QuickCMBLoad("EINVOICECOUNTRY", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case Is = "CMBEIMSIC"
                    QuickCMBLoad("MSICCODE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case Is = "CMBEICLASSIFICATION"
                    QuickCMBLoad("CLASSIFICATIONCODE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case Is = "CMBEITAXTYPE"
                    QuickCMBLoad("TAXTYPE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            ' The shared error pattern: the exception goes to the PresentationPolicy handler and
            ' is rethrown only when that handler returns True. Otherwise it is swallowed and the
            ' method simply ends.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The ellipsis button loads the editor's list and opens it. The plus button opens a new-record
    ''' wizard, and only the country, state and city editors react to plus.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                Select Case UCase(sender.Name)

                    Case Is = "CMBSTATE"
                        ' Refuses to load states until a country is chosen, because LoadCMB would
                        ' read the empty country value. The popup is not opened in that case.
                        If CmbCountryID.EditValue = Nothing Then
                            MessageBox.Show(MYLanguage.Str_SelectCountry1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Else
                            LoadCMB(sender)
                            sender.ShowPopup()
                        End If
                    Case Is = "CMBCITY"
                        If CmbState.EditValue = Nothing Then
                            MessageBox.Show(MYLanguage.Str_SelectState1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Else
                            LoadCMB(sender)
                            sender.ShowPopup()
                        End If
                    Case Is = "CMBEISTATE"
                        LoadCMB(sender)
                        sender.ShowPopup()
                    Case Is = "CMBCMBCOUNTRYCODE"
                        LoadCMB(sender)
                        sender.ShowPopup()
                    Case Is = "CMBEIMSIC"
                        LoadCMB(sender)
                        sender.ShowPopup()
                    Case Is = "CMBEICLASSIFICATION"
                        LoadCMB(sender)
                        sender.ShowPopup()
                    Case Is = "CMBEITAXTYPE"
                        LoadCMB(sender)
                        sender.ShowPopup()
                    ' Any editor not named above, including the country editor, loads its list
                    ' without a key and opens it.
                    Case Else
                        LoadCMB(sender)
                        sender.ShowPopup()
                End Select

            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus Then
                Select Case UCase(sender.Name)
                    Case Is = "CMBCOUNTRYID"
                        ' The list is not refreshed after the new-record wizard. The new country,
                        ' state or city appears the next time the ellipsis is pressed.
                        AutoWizard.ShowNewRecord("IaaAAACountrySdf")
                    Case Is = "CMBSTATE"
                        AutoWizard.ShowNewRecord("IaaAAAStateSdf")
                    Case Is = "CMBCITY"
                        AutoWizard.ShowNewRecord("IaaAAACitySdf")
                End Select
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Handles text typed into a lookup that is not in its list. Empty text is ignored. State and
    ''' city keep the same parent checks as the ellipsis path.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                Select Case UCase(sender.Name)
                    Case Is = "CMBSTATE"
                        If CmbCountryID.EditValue = Nothing Then
                            MessageBox.Show(MYLanguage.Str_SelectCountry1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Else
                            ' Unlike the ellipsis path, the typed text is passed on as the key, so
                            ' the reload is made with what the user entered.
                            LoadCMB(sender, sender.text)
                            sender.ShowPopup()
                        End If
                    Case Is = "CMBCITY"
                        If CmbState.EditValue = Nothing Then
                            MessageBox.Show(MYLanguage.Str_SelectState1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Else
                            LoadCMB(sender, sender.text)
                            sender.ShowPopup()
                        End If
                    Case Is = "CMBSTATECODE"
                        LoadCMB(sender)
                        sender.ShowPopup()
                    Case Is = "CMBCMBCOUNTRYCODE"
                        LoadCMB(sender)
                        sender.ShowPopup()
                    Case Is = "CMBMSIC"
                        LoadCMB(sender)
                        sender.ShowPopup()
                    Case Is = "CMBCLASSIFICATION"
                        LoadCMB(sender)
                        sender.ShowPopup()
                    Case Is = "CMBTAXTYPE"
                        LoadCMB(sender)
                        sender.ShowPopup()
                    ' Editors that reach this branch reload with the typed text as key. The named
                    ' branches above reload without a key.
                    Case Else
                        LoadCMB(sender, sender.text)
                        sender.ShowPopup()
                End Select
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    'Code For Company

    Public Sub SetCompanyID(ByVal v_strCompanyID As String)
        ' Must be called before the form loads, because Load reads the ID once to choose between
        ' edit and create mode.
        m_strCompanyID = v_strCompanyID
    End Sub

    Private Sub FormCompanyWizard_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            ' In edit mode the ID editor is disabled, so the key of an existing company cannot be
            ' changed and saved over.
            If m_strCompanyID <> "" Then
                ' LoadCompanyData reads only row 0 of the returned table, so it expects the
                ' service to return at least one row for this ID.
                DTCompany = FendarenServices.SDFCommonService.GetCompanyByID(m_strCompanyID)
                LoadCompanyData()
                txtCompanyID.Enabled = False
            Else
                txtCompanyID.Enabled = True
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If


        End Try





    End Sub

    ''' <summary>
    ''' UpdateCompany runs before the confirmation message. The wizard itself decides whether to
    ''' close after this handler returns, because e.Cancel is left untouched.
    ''' </summary>
    Private Sub WizardControl_FinishClick(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles WizardControl.FinishClick

        Try
            UpdateCompany()
            MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Clears the gate on the welcome page. On the company page it clears the gate only when the
    ''' property grid validates. Example: leaving the welcome page sets i to 1. On the company page,
    ''' a failing Validate leaves i at 1, so the following page change is cancelled and the user
    ''' stays put. A passing Validate sets i to 0, and the change then raises it back to 1.
    ''' </summary>
    Private Sub WizardControl_NextClick(sender As Object, e As DevExpress.XtraWizard.WizardCommandButtonClickEventArgs) Handles WizardControl.NextClick
        Try

            Select Case e.Page.Name
                Case Is = "WelcomeWizardPage"
                    If i = 1 Then
                        i = 0
                    End If
                Case Is = "CompanyMainPage"
                    If dvpCompany.Validate Then
                        If i = 1 Then
                            i = 0
                        End If
                    End If
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Going back needs no validation, so the gate is always cleared and one backward change can
    ''' pass.
    ''' </summary>
    Private Sub WizardControl_PrevClick(sender As Object, e As DevExpress.XtraWizard.WizardCommandButtonClickEventArgs) Handles WizardControl.PrevClick
        Try
            i = 0
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Lets one page change through and then blocks further changes until a Next or Prev handler
    ''' resets i.
    ''' </summary>
    Private Sub WizardControl_SelectedPageChanging(sender As Object, e As DevExpress.XtraWizard.WizardPageChangingEventArgs) Handles WizardControl.SelectedPageChanging
        Try
            If i < 1 Then
                i += 1
            Else
                e.Cancel = True
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Opens a file picker. Cancelling leaves FileName empty and shows the invalid-image message.
    ''' </summary>
    Private Sub BrowseHandler(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim dlgLogo As New OpenFileDialog

            dlgLogo.ShowDialog()

            ' A chosen file must load as an image before its path is kept and previewed. A file
            ' that fails the check leaves the previous path and preview in place.
            If dlgLogo.FileName <> "" AndAlso IsValidImage(dlgLogo.FileName) = "True" Then
                ' The path written here is what UpdateCompany reads. It replaces the "[Loaded]"
                ' marker, so a new logo is read from disk on Finish.
                CType(sender, ButtonEdit).Text = dlgLogo.FileName
                Dim bytes As Byte() = ReadFile(dlgLogo.FileName)
                ' The preview is built from bytes copied into memory, so the displayed image does
                ' not keep the file open.
                Dim imgstream As New IO.MemoryStream(bytes)
                picCompanyLogo.Image = System.Drawing.Image.FromStream(imgstream)
            Else
                MessageBox.Show(MYLanguage.Str_InvalidImage, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Loads the file once to prove GDI+ can decode it and disposes the image at once, so the file
    ''' is not left locked. Only OutOfMemoryException is mapped to False. A missing or unreadable
    ''' file throws and is handled by the caller's policy.
    ''' </summary>
    Private Function IsValidImage(ByVal filename As String) As Boolean
        Try
            System.Drawing.Image.FromFile(filename).Dispose()
        Catch ex As OutOfMemoryException
            ' Image.FromFile throws an OutOfMemoryException 
            ' if the file does not have a valid image format or 
            ' GDI+ does not support the pixel format of the file.
            '
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Copies row 0 of DTCompany into the editors. The lookup editors take the stored IDs through
    ''' SetMyValue, and the text editors take the column values, most of them converted with
    ''' ToString.
    ''' </summary>
    Private Sub LoadCompanyData()
        Dim oBinStream As New ADODB.Stream
        Try

            txtCompanyID.EditValue = DTCompany(0).qCompanyID
            txtCompanyCode.EditValue = DTCompany(0).CompanyCode
            txtCompanyName.EditValue = DTCompany(0).CompanyName
            txtRegisterNo.EditValue = DTCompany(0).RegisterRef
            txtBizType.EditValue = DTCompany(0).BizType

            ' Country, state and city are set in parent-to-child order, which matches the order
            ' their lists depend on each other.
            CmbCountryID.SetMyValue(DTCompany(0).qCountryID.ToString)
            CmbState.SetMyValue(DTCompany(0).qStateID.ToString)
            CmbCity.SetMyValue(DTCompany(0).qCityID.ToString)

            txtAddress.EditValue = DTCompany(0).Address
            txtPostcode.EditValue = DTCompany(0).PostCode.ToString
            txtTelNo.EditValue = DTCompany(0).Tel.ToString
            txtFaxNo.EditValue = DTCompany(0).Fax.ToString
            txtEmail.EditValue = DTCompany(0).Email.ToString
            txtWebsite.EditValue = DTCompany(0).Website.ToString
            TxtTIN.EditValue = DTCompany(0).TIN.ToString
            TxtRegistrationNo.EditValue = DTCompany(0).RegistrationNo.ToString
            TxtSSTNo.EditValue = DTCompany(0).SSTNo.ToString

            ' The MSIC, classification and tax type codes are set as stored, without ToString or
            ' trimming. UpdateCompany trims these three on save.
            CmbEIMSIC.SetMyValue(DTCompany(0).MSICCode)
            CmbEIClassification.SetMyValue(DTCompany(0).ClassficationCode)
            CmbEITaxType.SetMyValue(DTCompany(0).TaxType)

            ' The row's Address1 and Address2 columns feed the second and third address editors.
            ' UpdateCompany writes them back with the same offset.
            txtAddress2.EditValue = DTCompany(0).Address1
            txtAddress3.EditValue = DTCompany(0).Address2
            CmbEIState.SetMyValue(DTCompany(0).StateCode.ToString)
            CmbCountryCode.SetMyValue(DTCompany(0).CountryCode.ToString)

            ' A missing or unreadable logo throws here, so the other fields are loaded before
            ' it.
            Dim bytes As Byte() = DTCompany(0).CompanyLogo

            Dim imgstream As New IO.MemoryStream(bytes)
            picCompanyLogo.Image = System.Drawing.Image.FromStream(imgstream)

            ' This marker tells UpdateCompany to keep the stored logo bytes rather than read a
            ' file path. Choosing a new file in BrowseHandler replaces it.
            btnCompanyLogo.Text = "[Loaded]"

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try


    End Sub

    ''' <summary>
    ''' Writes the editors into a row and saves the whole table through the common service. Create
    ''' mode builds a new row, and edit mode changes row 0 in place.
    ''' </summary>
    Private Sub UpdateCompany()
        Try
            Dim DrenewCompany As RS_SDFCommon.dsSDFCommon.aaAAACompanySdfRow


            If m_strCompanyID = "" Then
                DrenewCompany = DTCompany.NewaaAAACompanySdfRow()
            Else
                DrenewCompany = DTCompany(0)
            End If

            DrenewCompany.qCompanyID = txtCompanyID.Text
            DrenewCompany.CompanyCode = txtCompanyCode.Text
            DrenewCompany.CompanyName = txtCompanyName.Text
            DrenewCompany.RegisterRef = txtRegisterNo.Text
            DrenewCompany.BizType = txtBizType.Text
            DrenewCompany.Address = txtAddress.Text

            ' City, state and country are saved from the lookup editors' Text, while the codes
            ' further down are saved from EditValue.
            DrenewCompany.qCityID = CmbCity.Text
            DrenewCompany.PostCode = txtPostcode.Text
            DrenewCompany.qStateID = CmbState.Text
            DrenewCompany.qCountryID = CmbCountryID.Text
            DrenewCompany.Tel = txtTelNo.Text
            DrenewCompany.Fax = txtFaxNo.Text
            DrenewCompany.Email = txtEmail.Text
            DrenewCompany.Website = txtWebsite.Text

            ' The logo bytes are replaced only when the editor holds a path instead of the
            ' "[Loaded]" marker. Otherwise the bytes already in the row are kept.
            If btnCompanyLogo.Text <> "[Loaded]" Then
                Dim bytes As Byte() = ReadFile(btnCompanyLogo.Text)
                DrenewCompany.CompanyLogo = bytes
            End If

            ' The entry date comes from the service's clock and the entry user from the current
            ' session, and both are overwritten on every save, edits included.
            DrenewCompany.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
            DrenewCompany.KeyInBy = SecurityManager.CurrentUser.U_ID
            ' LogoPath is always written empty, and the logo travels only as bytes in CompanyLogo.
            DrenewCompany.LogoPath = ""
            ' Free-text tax fields are trimmed, and a Nothing Text is stored as an empty string
            ' rather than a null.
            DrenewCompany.TIN = If(TxtTIN.Text IsNot Nothing, TxtTIN.Text.Trim(), "")
            DrenewCompany.RegistrationNo = If(TxtRegistrationNo.Text IsNot Nothing, TxtRegistrationNo.Text.Trim(), "")
            DrenewCompany.SSTNo = If(TxtSSTNo.Text IsNot Nothing, TxtSSTNo.Text.Trim(), "")
            ' The three e-invoice codes take the editors' values trimmed, and an editor with no
            ' value stores an empty string.
            DrenewCompany.MSICCode = If(CmbEIMSIC.EditValue IsNot Nothing, CmbEIMSIC.EditValue.Trim(), "")
            DrenewCompany.ClassficationCode = If(CmbEIClassification.EditValue IsNot Nothing, CmbEIClassification.EditValue.Trim(), "")
            DrenewCompany.TaxType = If(CmbEITaxType.EditValue IsNot Nothing, CmbEITaxType.EditValue.Trim(), "")
            DrenewCompany.Address1 = txtAddress2.Text
            DrenewCompany.Address2 = txtAddress3.Text
            DrenewCompany.StateCode = CmbEIState.Text
            DrenewCompany.CountryCode = CmbCountryCode.Text

            ' Only the new row is added. In edit mode row 0 already belongs to DTCompany, and
            ' DataTable.Rows.Add throws for a row that already belongs to a table.
            If m_strCompanyID = "" Then
                DTCompany.Rows.Add(DrenewCompany)
            End If
            ' The whole table is sent to the service, whose row states tell an insert from an
            ' update.
            FendarenServices.SDFCommonService.UpdateCompany(DTCompany)


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Reads a whole file into a byte array. The length is taken from FileInfo, and exactly that
    ''' many bytes are requested.
    ''' </summary>
    Private Function ReadFile(ByVal sPath As String) As Byte()

        Dim objInfo As New FileInfo(sPath)
        Dim sng As Long
        sng = objInfo.Length
        ' Initialize the stream to read the image file.
        Using FStream As New FileStream(sPath, FileMode.Open, FileAccess.Read)
            Using reader As New BinaryReader(FStream)
                ' Files larger than Integer.MaxValue bytes make CInt throw OverflowException. Both
                ' Using blocks close the file even though the method returns from inside them.
                Return reader.ReadBytes(CInt(sng))
            End Using
        End Using

    End Function

End Class
