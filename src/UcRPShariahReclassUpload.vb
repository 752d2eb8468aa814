' Lets the user pick an SC or Index entry and start a Shariah reclass upload through a service
' call. The lookup combo is filled from the utility service each time its dropdown or ellipsis
' button is pressed. Clicking upload checks that an entry was chosen and shows a wait form while
' ImportShariahReclassTrn runs with that entry and the checkbox state. It then reports done or
' failed and clears the inputs. Every handler sends exceptions to ExceptionPolicy under
' "PresentationPolicy".
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Spreadsheet
Imports FendarenControls

Public Class UcRPShariahReclassUpload
    Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Initialize()
        ApplyUIText()
    End Sub
    ''' <summary>
    ''' Captions come from MYLanguage, so the visible text follows the loaded language resources
    ''' rather than designer values.
    ''' </summary>
    Private Sub ApplyUIText()
        LabelControl1.Text = MYLanguage.Lbl_SCorIndex
        BtnUploadReclass.Text = MYLanguage.Btn_UploadReclass

        GroupControl1.Text = MYLanguage.Str_UploadShariahReClassFile
        chkUpdAAASec.Text = MYLanguage.Str_UpdateStockSecurityStaticIslamicStatus
    End Sub

    ''' <summary>
    ''' Sets EditValue to an empty string, which is the value the upload handler treats as no
    ''' selection.
    ''' </summary>
    Private Sub Initialize()
        Try
            'Combo Initialize
            cmbSCIndex.Text = ""
            cmbSCIndex.EditValue = ""

            'Initialize Check Edit
            chkUpdAAASec.Checked = False

        Catch ex As Exception
            ' The policy decides whether the exception is swallowed or rethrown; only a True
            ' result rethrows it to the caller.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Puts the controls back into the same state as Initialize. It runs after each completed
    ''' upload attempt, whether it succeeded or failed.
    ''' </summary>
    Private Sub ReInitialize()
        Try
            'Combo Initialize
            cmbSCIndex.Text = ""
            cmbSCIndex.EditValue = ""

            'Initialize Check Edit
            chkUpdAAASec.Checked = False

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub comboControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs) Handles cmbSCIndex.ButtonPressed
        Try
            ' The list is reloaded on every press, so entries changed since the last open are
            ' picked up before the popup shows.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo OrElse e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCmbCtrl(sender)
                sender.showpopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub LoadCmbCtrl(ByVal v_ObjCtrl As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_skey As String = Nothing)
        Dim ctrlP As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = v_ObjCtrl.Properties
        Dim dt As New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
        Try
            ' Works by control name. A lookup edit with any other name gets no data and no error.
            Select Case v_ObjCtrl.Name
                Case "cmbSCIndex"
                    'SC or Index
                    dt = FendarenServices.UtilityService.GetLookUpData("SCIndex", String.Format("dbo.BoAAAShariahReClassUploadPdf", g_CurrentCompanyID), v_skey, "Active = 1", Nothing, Nothing)
                    SetCMB(v_ObjCtrl, dt, "SCIndex", "SC or Index", "100", 0, 0)

            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnUploadReclass_Click(sender As Object, e As EventArgs) Handles BtnUploadReclass.Click
        Try
            Const Process_Name As String = "Shariah_ReclassUpload"
            Dim msgDesc As String = ""
            Dim msgCode As String = ""

            Dim bIsValid As Boolean = False

            ' An empty EditValue means nothing was picked since the last reset, so the user gets
            ' an error and the service is never called.
            If cmbSCIndex.EditValue = "" Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Please select the SC or Index before clicking the Upload button", MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            'Centralized Try Catch
            ShowWaitForm(True)
            SetWaitFormText(MYLanguage.Str_UploadShariahFile)
            ' The wait form is closed in each branch before the message box appears, so the splash
            ' does not sit over the dialog.
            If FendarenServices.SDFSODEODService.ImportShariahReclassTrn(cmbSCIndex.EditValue, chkUpdAAASec.Checked, msgDesc, msgCode) Then
                ShowWaitForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(MYLanguage.Str_UploadShariahFileDone, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                ShowWaitForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(MYLanguage.Str_UploadShariahFileFailed, MYLanguage.Hdr_Failed, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            ReInitialize()


        Catch ex As Exception
            ' Closes the wait form on the exception path too, so a thrown service error does not
            ' leave the splash open.
            ShowWaitForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Function ValidateControl() As Boolean
        Try
            ValidateControl = True
            Exit Function
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

    Private Sub ShowWaitForm(ByVal bCaption As Boolean)
        Try
            If bCaption Then
                ' An open wait form is closed first, so repeated calls end with only one form
                ' showing.
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
            Else
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Call this only after ShowWaitForm(True), because SplashScreenManager.Default refers to the
    ''' form that is currently shown.
    ''' </summary>
    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional v_sDesc As String = "")
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            ' Always appends " Please wait...". With the default empty v_sDesc, the description
            ' becomes just " Please wait..." with a leading space.
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription(v_sDesc & " Please wait...")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
