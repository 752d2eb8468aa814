' Partial DevExpress user control whose constructor builds its designer controls, then applies UI
' text and runs Initial.
Imports DevExpress.XtraEditors.Controls
Imports FendarenCommonLib
Imports FendarenCommonLib.[Mod]
Imports ObreRo.Common
Imports System.Data.OleDb
Imports Ionic.Zip
Imports DevExpress.XtraTab

Partial Public Class UCRPTradeMatchingList
    Inherits DevExpress.XtraEditors.XtraUserControl

    Dim iNewStock As Integer = 0
    Dim sMYCTM_BIC As String = "" ' for MYCTM-BIC
    Dim iCTMMode As Integer = 0    ' check for CTM or non CTM account

    Dim DTUnMap As New DataTable

    Public Sub New()
        InitializeComponent()
        ' Comes after InitializeComponent, which creates the designer controls, so these calls
        ' find them already set.
        ApplyUIText()
        Initial()
    End Sub

End Class
