' Declares state for a DevExpress XtraForm partial class: an image, a Boolean flag and a fund code
' string.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports FendarenControls
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_SDFTran.dsSDFTran

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormFundPrincipal
    Inherits DevExpress.XtraEditors.XtraForm

    'Component required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private sigImage As Image
    ''' <summary>
    ''' Defaults to False until set.
    ''' </summary>
    Private bAmla As Boolean


    ''' <summary>
    ''' At class level, Dim declares a Private field, and the string starts as Nothing.
    ''' </summary>
    Dim sFundCode As String

End Class
