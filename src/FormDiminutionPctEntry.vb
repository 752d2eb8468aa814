' Provides an entry form for the PD and LGD rates of one diminution-percentage record, keyed by
' date, agency, stage, secured flag and rank. If Set_Key is called before the form loads, Load
' switches to edit mode: it fetches the stored rates and locks every key field. Otherwise the date
' defaults to the business date from the utility service. Both lookups fill only on demand through
' LoadCMB, and the rank list is filtered by the chosen agency. Save fetches the record by its key,
' then updates it or adds a new row before sending the table back.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Data.Filtering
Imports FendarenServiceRef

Public Class FormDiminutionPctEntry
    ''' <summary>
    ''' Key fields are filled by Set_Key; an empty m_Agency is what tells Load to open in new-entry
    ''' mode.
    ''' </summary>
    Dim m_Date As Date
    Dim m_Agency As String = ""
    Dim m_Stage As Integer
    Dim m_Secured As Integer
    Dim m_Rank As Double

    ''' <summary>
    ''' Besides setting captions, this zeroes both rates and disables rank until an agency is
    ''' picked. The constructor runs it before Load, so rates fetched in edit mode overwrite these
    ''' zeros.
    ''' </summary>
    Private Sub ApplyUIText()

        Try
            Me.LblDate.Text = MYLanguage.Lbl_Date
            Me.LblAgency.Text = MYLanguage.Lbl_Agency
            Me.LblStage.Text = MYLanguage.Lbl_Stage
            Me.LblSecured.Text = MYLanguage.Lbl_Secured
            Me.LblRank.Text = MYLanguage.Lbl_Rank
            Me.LblPDRate.Text = MYLanguage.Lbl_PDRate
            Me.LblLGDRate.Text = MYLanguage.Lbl_LGDRate

            Me.Text = MYLanguage.Str_DiminutionPercentage
            Me.LblTitle.Text = MYLanguage.Str_DiminutionPercentage
            Me.BtnSave.Text = MYLanguage.Btn_Save
            Me.cePDRate.Value = 0
            Me.ceLGDRate.Value = 0

            Me.CmbRank.Enabled = False
            Me.GrpInput.Text = MYLanguage.Hdr_DiminutionDetails

            Me.BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Str_ConfirmToSave)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        ApplyUIText()

        ' Both lookups share the same handlers, and LoadCMB tells them apart by control name.
        AddHandler Me.CmbAgency.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler Me.CmbAgency.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler Me.CmbRank.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler Me.CmbRank.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

    End Sub

    ''' <summary>
    ''' The list is reloaded on every combo-button press before the popup opens. Delete sets
    ''' EditValue to "", which makes CmbAgency_EditValueChanged disable rank again.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                LoadCMB(CType(sender, LookUpEdit))
                sender.ShowPopup()
            ElseIf e.Button.Kind = ButtonPredefines.Delete Then
                sender.EditValue = ""
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Typed text that is not in the list is passed as the search key, so the reloaded popup is
    ''' narrowed to that text.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                LoadCMB(CType(sender, LookUpEdit), sender.text)
                sender.ShowPopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    Private Sub LoadCMB(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = Nothing)

        Try

            ' Dispatch uses the upper-cased control name, so renaming a control means it no longer
            ' loads.
            Dim v_strCMB As String = UCase(v_ObjCmb.Name)
            Select Case v_strCMB
                Case "CMBAGENCY"
                    QuickCMBLoad("BNDRATINGAGENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBRANK"
                    ' The rank source takes the current agency as a filter, which is why rank
                    ' stays disabled until an agency is set.
                    QuickCMBLoad("BNDRATINGPDF", v_ObjCmb, v_sKey, CmbAgency.EditValue.ToString, Nothing, Nothing, Nothing, 0, 0)
            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try

            If DvpSave.Validate() Then

                Dim ds As New RS_CALSAVOSystem.dsCALSAVOSystem.BoAAADiminutionPctTrnDataTable

                ' Lookup uses the same five key values as Load; only the first returned row is
                ' touched.
                ds = FendarenServices.CALSAVOSystemService.GetBoAAADiminutionPctTrnByDateStock(DtDate.DateTime.Date, CmbAgency.EditValue, TxtStage.EditValue, TxtSecured.EditValue, CmbRank.EditValue)

                Dim row As RS_CALSAVOSystem.dsCALSAVOSystem.BoAAADiminutionPctTrnRow
                ' An existing record keeps its key and gets new rates and audit fields; otherwise
                ' a full new row is built from the form.
                If ds.Rows.Count > 0 Then
                    ds(0).PDRate = CDbl(cePDRate.Value)
                    ds(0).LGDRate = CDbl(ceLGDRate.Value)
                    ds(0).KeyInDate = System.DateTime.Now
                    ds(0).KeyInBy = SecurityManager.CurrentUser.U_ID
                Else
                    row = ds.NewBoAAADiminutionPctTrnRow()
                    row.DiminutionDate = DtDate.DateTime.Date
                    row.Agency = CmbAgency.EditValue
                    row.Stage = TxtStage.EditValue
                    row.Secured = TxtSecured.EditValue
                    row.qRank = CmbRank.EditValue
                    row.PDRate = CDbl(cePDRate.Value)
                    row.LGDRate = CDbl(ceLGDRate.Value)
                    row.KeyInDate = System.DateTime.Now
                    row.KeyInBy = SecurityManager.CurrentUser.U_ID
                    ds.Rows.Add(row)
                End If

                ' The table sent holds either the modified fetched row or the one added row.
                FendarenServices.CALSAVOSystemService.UpdateBoAAADiminutionPctTrn(ds)

                MessageBox.Show(MYLanguage.Str_SaveSuccessfully, MYLanguage.Str_Save, MessageBoxButtons.OK, MessageBoxIcon.Information)

                Me.Close()

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' This must be called before the form is shown, because Load reads these fields.
    ''' </summary>
    Sub Set_Key(ByVal v_dtDate As Date, ByVal v_sAgency As String, ByVal v_sStage As Integer, ByVal v_sSecured As Integer, v_sRank As Double)
        m_Date = v_dtDate
        m_Agency = v_sAgency
        m_Stage = v_sStage
        m_Secured = v_sSecured
        m_Rank = v_sRank
    End Sub

    Private Sub FormDiminutionPctEntry_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' A non-empty agency from Set_Key means edit mode.
            If m_Agency.Length > 0 Then

                Dim ds As New RS_CALSAVOSystem.dsCALSAVOSystem.BoAAADiminutionPctTrnDataTable

                ds = FendarenServices.CALSAVOSystemService.GetBoAAADiminutionPctTrnByDateStock(m_Date, m_Agency, m_Stage, m_Secured, m_Rank)


                If ds.Rows.Count > 0 Then
                    cePDRate.Value = CDec(ds(0).PDRate)
                    ceLGDRate.Value = CDec(ds(0).LGDRate)
                End If

                CmbAgency.SetMyValue(m_Agency)
                CmbAgency.Enabled = False

                TxtStage.EditValue = m_Stage
                TxtStage.Enabled = False

                TxtSecured.EditValue = m_Secured
                TxtSecured.Enabled = False

                ' Rank is stored as a Double and converted for the lookup, e.g. CStr(2.0) gives
                ' "2".
                CmbRank.SetMyValue(CStr(m_Rank))
                ' This runs after the agency value is set, so it overrides any re-enabling done by
                ' CmbAgency_EditValueChanged.
                CmbRank.Enabled = False

                DtDate.DateTime = m_Date
                DtDate.Enabled = False

            Else
                ' In new entry mode, every key field stays editable and only the date is
                ' prefilled.
                DtDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbAgency_EditValueChanged(sender As Object, e As EventArgs) Handles CmbAgency.EditValueChanged

        ' Any empty agency disables rank, so a rank cannot be chosen without its agency filter.
        If CmbAgency.EditValue <> "" Then
            CmbRank.Enabled = True
        Else
            CmbRank.Enabled = False
        End If

    End Sub
End Class
