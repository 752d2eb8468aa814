' Declares the fields of a DevExpress user control: a lookup editor item, mode flags, five date
' bounds, and typed data tables for bond securities, holding positions and client SI data.
Imports System.ComponentModel
Imports DevExpress.Pdf
Imports DevExpress.XtraCharts.Designer.Native
Imports DevExpress.XtraEditors.DXErrorProvider
Imports Newtonsoft.Json
Imports FendarenServiceRef.RS_Holding
Imports FendarenServiceRef.RS_RadarPortFolio.DsProGenBo
Imports FendarenServiceRef.RS_RadarPortFolio.DsProGenFo
Imports FendarenServiceRef.RS_SDFBond.dsSDFBond
Imports FendarenServiceRef.RS_SDFUser

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class UcRBBondTransaction
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class handle this editor's events through Handles clauses.
    ''' </summary>
    Friend WithEvents cmbInvType As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit

    Private bFrontBack As Boolean

    Dim sTrnMode As String

    ''' <summary>
    ''' Until assigned, each of these five dates holds Date.MinValue, the Visual Basic default for
    ''' Date.
    ''' </summary>
    Dim dtLCDMin, dtLCDMax, dtNCDMin, dtNCDMax, dtIssueDate As Date

    ''' <summary>
    ''' This table, like the other two below, is Nothing until assigned, so reading it earlier
    ''' yields Nothing.
    ''' </summary>
    Private DTBndStock As FendarenServiceRef.RS_SDFBond.dsSDFBond.pvaaBndSecurityWithBndTypePdfDataTable

    Dim bWSFlag As Boolean

    Private DTHolding As FendarenServiceRef.RS_RadarPortFolio.DsProGenBo.BoAAAPositionMstHstDataTable

    Private DTSIFlag As FendarenServiceRef.RS_RadarPortFolio.DsProGenFo.SELDALIX_MstClient_GetSIDataTable

End Class
