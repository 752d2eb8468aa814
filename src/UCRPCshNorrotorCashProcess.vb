' Holds the designer-managed part of a DevExpress user control: its component container, the
' dispose logic, and fields for a tab page, a grid with its view, grid columns and a calculator
' editor, plus three private DataTable fields. Dispose frees the container's components only when
' disposing is True, then always calls the base control's Dispose. Declaring the control fields
' WithEvents lets methods handle their events through Handles clauses.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports FendarenServiceRef
Imports FendarenServiceRef.clsCommon
Imports FendarenServiceRef.Service1Client
Imports DevExpress.Utils
Imports System.ServiceModel
Imports FendarenServiceRef.clsProfile
Imports DevExpress.XtraSpreadsheet.Model
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils.CommonDialogs
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports System.ServiceModel.Description
Imports System.Net.Mail
Imports DevExpress.XtraReports.UI
Imports DevExpress.DataProcessing.DuplicatesProvider
Imports DevExpress.XtraEditors.TextEdit
Imports DevExpress.XtraEditors.ImageSlider
Imports Ionic.Zip
Imports System.Deployment.Application
Imports DevExpress.CodeParser
Imports Newtonsoft.Json


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class UCRPCshNorrotorCashProcess
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container may be Nothing, so it is checked first; when Dispose is reached
        ' with disposing False, managed components are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths so the base control releases its own resources even when components
        ' is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GridColumn18 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents XtraTabPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents gcXenosPlacement As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvXenosPlacement As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn19 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn20 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn21 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn22 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn23 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A repository item is an in-place editor that grid columns can point to through their
    ''' ColumnEdit setting.
    ''' </summary>
    Friend WithEvents RepositoryItemCalcEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents GridColumn24 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn25 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn27 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn26 As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' A class-level Dim is Private, and both tables hold Nothing until something assigns them.
    ''' </summary>
    Dim dtUpload, dtSettle As System.Data.DataTable

    Dim dtForeignUpload As System.Data.DataTable

End Class
