' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Ribbon.RibbonForm (a Form that hosts a ribbon).
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Ribbon
    Public Class RibbonForm
        Inherits DevExpress.XtraEditors.XtraForm

        Private m_Ribbon As RibbonControl

        ' The ribbon on this form: the one set, or else the first RibbonControl among its controls.
        Public Property Ribbon As RibbonControl
            Get
                If m_Ribbon Is Nothing Then
                    For Each c As Control In Controls
                        If TypeOf c Is RibbonControl Then Return DirectCast(c, RibbonControl)
                    Next
                End If
                Return m_Ribbon
            End Get
            Set(value As RibbonControl)
                m_Ribbon = value
            End Set
        End Property

        Public Property StatusBar As RibbonStatusBar
    End Class
End Namespace
