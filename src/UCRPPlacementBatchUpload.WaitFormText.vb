' Updates the caption and description shown on the default DevExpress wait form, and passes any
' failure to the presentation exception policy.
Imports RiskTreatyRefs
Imports FendarenMultilingual.MultilingualIntf
Imports System.Web
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraSplashScreen
Imports ObreRo.Cls_Binding
Imports DevExpress.XtraEditors
Partial Public Class UCRPPlacementBatchUpload
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub SetWaitFormText(v_sCaption As String, Optional v_sDesc As String = "")
        Try
            Global.DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            ' The suffix is always appended, so callers pass only the leading description text.
            Global.DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription(v_sDesc + " Please wait...")
        Catch ex As Exception
            ' Rethrows only when the policy asks for it; otherwise the failure is swallowed and
            ' the caller continues.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
