' Declares the child controls of a DevExpress user control: a top panel, a group box, two grid
' columns, a right-hand navigation bar, an Excel button, a price chart and two labels; it also
' releases its component container when the control is disposed.
Imports FendarenServiceRef
Imports ObreRo.Clshyperlink
Imports FendarenServiceRef.RS_RadarCash
Imports FendarenServiceRef.RS_RadarStock
Imports FendarenCommonLib.Data
Imports Newtonsoft.Json
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UcRPFundView
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any method of this class subscribe to these controls' events through a
    ''' Handles clause.
    ''' </summary>
    Friend WithEvents PnTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GrpFundGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GvColStockCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NavBarRight As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroupMain As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarGroupContainerMain As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents GvColStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ChartPrice As DevExpress.XtraCharts.ChartControl
    Friend WithEvents LblFundGrpValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblFundGrp As DevExpress.XtraEditors.LabelControl

    Dim m_ProductType As String
    Private CellValueAsset As String

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing unless something was added to the container, and AndAlso skips
        ' the Dispose call in that case.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base cleanup runs on every call, including when disposing is False and managed
        ' members are left alone.
        MyBase.Dispose(disposing)
    End Sub

End Class
