Imports DevExpress.XtraEditors.Controls

Public Class FormCheckHolding
    Private Sub BtnGenerate_Click(sender As Object, e As EventArgs) Handles BtnGenerate.Click
        Try
            Dim oDT As New DataTable

            oDT = FendarenServiceRef.FendarenServices.SDFSODEODService.GetCheckHolding(dtpLstValDate.DateTime, dtpValDate.DateTime, cmbFundCode.EditValue)

            Me.GridHolding.DataSource = oDT
            ' Turning auto width off lets BestFitColumns size each column to its content, and
            ' turning it back on then stretches those columns to fill the grid.
            GridView1.OptionsView.ColumnAutoWidth = False
            GridView1.BestFitColumns()
            GridView1.OptionsView.ColumnAutoWidth = True
        Catch ex As Exception
            ' The exception is rethrown only when the "PresentationPolicy" handler returns True;
            ' otherwise it is swallowed here, and the same pattern recurs in every handler below.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Only an editor whose name matches "CMBFUNDCODE" case-insensitively is loaded, from the
    ''' "FUNDGRPSDF" list with the optional key passed through; any other editor is ignored.
    ''' </summary>
    Private Sub LoadcmbFundCode(ByVal v_sFundCode As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            Select Case UCase(v_sFundCode.Name)
                Case "CMBFUNDCODE"
                    QuickCMBLoad("FUNDGRPSDF", v_sFundCode, v_sKey)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbFundCode_ButtonPressed(ByVal sender As Object, ByVal e As ButtonPressedEventArgs) Handles cmbFundCode.ButtonPressed
        Try
            ' Ellipsis reloads the full list and opens it, Delete clears the selection, and Down,
            ' Up and Glyph do nothing.
            Select Case e.Button.Kind
                Case ButtonPredefines.Ellipsis
                    LoadcmbFundCode(sender)
                    sender.ShowPopup()
                Case ButtonPredefines.Delete
                    sender.EditValue = ""
                Case ButtonPredefines.Down
                Case ButtonPredefines.Up
                Case ButtonPredefines.Glyph

            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbFundCode_ProcessNewValue(ByVal sender As Object, ByVal e As EventArgs) Handles cmbFundCode.ProcessNewValue
        Try
            ' In Visual Basic, an empty Text compares equal to Nothing, so both empty and missing
            ' text skip the reload.
            If sender.Text <> Nothing Then
                ' The typed text becomes the key for reloading the list before the popup opens.
                LoadcmbFundCode(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then
                Throw
            End If
        End Try
    End Sub

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' The date pickers start from business dates returned for offsets -1 and 0.
        dtpLstValDate.DateTime = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, -1)
        dtpValDate.DateTime = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
        cmbFundCode.EditValue = ""
        ' Add any initialization after the InitializeComponent() call.

    End Sub

End Class
