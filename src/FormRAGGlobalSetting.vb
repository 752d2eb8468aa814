' Shows and saves the agency's global end-of-month settings: the current close sequence, the close
' date, the withholding tax rate and the sales charge calculation method. The constructor wires
' the sequence combo's events and then calls LoadData, which reads each value from UtilityService.
' The combo's list is not loaded up front; it is filled through LoadCmb each time the dropdown
' opens or new text is typed. The save button validates the inputs, writes all four values in one
' SettingService call and closes the form.
Imports DevExpress.XtraEditors.Controls
Imports FendarenControls
Imports FendarenServiceRef
Imports DevExpress.XtraLayout
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Public Class FormRAGGlobalSetting

    ''' <summary>
    ''' Holds the stored sequence so LoadData can preselect it in the combo.
    ''' </summary>
    Dim iCurCloseSeq As Integer
    Dim dtCurCloseDate As Date

#Region " INITIALIZATION AND EVENT HANDLER "

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        AddHandler CmbCloseCurrSequence.ButtonPressed, AddressOf CmbControl_ButtonPressed
        ' Fires when the typed text matches no list item, so the list is reloaded and reopened.
        AddHandler CmbCloseCurrSequence.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        ' Handled so the mouse wheel and arrow keys cannot step the value.
        AddHandler CmbCloseCurrSequence.Spin, AddressOf CmbControl_Spin

        ApplyUIText()
        ' Runs after the handlers are attached, so the combo's events are already wired.
        LoadData()


    End Sub

#End Region

#Region " LIST ALL PROCEDURE AND FUNCTION HERE "

    Private Sub CmbControl_Spin(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.SpinEventArgs)
        e.Handled = True
    End Sub

    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try

            ' Only the dropdown button reloads the list, so each open shows current rows.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown Then
                LoadCmb(CType(sender, DevExpress.XtraEditors.LookUpEdit))
                sender.ShowPopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If Not sender.Text Is Nothing Then

                LoadCmb(CType(sender, DevExpress.XtraEditors.LookUpEdit), sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub LoadData()
        Try


            ' GetDesc returns S_Value from the _Setting row with this S_Name. A non-numeric value
            ' fails the implicit Integer conversion and jumps to the handler, so the fields below
            ' stay unloaded.
            iCurCloseSeq = FendarenServices.UtilityService.GetDesc("S_Value", "_Setting", "S_Name", "AgencyCurrCloseSeq", "")
            dtCloseDate.EditValue = FendarenServices.UtilityService.GetAgencyCurrCloseDate()
            CmbCloseCurrSequence.SetMyValue(iCurCloseSeq)
            ' A blank or non-numeric setting leaves the rate empty, and the calc method below is
            ' still loaded.
            Dim dWTHTax As Double
            If Double.TryParse(Convert.ToString(FendarenServices.UtilityService.GetDesc("S_Value", "_Setting", "S_Name", "AgencyWithholdingTax", "")), dWTHTax) Then
                CalcWTHTaxRate.EditValue = dWTHTax
            End If
            ' The stored value is an item index, matching the SelectedIndex written on save.
            cmbSalesChrgCalcMethod.SelectedIndex = FendarenServices.UtilityService.GetDesc("S_Value", "_Setting", "S_Name", "AgencyCapTrnSalesChrgCalcMethod", "")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub LoadCmb(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = "")
        Try
            ' Matched by control name, so other LookUpEdits get no list here.
            Select Case v_ObjCmb.Name
                Case "CmbCloseCurrSequence"
                    ' Lists only sequences under the EOM root script, ordered by Sequence.
                    QuickCMBLoad("AGENCY_PROCESSSEQUENCE", v_ObjCmb, Nothing, "RootScript = 'EOM' Order By Sequence", Nothing, Nothing, Nothing, 1, 1)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
#End Region

#Region " Field Validation (UI) "

#End Region

#Region " Initialize Context Menu "


#End Region

#Region "UI Specific Methods"

    Private Sub ApplyUIText()

    End Sub

#End Region


    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try

            ' Nothing is saved while any rule fails, and the form stays open.
            If dvpGlobal.Validate Then
                FendarenServices.SettingService.UpdateAgencyEOMGloablData(dtCloseDate.EditValue, CmbCloseCurrSequence.EditValue, "GLOBAL", CalcWTHTaxRate.EditValue, cmbSalesChrgCalcMethod.SelectedIndex)
                MessageBox.Show("Record Saved", "Completed", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Reached only after the update succeeds, so a failed save leaves the form open.
                Me.Close()
            End If



        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
