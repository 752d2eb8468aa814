' Partial declaration of a designer-generated DevExpress user control that holds only fields: the
' designer's component container, two untyped object arrays and a date.
Imports System
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports FendarenCommonLib
Imports FendarenCommonLib.CommonUI.RegistryHelper
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.DataAccess.DataFederation
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Office.Utils
Imports DevExpress.Spreadsheet
Imports System.Runtime.Remoting.Lifetime
Imports DevExpress.Data

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UcUTFHomeIncomeDistEvent
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared without a size, so it stays Nothing until an array is assigned to it.
    ''' </summary>
    Dim objReInv() As Object
    Dim objNewEvent() As Object

    ''' <summary>
    ''' Starts as DateTime.MinValue until a value is assigned.
    ''' </summary>
    Dim dtDailyReinvestDate As DateTime

End Class
