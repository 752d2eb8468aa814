' Edits one security agent record in a form. A blank form adds a new agent, and a form given an
' existing code loads that agent and locks the code box. Init only looks at the stored code, and
' the constructor runs Init while that code is still empty. To edit an agent, a caller therefore
' calls SetSecAgentCode and then Init again. Save writes the single row of DTSecAgent through the
' loan service, and only a save fills the code that GetSecAgentCode hands back, so a cancelled
' form yields an empty string.
Option Explicit On

Imports FendarenServiceRef
Imports FendarenMultilingual
Imports FendarenServiceRef.RS_RadarLoan.DSProLonBo
Public Class FormRLSecAgentSdf
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Try
            Me.Close()
        Catch ex As Exception
            ' HandleException decides by the named policy whether the error is rethrown; when it
            ' returns False the error is swallowed and the form stays as it is.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            ' Nothing is written unless the validation provider accepts the fields; a failed check
            ' leaves the form open with nothing sent.
            If dvpSecAgent.Validate Then
                ' An empty stored code means add mode, so a fresh row is built from the boxes;
                ' otherwise the loaded row is edited in place.
                If m_sSecAgentCode = "" Then
                    ' A row left by a save the service refused is dropped, so only this one is sent.
                    DTSecAgent.Clear()
                    Dim objRow As BoLonSecAgentSdfRow = DTSecAgent.NewBoLonSecAgentSdfRow
                    objRow.qSecAgentCode = txtSecAgentCode.Text
                    objRow.SecAgentName = txtSecAgentName.Text
                    objRow.Address = txtAddress.Text
                    objRow.ContactPerson = txtContactPerson.Text
                    objRow.ContactNumber = txtContactNo.Text
                    objRow.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                    objRow.KeyInBy = SecurityManager.CurrentUser.U_ID
                    DTSecAgent.Rows.Add(objRow)
                Else
                    ' Edit mode works on the row LoadSecAgent put in the table, and the code
                    ' column is not rewritten because its box is locked.
                    DTSecAgent.Item(0).SecAgentName = txtSecAgentName.Text
                    DTSecAgent.Item(0).Address = txtAddress.Text
                    DTSecAgent.Item(0).ContactPerson = txtContactPerson.Text
                    DTSecAgent.Item(0).ContactNumber = txtContactNo.Text
                    DTSecAgent.Item(0).KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                    DTSecAgent.Item(0).KeyInBy = SecurityManager.CurrentUser.U_ID
                End If
                FendarenServices.RadarLoanService.UpdateSecAgentCode(DTSecAgent)
                MessageBox.Show(MYLanguage.Str_RecordSaved, MYLanguage.Hdr_RecordSaved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Set only after the service call returns, so a save that throws leaves
                ' GetSecAgentCode returning the earlier value.
                sSecAgentCode = txtSecAgentCode.Text
                Me.Close()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private m_sSecAgentCode As String = ""
    Private DTSecAgent As New BoLonSecAgentSdfDataTable
    ''' <summary>
    ''' Code reported back to the caller through GetSecAgentCode, filled only by a successful save.
    ''' </summary>
    Private sSecAgentCode As String = ""
    Public Sub SetSecAgentCode(v_sSecAgentCode As String)
        Try
            m_sSecAgentCode = v_sSecAgentCode
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Public Sub New()
        InitializeComponent()
        ApplyUIText()
        Init()
    End Sub

    Private Sub ApplyUIText()
        With MainMdl.MYLanguage
            LbSubTitle.Text = .Hdr_SecAgent
            LbTitle.Text = .Hdr_RadarLoan
            Me.Text = .Hdr_SecAgent
            gcSecAgent.Text = .Hdr_SecAgentInfo
            btnSave.Text = .Btn_Save
            btnCancel.Text = .Btn_Cancel
            lblSecAgentCode.Text = .Lbl_SecAgentCode
            lblSecAgentName.Text = .Lbl_SecAgentName
            lblAddress.Text = .Lbl_Address
            lblContactPerson.Text = .Lbl_ContactPerson
            lblContactNo.Text = .Lbl_ContactNo

            txtSecAgentCode.SuperTip = ModClientUtility.GetSuperTips(.Stt_SecAgentCode, .Stc_SecAgentCode)
            txtSecAgentName.SuperTip = ModClientUtility.GetSuperTips(.Stt_SecAgentName, .Stc_SecAgentName)
            txtAddress.SuperTip = ModClientUtility.GetSuperTips(.Stt_Address, .Stc_Address)
            txtContactPerson.SuperTip = ModClientUtility.GetSuperTips(.Stt_ContactPerson, .Stc_ContactPerson)
            txtContactNo.SuperTip = ModClientUtility.GetSuperTips(.Stt_ContactNo, .Stc_ContactNo)
            btnSave.SuperTip = ModClientUtility.GetSuperTips(.Stt_Save, .Stc_Save)
            btnCancel.SuperTip = ModClientUtility.GetSuperTips(.Stt_Cancel, .Stc_Cancel)
        End With
    End Sub

    Public Sub Init()
        Try
            If m_sSecAgentCode <> "" Then
                LoadSecAgent()
                txtSecAgentCode.Enabled = False
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Public Sub LoadSecAgent()
        ' The table is replaced by the service result, and the boxes are filled only when exactly
        ' one row comes back; with zero or several rows they stay blank.
        DTSecAgent = FendarenServices.RadarLoanService.GetSecAgentCode(m_sSecAgentCode)
        If DTSecAgent.Rows.Count = 1 Then
            txtSecAgentCode.Text = DTSecAgent.Item(0).qSecAgentCode
            txtSecAgentName.Text = DTSecAgent.Item(0).SecAgentName
            txtAddress.Text = DTSecAgent.Item(0).Address
            txtContactPerson.Text = DTSecAgent.Item(0).ContactPerson
            txtContactNo.Text = DTSecAgent.Item(0).ContactNumber
        End If
    End Sub
    Public Sub GetSecAgentCode(ByRef v_sSecAgentCode As String)
        Try
            v_sSecAgentCode = sSecAgentCode
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
