' Designer-side part of a DevExpress XtraForm that declares the form's component container and
' four private fields holding fund-related values.
Imports FendarenServiceRef.FundCap
Imports FendarenCommonLib.VariousClass

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormFundWizard
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private CurrentFundCode As String
    Private sOriBaseFund As String
    ''' <summary>
    ''' Declared as Integer despite its s prefix, as is sOriUPMulti below.
    ''' </summary>
    Private sOriUTFlag As Integer
    Private sOriUPMulti As Integer
End Class
