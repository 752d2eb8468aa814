' Lets the user create or update a UTF attribute SDF record made of an attribute code picked from
' a lookup, an attribute and a description. A caller may preset the code with SetAttriCode before
' the form loads. Load then checks that the code exists and locks the lookup, or shows an error
' and closes the form. The lookup list is not filled up front; the combo's own events fill it on
' demand, filtered by any typed text. Saving validates the input, fetches the record matching the
' code and attribute pair, updates it or adds a new row, sends the table to the service and closes
' the form.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarUTF

Public Class FormUTFAttributeSDF
    ''' <summary>
    ''' An empty string means no preset code. SetAttriCode writes it and Load reads it.
    ''' </summary>
    Private m_sAttriCode As String = ""
    ''' <summary>
    ''' Most captions and tooltips come from MYLanguage. The subtitle, code label, group caption and
    ''' code tooltip are fixed text.
    ''' </summary>
    Private Sub ApplyUIText()
        Me.Text = "UTF Attribute SDF"


        LblSubTitle.Text = "Attribute SDF"
        LblAttribute.Text = MYLanguage.Lbl_Attribute
        LblAttributeCode.Text = "Attribute Code: "
        LblDescription.Text = MYLanguage.Lbl_Description
        BtnSave.Text = MYLanguage.Btn_Save
        GrpContain.Text = "UTF Attribute Information"
        BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        CmbAttributeCode.SuperTip = GetSuperTips("Attribute Code", "Please Enter Attribute Code")
        TxtAttribute.SuperTip = GetSuperTips(MYLanguage.Stt_Attribute, MYLanguage.Stc_Attribute)
        TxtDescription.SuperTip = GetSuperTips(MYLanguage.Stt_Description, MYLanguage.Stc_Description)
    End Sub
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
        ' The combo starts empty. These two handlers load its list only when the user opens it or
        ' types into it.
        AddHandler CmbAttributeCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler Me.CmbAttributeCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
    End Sub
    Private Sub LoadCMB(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            ' Dispatches on the upper-cased control name, so any other control passed in is
            ' ignored without error.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBATTRIBUTECODE"
                    ' v_sKey filters the list. It is Nothing when the list is opened by the
                    ' drop-down button, so no filter applies then.
                    QuickCMBLoad("UTFATTRIBUTECODESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub CmbControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs)
        Try
            ' Only the drop-down arrow reloads the list; other editor buttons do nothing here.
            If e.Button.Kind = ButtonPredefines.Combo Then
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' The typed text becomes the filter key, so the popup lists only entries that match
            ' what was typed.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Takes effect only if called before the form is shown, because Load is the only reader.
    ''' </summary>
    Public Sub SetAttriCode(v_sExtCode As String)
        m_sAttriCode = v_sExtCode
    End Sub

    Private Sub FormEFMMapFundSDF_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try

            ' For example, after SetAttriCode("A1"), the service is queried for A1. If a row comes
            ' back, the combo shows A1 and is disabled so the code cannot be changed; otherwise
            ' the form closes.
            If m_sAttriCode.Length > 0 Then
                Dim dtable As DsProUTFFo.aaUTFAttributeCodeSdfDataTable = FendarenServices.RadarUTFService.GetaaUTFAttributeCodeSdfByAttributeCode(m_sAttriCode)
                If dtable.Rows.Count > 0 Then
                    CmbAttributeCode.SetMyValue(m_sAttriCode)
                    CmbAttributeCode.Enabled = False


                Else
                    MessageBox.Show(MYLanguage.Str_AttributeCodeNotFound1 & m_sAttriCode & MYLanguage.Str_AttributeCodeNotFound2, MYLanguage.Str_RecordNotFound, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            ' If validation fails, nothing is read or saved and the form stays open.
            If dvpSave.Validate = True Then
                ' The record is looked up by code and attribute together. Keeping the code but
                ' changing the attribute text therefore adds a new row instead of renaming the
                ' existing one.
                Dim objUTFAttributeSDFDT As DsProUTFFo.aaUTFAttributeSdfDataTable = FendarenServices.RadarUTFService.GetaaUTFAttributeSdfByAttributeCodeNAttribute(CmbAttributeCode.Text, TxtAttribute.Text)
                If objUTFAttributeSDFDT.Rows.Count > 0 Then
                    objUTFAttributeSDFDT(0).AttributeCode = CmbAttributeCode.Text
                    objUTFAttributeSDFDT(0).Attribute = TxtAttribute.Text
                    objUTFAttributeSDFDT(0).Description = TxtDescription.Text
                    objUTFAttributeSDFDT(0).KeyInDate = Date.Now
                    objUTFAttributeSDFDT(0).KeyInBy = SecurityManager.CurrentUser.U_ID
                Else
                    Dim drUTFAttributeSDF As DsProUTFFo.aaUTFAttributeSdfRow
                    drUTFAttributeSDF = objUTFAttributeSDFDT.NewaaUTFAttributeSdfRow
                    drUTFAttributeSDF.AttributeCode = CmbAttributeCode.Text
                    drUTFAttributeSDF.Attribute = TxtAttribute.Text
                    drUTFAttributeSDF.Description = TxtDescription.Text
                    drUTFAttributeSDF.KeyInDate = Date.Now
                    drUTFAttributeSDF.KeyInBy = SecurityManager.CurrentUser.U_ID
                    ' The new row goes into the table the service returned, so the same update
                    ' call below persists both the edit case and the insert case.
                    objUTFAttributeSDFDT.Rows.Add(drUTFAttributeSDF)
                End If

                FendarenServices.RadarUTFService.UpdateaaUTFAttributeSdf(objUTFAttributeSDFDT)
                MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)

                ' The form closes only after a successful save; an exception skips this line and
                ' the form stays open.
                Me.Close()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
