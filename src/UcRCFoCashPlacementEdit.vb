' Designer-side part of a DevExpress user control that releases the designer's component container
' on disposal and declares a private Boolean flag.
Imports System.ComponentModel
Imports FendarenHelper.Language
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing
Imports FendarenServiceRef.RS_DBService
Imports FendarenOneLib.FendarenClass
Imports ObreRo.Common
Imports FendarenServiceRef.RS_Fund
Imports FendarenServiceRef.RS_LimitEngine
Imports FendarenServiceRef.RS_CashService
Imports FendarenServiceRef.RS_RadarCash
Imports System.Math
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UcRCFoCashPlacementEdit
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only an explicit Dispose call (disposing True) with an existing container releases the
        ' components; finalization skips this.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs in every case, after the container.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#Region "Initialization"

    ''' <summary>
    ''' Class-level Dim makes this private, and it starts as False.
    ''' </summary>
    Dim breachMode As Boolean

#End Region

End Class
