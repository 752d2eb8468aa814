' Builds the unit pricing input form: creates the designer controls, applies the UI text, then
' calls Init with the optional date.
Imports FendarenControls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports FendarenServiceRef.RS_UnitPricing
Imports System.ServiceModel

Partial Public Class FormUnitPricingUnitInput
    Inherits DevExpress.XtraEditors.XtraForm

    Dim UIDTGrid As DsProGenUp.BoAAAUPricingInputTrnDataTable = New FendarenServiceRef.RS_UnitPricing.DsProGenUp.BoAAAUPricingInputTrnDataTable

    ''' <summary>
    ''' Leaving out the date passes the default Date value to Init.
    ''' </summary>
    Public Sub New(Optional ByVal v_dtValDate As Date = #12:00:00 AM#)

        ' 此调用是设计器所必需的。
        InitializeComponent()
        ApplyUIText()
        ' 在 InitializeComponent() 调用之后添加任何初始化。
        Init(v_dtValDate)
    End Sub

End Class
