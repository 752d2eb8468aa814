<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class UcRPManualJournalEntryScr
	Inherits DevExpress.XtraEditors.XtraUserControl

	'UserControl overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()>
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		' Managed components are released only when disposing is True; on the finalizer path other
		' objects may already be finalized and must not be touched.
		If disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		' The base call must run on both paths so the control itself still gets released.
		MyBase.Dispose(disposing)
	End Sub
	
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	
    Dim strFundCurrency As String
    
    Dim xlApp As Microsoft.Office.Interop.Excel.Application
    Dim sJournalID As String

    'calendar variables

End Class
