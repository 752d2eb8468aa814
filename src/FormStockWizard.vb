' Declares part of a DevExpress form class and holds its date and string fields; none of them is
' assigned in this part.
Imports FendarenControls
Imports ObreRo.ClsMain
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.DXErrorProvider

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormStockWizard
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Until assigned, each Date field holds Date.MinValue, the default for Visual Basic's Date
    ''' type.
    ''' </summary>
    Private dtLCDb4Change As Date
    Private dtNCDb4Change As Date
    Private dtMaturityDateb4Chg As Date
    Private dtCallableDateb4Chg As Date
    ''' <summary>
    ''' Until assigned, each String field is Nothing, so it should be checked before it is
    ''' dereferenced.
    ''' </summary>
    Private strCshCPCode As String

    Private sBaseCurr As String
    Private sQuoteCurr As String

#Region "Variables"

#End Region

End Class
