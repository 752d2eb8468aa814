' Declares the fields of a DevExpress XtraForm: WithEvents calculator, radio-group, combo-box and
' marquee-progress editors, a grid view and its columns, and five private working variables (two
' Object arrays, a DataView, a String and an Integer). The fields hold no logic of their own. Each
' one is Nothing, or zero for the Integer, until other members of the class assign it.
Imports FendarenCommonLib.CommonControlFunctions
Imports FendarenCommonLib.GeneralProcedures
Imports FendarenCommonLib.ProGenConfiguration
Imports FendarenCommonLib.ProGenEnum.CtlFunEventAction
Imports FendarenCommonLib.ProGenEnum.CtlFunRefField
Imports FendarenCommonLib.ProGenEnum.EnumProduct
Imports FendarenCommonLib.ProGenEnum.EnumTran
Imports FendarenControls
Imports FendarenServiceRef.RS_RadarBond.DsProGenBo
Imports FendarenServiceRef.RS_RadarBond.NoProGenBo
Imports ObreRo.FormGenTranSelection
Imports ObreRo.ModCommon
Imports ObreRo.ModTran

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormEditReversalWizard
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' In the usual WinForms designer pattern, this container holds components owned by the form so
    ''' they can be disposed together with it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods subscribe through Handles clauses. Assigning a new object to one of
    ''' these fields moves those handlers onto it, and a field that is still Nothing raises no
    ''' events.
    ''' </summary>
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemCalcEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemCalcEdit5 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemCalcEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents rpgMarpgrbarStatus As DevExpress.XtraEditors.Repository.RepositoryItemMarqueeProgressBar
    Friend WithEvents gvSettStatus As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn63 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn66 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn71 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn73 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn39 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn40 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn37 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn42 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn41 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColSettleID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColSelect As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemRadioGroup1 As DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup
    Friend WithEvents gvColReversalDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccOtherFees As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccInvType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents gvColSellYTM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccWSPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccWSYield As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccWSProfit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RcalcWSPrice As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit

#Region " Constants & Class Variables "

    ''' <summary>
    ''' A class-level Dim is Private. Both arrays stay Nothing, with no length, until something
    ''' assigns them, so indexing them earlier throws a NullReferenceException.
    ''' </summary>
    Dim arObjLock_All() As Object
    Dim arObjUnlock_All() As Object

    ''' <summary>
    ''' Nothing until assigned, so members reading it must run after it is set.
    ''' </summary>
    Private filteredDataView As DataView
    ''' <summary>
    ''' Defaults to Nothing rather than an empty string.
    ''' </summary>
    Private sSelection As String
    ''' <summary>
    ''' Defaults to 0, which is also the index of the first row, so this field alone cannot show
    ''' whether a row was ever chosen.
    ''' </summary>
    Private irowSelected As Integer

#End Region

End Class
