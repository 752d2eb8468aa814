Imports System.ComponentModel
Imports FendarenHelper.Language
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing
Imports ObreRo.FendarenServiceRef.RS_DBService
Imports FendarenOneLib.FendarenClass
Imports ObreRo.Common
Imports ObreRo.FendarenServiceRef.RS_Fund
Imports ObreRo.FendarenServiceRef.RS_LimitEngine
Imports ObreRo.FendarenServiceRef.RS_CashService
Imports ObreRo.FendarenServiceRef.RS_RadarCash
Imports System.Math
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UcRCFoCashPlacementEdit
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Designer components are released only on an explicit Dispose call. During finalization
        ' they may already have been collected, so they must not be touched then.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on every path, including when components is Nothing, so the control's
        ' own handle and child controls are always released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#Region "Initialization"

    ''' <summary>
    ''' Both business dates hold DateTime.MinValue until assigned, so any comparison made before
    ''' they are set sees the earliest possible date.
    ''' </summary>
    Dim dtBizDate As DateTime
    Dim dtLstBizDate As DateTime
    ''' <summary>
    ''' Starts as False until set.
    ''' </summary>
    Dim breachMode As Boolean

#End Region

End Class
