' Lets the current user choose up to five favorite brokers from a counterparty lookup and stores
' them through the equity service. The constructor localizes the captions, attaches one shared
' pair of handlers to all five combos, and then loads any saved favorites into DTFavBroker and the
' combos. A combo's list is fetched when its ellipsis button is pressed or when typed text is not
' found, and codes already shown in the other four combos are removed from it. Saving validates
' the form, asks for confirmation, inserts or updates the single favorites row, and copies the
' stored codes into the fields returned by Broker1 to Broker5.
Imports DevExpress.XtraEditors.Controls
Imports FendarenControls
Imports FendarenServiceRef

Public Class FormRadarStockBrokers
    Private Sub ApplyUIText()
        Try
            ' Five label captions come from the language resource, one for each favorite slot.
            Lbl1stBroker.Text = MYLanguage.Lbl_FavBroker1
            Lbl2ndBroker.Text = MYLanguage.Lbl_FavBroker2
            Lbl3rdBroker.Text = MYLanguage.Lbl_FavBroker3
            Lbl4thBroker.Text = MYLanguage.Lbl_FavBroker4
            Lbl5thBroker.Text = MYLanguage.Lbl_FavBroker5

            Text = MYLanguage.Str_FavoriteBrokers
            LblTitle.Text = MYLanguage.Str_Top5FavBrokers
            BtnSave.Text = MYLanguage.Btn_Save

            ' All five combos get the same tooltip title and body; only the save button's tooltip
            ' differs.
            CmbBroker1.SuperTip = GetSuperTips(MYLanguage.Stt_FavBroker, MYLanguage.Stc_SelectFavBroker)
            CmbBroker2.SuperTip = GetSuperTips(MYLanguage.Stt_FavBroker, MYLanguage.Stc_SelectFavBroker)
            CmbBroker3.SuperTip = GetSuperTips(MYLanguage.Stt_FavBroker, MYLanguage.Stc_SelectFavBroker)
            CmbBroker4.SuperTip = GetSuperTips(MYLanguage.Stt_FavBroker, MYLanguage.Stc_SelectFavBroker)
            CmbBroker5.SuperTip = GetSuperTips(MYLanguage.Stt_FavBroker, MYLanguage.Stc_SelectFavBroker)
            BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Str_ConfirmToSave)
        Catch ex As Exception
            ' The policy decides the outcome: True rethrows the exception, and False swallows it
            ' so the form keeps running. Every Try block in this form follows the same pattern.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' InitializeComponent must run first so the controls exist before captions are set and
    ''' handlers attached. Init runs last, so the saved values are loaded into combos whose handlers
    ''' are already wired.
    ''' </summary>
    Sub New()
        InitializeComponent()
        ApplyUIText()

        ' All five combos share one handler, which tells them apart by the sender passed in.
        AddHandler CmbBroker1.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbBroker2.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbBroker3.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbBroker4.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbBroker5.ButtonPressed, AddressOf CmbControl_ButtonPressed

        AddHandler CmbBroker1.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbBroker2.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbBroker3.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbBroker4.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbBroker5.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        ' Init is public, so calling it again reloads the saved favorites from the service.
        Init()
    End Sub
    ''' <summary>
    ''' sender is typed as Object, so LoadCMB, ShowPopup and EditValue are bound at run time, and
    ''' sender must be one of the LookUpEdit combos.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs)
        Try
            ' Ellipsis loads the full list with no search key and then opens it. Delete empties
            ' the slot, which saves as an empty string.
            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = ButtonPredefines.Delete Then
                sender.EditValue = ""
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Raised when the typed text does not match an entry in the list. The list is reloaded with
    ''' that text as the search key and the popup is reopened.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' In VB, comparing a string with Nothing treats Nothing as an empty string. So this
            ' branch runs only when some text has been typed.
            If sender.Text <> Nothing Then
                LoadCMB(sender, CStr(sender.text))
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Only the first row of the user's favorites table is read. When the service returns no rows,
    ''' the combos stay empty and M_Broker1 to M_Broker5 keep their default of Nothing.
    ''' </summary>
    Private Sub LoadBrokerData()
        Try
            ' DTFavBroker is kept for SaveBroker, which edits this same table or adds its first
            ' row and then sends it back.
            DTFavBroker = FendarenServices.SDFEquityService.GetFavBrokerByUserID(SecurityManager.CurrentUser.U_ID)
            If DTFavBroker.Rows.Count > 0 Then
                CmbBroker1.SetMyValue(DTFavBroker(0).Broker1)
                ' Each code goes both into its combo and into its field, so Broker1 to Broker5
                ' report the loaded values even if the user never saves.
                M_Broker1 = DTFavBroker(0).Broker1
                CmbBroker2.SetMyValue(DTFavBroker(0).Broker2)
                M_Broker2 = DTFavBroker(0).Broker2
                CmbBroker3.SetMyValue(DTFavBroker(0).Broker3)
                M_Broker3 = DTFavBroker(0).Broker3
                CmbBroker4.SetMyValue(DTFavBroker(0).Broker4)
                M_Broker4 = DTFavBroker(0).Broker4
                CmbBroker5.SetMyValue(DTFavBroker(0).Broker5)
                M_Broker5 = DTFavBroker(0).Broker5
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' If validation fails, the form stays open and nothing is saved.
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            If DvpSave.Validate Then
                SaveBroker()
                ' Close runs whenever SaveBroker returns, including when the user answers No or
                ' when the policy swallows an exception.
                Me.Close()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

#Region "Function"
    ''' <summary>
    ''' Loading is wrapped here so the constructor and any later caller share one entry point.
    ''' </summary>
    Public Sub Init()
        Try
            LoadBrokerData()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
#End Region

#Region "ComboBox"
    ''' <summary>
    ''' v_sKey is Nothing when the ellipsis opens the list, and it is the typed text when called
    ''' from ProcessNewValue. The combo is matched by its Name, upper-cased, so a combo with any
    ''' other name gets no list at all.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            With v_ObjCmb
                Select Case UCase(CType(v_ObjCmb, DevExpress.XtraEditors.LookUpEditBase).Name)
                    Case "CMBBROKER1"
                        ' The value, caption and width strings are pipe-separated, with one entry
                        ' per column: code and name, 100 and 250 pixels wide.
                        Dim sFldValue As String = "qCPCode|CPName"
                        Dim sFldDesc As String = "Broker Code|Broker Name"
                        Dim sFldWidth As String = "100|250"
                        Dim dtCounterParty As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
                        ' The lookup fetches the code and name columns from the counterparty
                        ' source, filtered by the optional key and restricted to qCPType 1 or 3.
                        dtCounterParty = FendarenServices.UtilityService.GetLookUpData(sFldValue, "aaAAACounterPartySdf", v_sKey, " (qCPType=1 OR qCPType = 3) ")
                        If dtCounterParty.Rows.Count > 0 Then
                            For intCount As Integer = 0 To dtCounterParty.Rows.Count - 1
                                ' Each fetched code is compared with the Text of the other four
                                ' combos. For example, if CmbBroker2 shows X1 and CmbBroker4 shows
                                ' X2, those two rows are deleted, so neither code can also be
                                ' picked in slot 1.
                                If dtCounterParty(intCount)("qCPCode").ToString = CmbBroker2.Text _
                                Or dtCounterParty(intCount)("qCPCode").ToString = CmbBroker3.Text _
                                Or dtCounterParty(intCount)("qCPCode").ToString = CmbBroker4.Text _
                                Or dtCounterParty(intCount)("qCPCode").ToString = CmbBroker5.Text Then
                                    dtCounterParty(intCount).Delete()
                                End If
                            Next
                        End If
                        ' SetCMB binds the filtered table to the combo, using the column layout
                        ' given above.
                        SetCMB(v_ObjCmb, dtCounterParty, sFldValue, sFldDesc, sFldWidth)
                    ' Slots 2 to 5 repeat the slot 1 logic, each excluding the codes shown in the
                    ' four slots other than its own.
                    Case "CMBBROKER2"
                        Dim sFldValue As String = "qCPCode|CPName"
                        Dim sFldDesc As String = "Broker Code|Broker Name"
                        Dim sFldWidth As String = "100|250"
                        Dim dtCounterParty As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
                        dtCounterParty = FendarenServices.UtilityService.GetLookUpData(sFldValue, "aaAAACounterPartySdf", v_sKey, " (qCPType=1 OR qCPType = 3) ")
                        If dtCounterParty.Rows.Count > 0 Then
                            For intCount As Integer = 0 To dtCounterParty.Rows.Count - 1
                                If dtCounterParty(intCount)("qCPCode").ToString = CmbBroker1.Text _
                                    Or dtCounterParty(intCount)("qCPCode").ToString = CmbBroker3.Text _
                                Or dtCounterParty(intCount)("qCPCode").ToString = CmbBroker4.Text _
                                Or dtCounterParty(intCount)("qCPCode").ToString = CmbBroker5.Text Then
                                    dtCounterParty(intCount).Delete()
                                End If
                            Next
                        End If
                        SetCMB(v_ObjCmb, dtCounterParty, sFldValue, sFldDesc, sFldWidth)
                    Case "CMBBROKER3"
                        Dim sFldValue As String = "qCPCode|CPName"
                        Dim sFldDesc As String = "Broker Code|Broker Name"
                        Dim sFldWidth As String = "100|250"
                        Dim dtCounterParty As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
                        dtCounterParty = FendarenServices.UtilityService.GetLookUpData(sFldValue, "aaAAACounterPartySdf", v_sKey, " (qCPType=1 OR qCPType = 3) ")
                        If dtCounterParty.Rows.Count > 0 Then
                            For intCount As Integer = 0 To dtCounterParty.Rows.Count - 1
                                If dtCounterParty(intCount)("qCPCode").ToString = CmbBroker1.Text _
                                    Or dtCounterParty(intCount)("qCPCode").ToString = CmbBroker2.Text _
                                Or dtCounterParty(intCount)("qCPCode").ToString = CmbBroker4.Text _
                                Or dtCounterParty(intCount)("qCPCode").ToString = CmbBroker5.Text Then
                                    dtCounterParty(intCount).Delete()
                                End If
                            Next
                        End If
                        SetCMB(v_ObjCmb, dtCounterParty, sFldValue, sFldDesc, sFldWidth)
                    Case "CMBBROKER4"
                        Dim sFldValue As String = "qCPCode|CPName"
                        Dim sFldDesc As String = "Broker Code|Broker Name"
                        Dim sFldWidth As String = "100|250"
                        Dim dtCounterParty As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
                        dtCounterParty = FendarenServices.UtilityService.GetLookUpData(sFldValue, "aaAAACounterPartySdf", v_sKey, " (qCPType=1 OR qCPType = 3) ")
                        If dtCounterParty.Rows.Count > 0 Then
                            For intCount As Integer = 0 To dtCounterParty.Rows.Count - 1
                                If dtCounterParty(intCount)("qCPCode").ToString = CmbBroker1.Text _
                                    Or dtCounterParty(intCount)("qCPCode").ToString = CmbBroker2.Text _
                                Or dtCounterParty(intCount)("qCPCode").ToString = CmbBroker3.Text _
                                Or dtCounterParty(intCount)("qCPCode").ToString = CmbBroker5.Text Then
                                    dtCounterParty(intCount).Delete()
                                End If
                            Next
                        End If
                        SetCMB(v_ObjCmb, dtCounterParty, sFldValue, sFldDesc, sFldWidth)
                    Case "CMBBROKER5"
                        Dim sFldValue As String = "qCPCode|CPName"
                        Dim sFldDesc As String = "Broker Code|Broker Name"
                        Dim sFldWidth As String = "100|250"
                        Dim dtCounterParty As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
                        dtCounterParty = FendarenServices.UtilityService.GetLookUpData(sFldValue, "aaAAACounterPartySdf", v_sKey, " (qCPType=1 OR qCPType = 3) ")
                        If dtCounterParty.Rows.Count > 0 Then
                            For intCount As Integer = 0 To dtCounterParty.Rows.Count - 1
                                If dtCounterParty(intCount)("qCPCode").ToString = CmbBroker1.Text _
                                   Or dtCounterParty(intCount)("qCPCode").ToString = CmbBroker2.Text _
                                   Or dtCounterParty(intCount)("qCPCode").ToString = CmbBroker3.Text _
                                   Or dtCounterParty(intCount)("qCPCode").ToString = CmbBroker4.Text Then
                                    dtCounterParty(intCount).Delete()
                                End If
                            Next
                        End If
                        SetCMB(v_ObjCmb, dtCounterParty, sFldValue, sFldDesc, sFldWidth)
                End Select
            End With
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
#End Region

#Region "Save"
    ''' <summary>
    ''' Answering No leaves DTFavBroker, the service data and M_Broker1 to M_Broker5 unchanged.
    ''' </summary>
    Private Sub SaveBroker()
        Try
            If MessageBox.Show("Do You Want To Update Favorites Broker?", "Save", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' With no saved row, a new row is built for the current user and added to the
                ' table; otherwise row 0 is overwritten in place.
                If DTFavBroker.Rows.Count = 0 Then
                    Dim DRFavBroker As RS_SDFEquity.dsSDFEquity._FoEqtFavBrokerPdfRow = DTFavBroker.New_FoEqtFavBrokerPdfRow
                    DRFavBroker.U_ID = SecurityManager.CurrentUser.U_ID
                    ' Broker1 is converted without a Nothing check, unlike slots 2 to 5.
                    DRFavBroker.Broker1 = CmbBroker1.EditValue.ToString
                    ' An empty slot is stored as an empty string rather than a null value.
                    If CmbBroker2.EditValue = Nothing Then
                        DRFavBroker.Broker2 = ""
                    Else
                        DRFavBroker.Broker2 = CmbBroker2.EditValue.ToString
                    End If
                    If CmbBroker3.EditValue = Nothing Then
                        DRFavBroker.Broker3 = ""
                    Else
                        DRFavBroker.Broker3 = CmbBroker3.EditValue.ToString
                    End If
                    If CmbBroker4.EditValue = Nothing Then
                        DRFavBroker.Broker4 = ""
                    Else
                        DRFavBroker.Broker4 = CmbBroker4.EditValue.ToString
                    End If
                    If CmbBroker5.EditValue = Nothing Then
                        DRFavBroker.Broker5 = ""
                    Else
                        DRFavBroker.Broker5 = CmbBroker5.EditValue.ToString
                    End If
                    DTFavBroker.Rows.Add(DRFavBroker)
                Else
                    DTFavBroker(0).U_ID = SecurityManager.CurrentUser.U_ID
                    DTFavBroker(0).Broker1 = CmbBroker1.EditValue.ToString
                    ' Convert.ToString returns an empty string for Nothing, so cleared slots save
                    ' as empty strings, just as in the insert branch.
                    DTFavBroker(0).Broker2 = Convert.ToString(CmbBroker2.EditValue)
                    DTFavBroker(0).Broker3 = Convert.ToString(CmbBroker3.EditValue)
                    DTFavBroker(0).Broker4 = Convert.ToString(CmbBroker4.EditValue)
                    DTFavBroker(0).Broker5 = Convert.ToString(CmbBroker5.EditValue)
                End If
                ' The whole table goes to the service, carrying either the newly added row or the
                ' changed row 0.
                FendarenServices.SDFEquityService.UpdateFavBroker(DTFavBroker)

                ' The fields are refreshed only after the service call returns, so a failed update
                ' leaves them at their earlier values. Row 0 exists here in both branches.
                M_Broker1 = DTFavBroker(0).Broker1
                M_Broker2 = DTFavBroker(0).Broker2
                M_Broker3 = DTFavBroker(0).Broker3
                M_Broker4 = DTFavBroker(0).Broker4
                M_Broker5 = DTFavBroker(0).Broker5
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
#End Region

#Region "Property"
    ''' <summary>
    ''' These fields hold the codes last loaded or saved and are read back through Broker1 to
    ''' Broker5. They are Nothing until either event sets them.
    ''' </summary>
    Private M_Broker1 As String
    Private M_Broker2 As String
    Private M_Broker3 As String
    Private M_Broker4 As String
    Private M_Broker5 As String
    ''' <summary>
    ''' Set by LoadBrokerData. SaveBroker reads its row count, so the constructor's call to Init
    ''' must have run before a save.
    ''' </summary>
    Private DTFavBroker As RS_SDFEquity.dsSDFEquity._FoEqtFavBrokerPdfDataTable
    ''' <summary>
    ''' Returns the slot 1 code. If the policy swallows an exception, an empty string is returned
    ''' instead.
    ''' </summary>
    Public Function Broker1() As String
        Try
            Return M_Broker1
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Returns the slot 2 code, using the same pattern as Broker1.
    ''' </summary>
    Public Function Broker2() As String
        Try
            Return M_Broker2
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Returns the slot 3 code, using the same pattern as Broker1.
    ''' </summary>
    Public Function Broker3() As String
        Try
            Return M_Broker3
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Returns the slot 4 code, using the same pattern as Broker1.
    ''' </summary>
    Public Function Broker4() As String
        Try
            Return M_Broker4
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Returns the slot 5 code, using the same pattern as Broker1.
    ''' </summary>
    Public Function Broker5() As String
        Try
            Return M_Broker5
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
            Return ""
        End Try
    End Function
#End Region
End Class
