' Designer half of a DevExpress user control: releases its component container on dispose and
' declares two grid columns, an integer, an Excel application reference and a Win32 import.
Imports DevEx = DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UcRSOrderSingleFund
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on explicit disposal, not when disposing is False.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents gvColMarketValueFC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColMarketValueSC As DevExpress.XtraGrid.Columns.GridColumn

    Dim m_iRoundOpt As Integer
    Dim xlApp As Microsoft.Office.Interop.Excel.Application

    ''' <summary>
    ''' Returns the window's creating thread ID and writes the owning process ID into lpdwProcessId.
    ''' </summary>
    Public Declare Function GetWindowThreadProcessId Lib "user32.dll" (ByVal hWnd As IntPtr, ByRef lpdwProcessId As Integer) As Integer

End Class
