' Designer-side part of a DevExpress user control that declares two grid columns, an upload button
' and two private fields, and releases its component container on disposal.
Imports DevExpress.Utils
Imports DevExpress.XtraSpreadsheet.Model
Imports DevExpress.Spreadsheet
Imports System.Data
Imports DevExpress.XtraEditors.Repository
Imports FendarenControls

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UCRCOmnibusPlacement
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, not from finalization, and
        ' the container can be Nothing when no components were added.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in every case, so the base control still frees its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvRemark As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnExcelUpload As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' Class-level Dim is Private and starts False.
    ''' </summary>
    Dim breachMode As Boolean

    ''' <summary>
    ''' Starts as Nothing until a table is assigned.
    ''' </summary>
    Dim PlacedTransDT As DataTable

End Class
