' Adds or edits one fund custodian tagging: the local and foreign custodian numbers of a fund and
' product type, each with a waiver flag. A caller that calls SetFundCode (and SetProductType)
' before the form loads gets the existing record, with fund and product type locked; without a
' fund code the form adds a new record. The four look-up combos share two handlers that fill each
' list from a code table chosen by the combo's name. Save confirms, writes the screen's values
' into the table DT, and sends the whole table to UpdateFundCustodianTagging.
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_SDFCP.dsSDFCP
Imports FendarenCommonLib
Public Class FormFundCustodianTaggingSDF

    ''' <summary>
    ''' An empty value means add mode; any other value makes both Load and Save work on the record
    ''' already stored for this fund and product type.
    ''' </summary>
    Private m_strFundCode As String = ""
    Private m_strProductType As String = ""

    ''' <summary>
    ''' Holds the rows of the last GetFundCustodianTaggingbyFundProd call; in edit mode its first
    ''' row is the record Save changes, and in add mode the new row is added to it.
    ''' </summary>
    Private DT As aaAAAFundCustodianTaggingSdfDataTable = New RS_SDFCP.dsSDFCP.aaAAAFundCustodianTaggingSdfDataTable
    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        LblTitle.Text = "Fund Custodian Tagging CALSAVO"


        ' All four combos share one handler, which tells them apart by their Name.
        AddHandler CmbFundCode.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CmbProductType.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CmbLocCustNum.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CmbForCustNum.ButtonPressed, AddressOf ComboControl_ButtonPressed


        ' Fires when the typed text is not in the combo's list, so the list is reloaded for that
        ' text.
        AddHandler CmbFundCode.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler CmbProductType.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler CmbLocCustNum.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler CmbForCustNum.ProcessNewValue, AddressOf ComboControl_ProcessNewValue

    End Sub

#Region "Combo Control Event"
    Private Sub ComboControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' The ellipsis loads the list with no key before opening the popup; OK on either
            ' custodian combo opens the blank custodian account record form instead.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
            Else
                If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.OK Then
                    Dim v_Name As Object
                    v_Name = sender.Name
                    If v_Name = "CmbLocCustNum" OrElse v_Name = "CmbForCustNum" Then
                        AutoWizard.ShowNewRecord("IaaAAACustodianAccDetailCalsavo")
                    End If
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub ComboControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Comparing a String with Nothing treats Nothing as "", so an empty combo neither
            ' reloads nor pops up.
            If sender.Text <> Nothing Then
                LoadCMB(sender, CStr(sender.text))
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub LoadCMB(v_ObjCmb As Object, Optional v_sKey As String = Nothing)
        Try
            ' The name is upper-cased so its case does not matter; a combo not listed here loads
            ' nothing, and both custodian combos share one code table.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBPRODUCTTYPE"
                    QuickCMBLoad("PRODUCTTYPESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBFUNDCODE"
                    QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBLOCCUSTNUM", "CMBFORCUSTNUM"
                    QuickCMBLoad("CUSTODIANACCDETAILSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
#End Region

    Public Sub SetFundCode(v_strFundCode As String)
        Try
            ' This only stores the value; Load reads it, so it must be called before the form is
            ' shown.
            m_strFundCode = v_strFundCode
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Public Sub SetProductType(v_strProductType As String)
        Try
            m_strProductType = v_strProductType
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub FormCustodianCALSAVO_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' In edit mode the fund and product type cannot be changed; if no record is found,
            ' every control stays blank.
            If m_strFundCode <> "" Then
                CmbFundCode.Enabled = False
                CmbProductType.Enabled = False
                DT = FendarenServices.SDFCPService.GetFundCustodianTaggingbyFundProd(m_strFundCode, m_strProductType)

                If DT.Rows.Count > 0 Then
                    Me.CmbFundCode.SetMyValue(DT(0).qFundCode.ToString)
                    Me.CmbProductType.SetMyValue(DT(0).qProductType.ToString)
                    Me.CmbLocCustNum.SetMyValue(DT(0).LocCustodianNo.ToString)
                    Me.CmbForCustNum.SetMyValue(DT(0).ForCustodianNo.ToString)
                    ' The waiver flags are stored as numbers, where any nonzero value shows as
                    ' checked.
                    Me.chkLocWaiverFlag.Checked = DT(0).LocWaiverFlag <> 0
                    Me.chkForWaiverFlag.Checked = DT(0).ForWaiverFlag <> 0

                End If

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            ' Nothing is asked or saved unless the dvpCustodian validation rules pass.
            If dvpCustodian.Validate Then
                If MessageBox.Show("Confirm Save Fund Custodian Tagging?", "Save",
                MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    ' Before inserting, the chosen fund and product type are looked up; a record
                    ' found stops with a message and leaves the form open.
                    If m_strFundCode = "" Then
                        DT = FendarenServices.SDFCPService.GetFundCustodianTaggingbyFundProd(Me.CmbFundCode.EditValue.ToString, Me.CmbProductType.EditValue.ToString)
                        If DT.Rows.Count > 0 Then
                            MessageBox.Show("Fund Custodian Tagging Already Exist in the System.", "Record Found", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Else
                            ' The row is made from the table the check just returned with no rows,
                            ' so the table sent holds only this new row.
                            Dim DR As aaAAAFundCustodianTaggingSdfRow = DT.NewaaAAAFundCustodianTaggingSdfRow
                            DR.qFundCode = Me.CmbFundCode.EditValue.ToString
                            DR.qProductType = Me.CmbProductType.EditValue.ToString
                            DR.LocCustodianNo = Me.CmbLocCustNum.EditValue.ToString
                            DR.ForCustodianNo = Me.CmbForCustNum.EditValue.ToString
                            ' Checked is stored as 1 and unchecked as 0, matching the nonzero test
                            ' used on load.
                            DR.LocWaiverFlag = IIf(Me.chkLocWaiverFlag.Checked = True, 1, 0)
                            DR.ForWaiverFlag = IIf(Me.chkForWaiverFlag.Checked = True, 1, 0)

                            ' Stamped with the service's system time and the current user's ID;
                            ' the edit branch overwrites both the same way.
                            DR.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                            DR.KeyInBy = SecurityManager.CurrentUser.U_ID
                            DT.Rows.Add(DR)

                            FendarenServices.SDFCPService.UpdateFundCustodianTagging(DT)
                            MessageBox.Show("New Fund Custodian Tagging Added.", "Added", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Me.Close()
                        End If

                    Else

                        ' The fund and product combos are disabled in this mode, so these two
                        ' values are written back as they were loaded.
                        DT(0).qFundCode = Me.CmbFundCode.EditValue.ToString
                        DT(0).qProductType = Me.CmbProductType.EditValue.ToString
                        DT(0).LocCustodianNo = Me.CmbLocCustNum.EditValue.ToString
                        DT(0).ForCustodianNo = Me.CmbForCustNum.EditValue.ToString
                        DT(0).LocWaiverFlag = IIf(Me.chkLocWaiverFlag.Checked = True, 1, 0)
                        DT(0).ForWaiverFlag = IIf(Me.chkForWaiverFlag.Checked = True, 1, 0)

                        DT(0).KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                        DT(0).KeyInBy = SecurityManager.CurrentUser.U_ID

                        FendarenServices.SDFCPService.UpdateFundCustodianTagging(DT)
                        MessageBox.Show("Fund Custodian Tagging Changes Saved.", "Saved", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.Close()
                    End If

                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
