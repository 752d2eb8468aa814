' Shows the fund list in a grid filled from the utility lookup service, and opens the dialogs that
' the grid's new, edit, duplicate, delete and refresh events ask for. Columns are added on Load
' before the first FillGrid, and their field names must match the field list in the lookup
' request. After a new or edited fund, flags read from the fund wizard decide which follow-up
' wizards open, and the grid is then reloaded. Each handler passes exceptions to ExceptionPolicy
' under "PresentationPolicy" and rethrows only when that call returns True.
Imports DevExpress.XtraGrid
Imports System.ComponentModel
Imports DevExpress.XtraEditors

Public Class UCFundList

    ''' <summary>
    ''' Called from the constructor after InitializeComponent, so the grid control and button
    ''' already exist when their captions are set.
    ''' </summary>
    Private Sub ApplyUIText()
        Me.GridUC1._Title = MYLanguage.Str_Fund

        Me.btnTag.Text = MYLanguage.Btn_Tagging
    End Sub

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.ApplyUIText()

    End Sub

    ''' <summary>
    ''' Loads the five pipe-separated fields and rebinds the grid. The focused row handle is
    ''' captured before rebinding and restored only when it is zero or more, so after a refresh the
    ''' same position, not necessarily the same fund, stays focused.
    ''' </summary>
    Private Sub FillGrid()
        Try

            Cursor = Cursors.WaitCursor
            Dim oTable As New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable

            oTable = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData("qFundCode|FundPrefix|FundName|FundDesc|AgentCode", "aaAAAFundSdf", Nothing, "", Nothing, Nothing)

            Dim rowhandle As Integer = Me.GridUC1._GridView.FocusedRowHandle

            Me.GridUC1._Grid.DataSource = oTable
            If rowhandle >= 0 Then Me.GridUC1._GridView.FocusedRowHandle = rowhandle
            Cursor = Cursors.Default
        Catch ex As Exception
            ' The wait cursor is reset here as well, so a failed lookup does not leave it showing.
            Cursor = Cursors.Default
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Each field name passed here must appear in FillGrid's field list, or the column has no data
    ''' to show.
    ''' </summary>
    Private Sub FormEntryList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.GridUC1._AddColumn(MYLanguage.Col_FundCode, "qFundCode", 100, True)
            Me.GridUC1._AddColumn(MYLanguage.Col_FundPrefix, "FundPrefix", 100, True)
            Me.GridUC1._AddColumn(MYLanguage.Col_FundName, "FundName", 100, True)
            Me.GridUC1._AddColumn(MYLanguage.Col_Description, "FundDesc", 100, True)
            Me.GridUC1._AddColumn(MYLanguage.Col_Agent, "AgentCode", 100, False)

            Me.FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridUC1__EditRecord() Handles GridUC1._EditRecord
        Try
            ' A negative handle means no data row is focused, so nothing is edited.
            If Me.GridUC1._GridView.FocusedRowHandle >= 0 Then

                Dim frmEntry As New FormFundWizard

                Cursor = Cursors.WaitCursor
                ' The fund wizard is initialised with the focused row's qFundCode.
                frmEntry.Init(Me.GridUC1._GridView.GetFocusedRowCellValue("qFundCode"))
                Cursor = Cursors.Default
                frmEntry.ShowDialog()
                ' The wizard's flags are checked in a fixed order: limit, veto, report attribute,
                ' fund group, then fee. Each follow-up form is modal and disposed before the next
                ' check, so several can run one after another.
                If frmEntry.CallLimitWiz Then
                    Dim oFrm As New FormLimitWizard
                    oFrm.ShowDialog()
                    oFrm.Dispose()
                End If
                If frmEntry.CallVetoWiz Then
                    Dim oFrm As New FormVetoWizard
                    oFrm.init()
                    oFrm.ShowDialog()
                    oFrm.Dispose()
                End If
                If frmEntry.CallRptAttWiz Then
                    Dim oFrm As New FormReportAttributeWizard
                    oFrm.ShowDialog()
                    oFrm.Dispose()
                End If
                If frmEntry.CallFundGrpWiz Then
                    Dim oFrm As New FormFundGroupWizard
                    oFrm.ShowDialog()
                    oFrm.Dispose()
                End If
                ' The fee form opens only when CallFeeSetting is neither Nothing nor empty, and
                ' that value is passed to it.
                If Not String.IsNullOrEmpty(frmEntry.CallFeeSetting) Then
                    Dim oFrm As New FormFundAccrualFee(frmEntry.CallFeeSetting, True)
                    oFrm.ShowDialog()
                    oFrm.Dispose()
                End If
                ' The wizard is disposed only here, after all of its flags have been read.
                frmEntry.Dispose()

                Me.FillGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridUC1__FillGrid() Handles GridUC1._FillGrid

        Me.FillGrid()
    End Sub

    ''' <summary>
    ''' Works like the edit handler, but the wizard is initialised with an empty code and no focused
    ''' row is needed.
    ''' </summary>
    Private Sub GridUC1__NewRecord() Handles GridUC1._NewRecord
        Try

            Dim frmEntry As New FormFundWizard

            Cursor = Cursors.WaitCursor

            frmEntry.Init("")
            Cursor = Cursors.Default
            frmEntry.ShowDialog()

            If frmEntry.CallLimitWiz Then
                Dim oFrm As New FormLimitWizard
                oFrm.ShowDialog()
                oFrm.Dispose()
            End If
            If frmEntry.CallVetoWiz Then
                Dim oFrm As New FormVetoWizard
                oFrm.init()
                oFrm.ShowDialog()
                oFrm.Dispose()
            End If
            If frmEntry.CallRptAttWiz Then
                Dim oFrm As New FormReportAttributeWizard
                oFrm.ShowDialog()
                oFrm.Dispose()
            End If
            If frmEntry.CallFundGrpWiz Then
                Dim oFrm As New FormFundGroupWizard
                oFrm.ShowDialog()
                oFrm.Dispose()
            End If
            If Not String.IsNullOrEmpty(frmEntry.CallFeeSetting) Then
                Dim oFrm As New FormFundAccrualFee(frmEntry.CallFeeSetting, True)
                oFrm.ShowDialog()
                oFrm.Dispose()
            End If
            frmEntry.Dispose()

            Me.FillGrid()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Deleting is never carried out from this list; the handler only shows an error message.
    ''' </summary>
    Private Sub GridUC1__DeleteRecord() Handles GridUC1._DeleteRecord
        Try
            MessageBox.Show(MYLanguage.Str_RestrictDeleteFund, MYLanguage.Str_RestrictedFunction, MessageBoxButtons.OK, MessageBoxIcon.Error)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The focused row's fund code and agent code become the source for the duplicate dialog, and
    ''' the grid is reloaded when it closes.
    ''' </summary>
    Private Sub GridUC1__Duplicate() Handles GridUC1._Duplicate
        Try
            If Me.GridUC1._GridView.FocusedRowHandle >= 0 Then
                Dim strFundCode As String = Me.GridUC1._GridView.GetFocusedRowCellValue("qFundCode")
                Dim strAgent As String = Me.GridUC1._GridView.GetFocusedRowCellValue("AgentCode")
                Dim frmEntry As New FormFundDuplicate
                frmEntry.SetSourceFundCode(strFundCode, strAgent)
                frmEntry.ShowDialog()
                FillGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Opens the tagging form with an empty argument; the grid is not reloaded afterwards.
    ''' </summary>
    Private Sub btnTag_Click(sender As Object, e As EventArgs) Handles btnTag.Click
        Try
            Dim frmEntry As New FormFundTagging("")
            frmEntry.ShowDialog()


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
