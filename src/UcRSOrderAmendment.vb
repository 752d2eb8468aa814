' Designer-side partial of a DevExpress user control that releases its designer component
' container on disposal and holds a buy/sell text and a print-dealing-instruction flag.
Imports FendarenCommonLib
Imports FendarenMultilingual
Imports FendarenControls.Controls
Imports System.ComponentModel
Imports FendarenCommonLib.DTOs.Order

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UcRSOrderAmendment
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, and only if the designer created a
        ' container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base class is always disposed, even on the finalizer path.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#Region "Variables"

    ''' <summary>
    ''' Starts as Nothing until assigned.
    ''' </summary>
    Private m_sBuySell As String

    ''' <summary>
    ''' Defaults to False.
    ''' </summary>
    Private m_bPrintDealingInstruction As Boolean
#End Region

End Class
