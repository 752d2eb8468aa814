' Declares the designer-side part of a DevExpress XtraUserControl, which holds the designer's
' component container and releases it when the control is disposed.
Imports FendarenCommonLib.FendarenColumnDef
Imports FendarenCommonLib.FendarenConstants
Imports FendarenCommonLib.FendarenConstants.FendarenActionType
Imports FendarenCommonLib.FendarenConstants.FendarenCashProjectionMethod
Imports FendarenCommonLib.FendarenConstants.FendarenDateRange
Imports FendarenCommonLib.FendarenConstants.FendarenDateType
Imports FendarenCommonLib.FendarenConstants.FendarenDefaultConfig
Imports FendarenCommonLib.FendarenReportType
Imports FendarenMultiLingual
Imports DevExpress.XtraVerticalGrid
Imports DevExpress.XtraVerticalGrid.Rows
Imports FendarenServiceRef.RS_RadarCash.DsProCashXMLTableAdapters
Imports System.Diagnostics.CodeAnalysis
Imports FendarenCommonLib
Imports DevExpress.XtraBars
Imports FendarenCommonLib.FendarenConstants.FendarenCashType
Imports DevExpress.XtraEditors.Container
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Spreadsheet
Imports FendarenCommonLib.FendarenConstants.FendarenFixedIncomeProjectionMethod
Imports FendarenCommonLib.FendarenValidation
Imports FendarenServiceRef.RS_RadarCash.DsProCshFo
Imports Newtonsoft.Json

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class UCRCFundBankDetails
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned components are released only on an explicit Dispose (disposing True), not during
        ' finalization, when managed objects may already be gone; the Nothing check covers a
        ' control whose container was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, whatever disposing is and whether components exists,
        ' so base control cleanup is never skipped.
        MyBase.Dispose(disposing)
    End Sub

End Class
