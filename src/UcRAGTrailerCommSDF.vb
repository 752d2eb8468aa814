''' <summary>
''' A user control that shows a searchable grid of agent trailer commission records and lets the
''' user add, edit, delete and export them. LoadGrid is the shared path: it asks the utility service
''' for the lookup columns, filtered by the search box text, and rebinds the grid. Every button, the
''' Enter key in the search box, a double-click and the control's Load event end by calling it.
''' Edit, double-click and delete read the same four key values (category, rank, effective date,
''' currency) from the focused row. Exceptions go to the PresentationPolicy handler, which decides
''' whether they are rethrown.
''' </summary>
Public Class UcRAGTrailerCommSDF
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()

    End Sub
    ''' <summary>
    ''' Fills the header, label and column captions from the shared language object in MainMdl. The
    ''' constructor calls it after InitializeComponent because the controls must exist before their
    ''' text can be set.
    ''' </summary>
    Private Sub ApplyUIText()
        Dim v_Language As FendarenMultilingual.Class_EN_US = MainMdl.MYLanguage
        Me.LblHeader.Text = v_Language.Hdr_TrailerCommSDF
        Me.LblHeaderDesc.Text = v_Language.Hdr_TrailerCommSDFDesc
        Me.LblSearchLabel.Text = v_Language.Lbl_Search

        Me.gvColEffectiveDate.Caption = v_Language.Col_EffectiveDate
        Me.gvColAgentComCat.Caption = v_Language.Stt_AgentComCat
        Me.gvColTrailerComType.Caption = v_Language.Stt_TrailerCommType
        Me.gvColRank.Caption = v_Language.Col_Rank
        Me.gvColBaseFlag.Caption = v_Language.Stt_BaseFlag
        Me.gvColTrailerRate.Caption = v_Language.Stt_TrailerRate
        ' This caption comes from a literal, not the language object, so it stays the same
        ' whatever language is selected.
        Me.gvColThChargeCode.Caption = "Charge Code (Threshold)"
        Me.gvColCurrency.Caption = v_Language.Col_Currency

        v_Language = Nothing
    End Sub

    ''' <summary>
    ''' Requests the nine pipe-separated fields from the _AgentTrailerCommSdf source, filtered by
    ''' the search text, and makes the returned table the grid's data source.
    ''' </summary>
    Private Sub LoadGrid()
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim _dtResult As FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable = New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
            _dtResult = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData("EffectiveDate|qAgentComCategory|Rank|qTrailerComType|BaseFlag|TrailerRate|ThChargeCode|qCurrencyCode|OvrTrailerRate", "_AgentTrailerCommSdf", Me.TxtSearch.Text, "", Nothing, Nothing)
            ' The focused handle is saved before rebinding so focus can be put back afterwards. It
            ' is restored only when it is zero or more, because a negative handle means no data
            ' row had focus. The handle is a row position, so if the reloaded rows come back in a
            ' different order, focus may land on another record.
            Dim _intFocusedRowHandle As Integer = Me.Grid_View.FocusedRowHandle
            Me.Grid_Data.DataSource = _dtResult
            If _intFocusedRowHandle >= 0 Then
                Me.Grid_View.FocusedRowHandle = _intFocusedRowHandle
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            ' The cursor is reset before the policy runs so that a rethrown exception does not
            ' leave the wait cursor showing.
            Me.Cursor = Cursors.Default
            ' HandleException returns True when the policy asks for a rethrow. The bare Throw
            ' keeps the original stack trace.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs) Handles BtnRefresh.Click
        Try
            Me.LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' The dialog's result is not checked. The empty FileName that a cancelled dialog leaves is
    ''' what skips the export.
    ''' </summary>
    Private Sub BtnExcel_Click(sender As Object, e As EventArgs) Handles BtnExcel.Click
        Try
            Dim sf As New SaveFileDialog
            sf.Filter = "Excel SpreadSheet (*.xls)|*.xls"
            sf.ShowDialog()
            If sf.FileName <> "" Then
                Me.Grid_Data.ExportToXls(sf.FileName)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Builds a confirmation message from the focused row's four key values, with the date shown as
    ''' dd-MMM-yyyy, before deleting anything.
    ''' </summary>
    Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles BtnDelete.Click
        Try
            Dim _strAgentComCat As String
            Dim _strRank As String
            Dim _dtEffectiveDate As Date
            Dim _dtr As String

            Dim _dt As FendarenServiceRef.RS_SDFCP.DsProAgyBo._AgentTrailerCommSdfDataTable


            If Me.Grid_View.FocusedRowHandle > -1 Then
                _strAgentComCat = Me.Grid_View.GetDataRow(Me.Grid_View.FocusedRowHandle).Item("qAgentComCategory")
                _strRank = Me.Grid_View.GetDataRow(Me.Grid_View.FocusedRowHandle).Item("Rank")
                ' The date cell is turned into a string and then parsed with the current culture.
                ' An empty cell fails this conversion and goes to the exception policy.
                _dtEffectiveDate = CDate(CStr(Me.Grid_View.GetFocusedRowCellValue("EffectiveDate")))
                _dtr = Me.Grid_View.GetFocusedRowCellValue("qCurrencyCode")
                If MessageBox.Show("Confirm Delete Effective Date: " & _dtEffectiveDate.ToString("dd-MMM-yyyy") & " - Agent Comm. Category: " & _strAgentComCat & " - Rank: " & _strRank & " - Currency: " & _dtr & " ?", "Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    _dt = New FendarenServiceRef.RS_SDFCP.DsProAgyBo._AgentTrailerCommSdfDataTable
                    ' The service returns every row that matches all four values, so a single
                    ' confirmation can remove several rows.
                    _dt = FendarenServiceRef.FendarenServices.SDFCPService.GetTrailerCommByDateAgentCommRankNCurr(_dtEffectiveDate, _strAgentComCat, _strRank, _dtr)

                    ' Delete only marks each row. Nothing is removed from storage until the table
                    ' is passed to UpdateAgentTrailerComm.
                    For Each _row As FendarenServiceRef.RS_SDFCP.DsProAgyBo._AgentTrailerCommSdfRow In _dt
                        _row.Delete()
                    Next

                    FendarenServiceRef.FendarenServices.SDFCPService.UpdateAgentTrailerComm(_dt)
                    MessageBox.Show("Done!", "Delete Record", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.LoadGrid()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Opens the entry form modally with no key set, then reloads the grid whatever the dialog
    ''' result was.
    ''' </summary>
    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        Try
            Dim _Form As FormRAGTrailerCommSDF = New FormRAGTrailerCommSDF
            _Form.ShowDialog()
            _Form.Dispose()
            Me.LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' setCode gives the form the focused row's four key values before the form is shown. The grid
    ''' is reloaded once the form closes.
    ''' </summary>
    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles BtnEdit.Click
        Try
            If Me.Grid_View.FocusedRowHandle > -1 Then
                Dim _Form As FormRAGTrailerCommSDF = New FormRAGTrailerCommSDF
                Dim _strAgentComCat As String
                Dim _strRank As String
                Dim _dtEffectiveDate As Date
                Dim _dtr As String

                _strAgentComCat = Me.Grid_View.GetDataRow(Me.Grid_View.FocusedRowHandle).Item("qAgentComCategory")
                _strRank = Me.Grid_View.GetDataRow(Me.Grid_View.FocusedRowHandle).Item("Rank")
                _dtEffectiveDate = CDate(CStr(Me.Grid_View.GetFocusedRowCellValue("EffectiveDate")))
                _dtr = Me.Grid_View.GetFocusedRowCellValue("qCurrencyCode")

                _Form.setCode(_strAgentComCat, _strRank, _dtEffectiveDate, _dtr)
                _Form.ShowDialog()
                _Form.Dispose()
                Me.LoadGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Behaves the same as Edit and acts on whichever row has focus, wherever on the grid the
    ''' double-click lands.
    ''' </summary>
    Private Sub Grid_Data_DoubleClick(sender As Object, e As EventArgs) Handles Grid_Data.DoubleClick
        Try
            If Me.Grid_View.FocusedRowHandle > -1 Then
                Dim _Form As FormRAGTrailerCommSDF = New FormRAGTrailerCommSDF
                Dim _strAgentComCat As String
                Dim _strRank As String
                Dim _dtEffectiveDate As Date
                Dim _dtr As String

                _strAgentComCat = Me.Grid_View.GetDataRow(Me.Grid_View.FocusedRowHandle).Item("qAgentComCategory")
                _strRank = Me.Grid_View.GetDataRow(Me.Grid_View.FocusedRowHandle).Item("Rank")
                _dtEffectiveDate = CDate(CStr(Me.Grid_View.GetFocusedRowCellValue("EffectiveDate")))
                _dtr = Me.Grid_View.GetFocusedRowCellValue("qCurrencyCode")

                _Form.setCode(_strAgentComCat, _strRank, _dtEffectiveDate, _dtr)
                _Form.ShowDialog()
                _Form.Dispose()
                Me.LoadGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' This handler has no Try block of its own, so errors are handled only by LoadGrid's catch.
    ''' </summary>
    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Me.LoadGrid()
    End Sub

    Private Sub TxtSearch_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtSearch.KeyPress
        ' Chr(13) is the Enter key, so pressing Enter in the search box runs the same search as
        ' the button.
        If e.KeyChar = Chr(13) Then
            Me.LoadGrid()
        End If
    End Sub

    ''' <summary>
    ''' Fills the grid when the control first loads, using whatever text the search box holds at
    ''' that moment.
    ''' </summary>
    Private Sub UcHomeSDFTrailerCommissionType_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
