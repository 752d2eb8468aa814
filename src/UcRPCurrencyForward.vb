' A designer-side partial class of a DevExpress user control that declares its text, check,
' calculator and combo editors, labels and grid columns, plus instance state: a DataTable, an
' Excel interop application reference, a Double, two strings and a Win32 import that maps a window
' handle to its thread and process ids.
Imports DevExpress.XtraPrinting.Native.ExportOptionsPropertiesNames
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraSpreadsheet.Model
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.XtraSpreadsheet.Forms
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraSpreadsheet.Forms.Dialogs
Imports DevExpress.XtraEditors.Controls
Imports System.Security.Claims
Imports System.Security
Imports System.Globalization.CultureInfo
Imports _Rootobject = ObreRo.EncryptDecryptModule._Rootobject

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class UcRPCurrencyForward
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents makes these controls visible to the whole assembly and lets methods bind
    ''' to their events through Handles clauses.
    ''' </summary>
    Friend WithEvents txtRefNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblRefNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkValCode As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtValCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblValCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GvValCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvRefNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblCloseRefPrice As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' CalcEdit is a DevExpress numeric editor with a drop-down calculator, so it yields a number
    ''' rather than free text.
    ''' </summary>
    Friend WithEvents CalcCloseRefPrice As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents GvCloseRefPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkDeliverFXFlag As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmbBuySell As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblBuySell As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' Dim at class level makes these Private instance fields, so the reference fields stay Nothing
    ''' and dTotalAmt stays 0 until code assigns them.
    ''' </summary>
    Dim DTGrid As DataTable
    Dim xlApp As Microsoft.Office.Interop.Excel.Application
    Dim dTotalAmt As Double
    Dim strScreenCleared As String,
        hdrDone As String


    ''' <summary>
    ''' Returns the id of the thread that created the window and writes the owning process id into
    ''' lpdwProcessId by reference, or returns 0 when the handle is invalid.
    ''' </summary>
    Public Declare Function GetWindowThreadProcessId Lib "user32.dll" (ByVal hWnd As IntPtr, ByRef lpdwProcessId As Integer) As Integer
End Class
