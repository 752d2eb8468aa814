' Declares two fields of the partial class for its other parts to read and write; this part gives
' them no initial values.
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports Newtonsoft.Json
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports DevExpress.XtraEditors.Mask
Imports System.Data.OleDb
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.DXErrorProvider
Imports FendarenServiceRef.RS_UtilityService
Imports DevExpress.XtraEditors.Controls
Imports FendarenCommonLib
Imports System.Security

Partial Public Class UcRPDEVDealEntryScr

    ''' <summary>
    ''' Holds 0 until other code assigns it.
    ''' </summary>
    Dim iSettleLeg As Integer
    ''' <summary>
    ''' Holds Nothing rather than a string until assigned, so string calls on it need a Nothing
    ''' check first.
    ''' </summary>
    Dim sGridColList As String

End Class
