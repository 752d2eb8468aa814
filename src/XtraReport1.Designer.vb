Imports System
Imports System.IO
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Drawing
Imports System.Data
Imports System.Data.SqlClient
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraCharts
Imports FendarenServiceRef

Public Class XtraReport1 : Inherits XtraReport

#Region "Generated Code"
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand

    Private Sub InitializeComponent()
        Dim components As System.ComponentModel.Container = Nothing
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Name = "Detail"
        '
        'PageHeader
        '
        Me.PageHeader.Height = 30
        Me.PageHeader.Name = "PageHeader"
        '
        'PageFooter
        '
        Me.PageFooter.Height = 30
        Me.PageFooter.Name = "PageFooter"
        '
        'XtraReport1
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter})
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

#End Region
    Private sSQL As String
    Public Property SqlString() As String
        Get
            Return sSQL
        End Get
        Set(ByVal value As String)
            sSQL = value
        End Set
    End Property
    ''' <summary>
    ''' Begin DT Variable
    ''' </summary>
    ''' <remarks></remarks>
    Private DT_Rpt As RS_RadarReport.dsSDFGeneral.aaAAARptWizardTemplateSaveDataTable
    Private DT_Proc As RS_RadarReport.dsClReportWizard.aaAAARptUserRptProcSettingDataTable
    Private cls As New RptStandardSetting
    Public ReadOnly Property DT() As RS_RadarReport.dsSDFGeneral.aaAAARptWizardTemplateSaveDataTable
        Get
            Return DT_Rpt
        End Get
    End Property

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Public Sub BaseParametersRequestSubmit(sender As Object, e As ParametersRequestEventArgs) Handles Me.ParametersRequestSubmit
        If Not IsNothing(e) Then
            Dim arObj As Object() = New Object() {}
            CreateObjForReportParam(arObj)
            Me.LoadData(arObj, True)
        End If
    End Sub

    ''' <summary>
    ''' Begin Do load data and pre check if data template populated
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub LoadData(Optional ByVal v_arObj As Object() = Nothing, Optional ByVal ov_bPopulateData As Boolean = False)

        Dim DS As New DataSet
        Dim DTBind As New DataTable
        Dim DT_Comp As New DataTable
        If IsNothing(DT_Rpt) Then
            DT_Rpt = FendarenServiceRef.FendarenServices.RadarReportService.GetReportTemplateByName(Me.Name)
            DT_Proc = FendarenServiceRef.FendarenServices.RadarReportService.GetProcSetting(DT_Rpt(0).nvTableName)
        End If

        If Not IsNothing(Datasource) Then
            DS = Datasource
        End If

        DT_Comp = FendarenServiceRef.FendarenServices.UtilityService.GetDynamicData("Select * From aaAAACompanySDF Where qCompanyID='" & Replace(g_CurrentCompanyID, "'", "''") & "'")
        cls.PrepareDT(DT_Proc, DT_Rpt, DTBind, Me, v_arObj, False, True, IIf(ov_bPopulateData, (-1), 0))

        DS.Clear()
        DT_Comp.TableName = "Company"

        If DS.Tables.IndexOf(DT_Comp.TableName) > -1 Then
            DS.Tables(DT_Comp.TableName).Merge(DT_Comp)
        Else
            DS.Tables.Add(DT_Comp)

        End If
        DTBind.TableName = DT_Rpt(0).vaRptName
        If DS.Tables.IndexOf(DTBind.TableName) > -1 Then
            DS.Tables(DTBind.TableName).Merge(DTBind)
        Else
            DS.Tables.Add(DTBind)
        End If

        Datasource = DS
        Me.DataMember = DTBind.TableName
    End Sub
    Public Sub LoadReport(ByVal v_sRptName As String, Optional ByVal v_bLoadData As Boolean = True)
        DT_Rpt = FendarenServiceRef.FendarenServices.RadarReportService.GetReportTemplateByName(v_sRptName)
        DT_Proc = FendarenServiceRef.FendarenServices.RadarReportService.GetProcSetting(DT_Rpt(0).nvTableName)

        Dim sSQL As String = DT_Rpt(0)("File").ToString
        Me.Name = v_sRptName

        If sSQL <> "" Then
            Using sw As New StreamWriter(New MemoryStream())
                With sw
                    .Write(sSQL)
                    .Flush()
                    .BaseStream.Position = 0
                    Me.LoadLayout(sw.BaseStream)
                End With
            End Using

        End If
        LoadData(, v_bLoadData)
    End Sub

    Friend Sub CreateDSParamInReport(ByVal v_arParamObj() As SqlParameter)
    End Sub

    Friend Sub CreateObjForReportParam(ByRef r_Obj() As Object)
        ReDim r_Obj(0)

    End Sub

End Class
