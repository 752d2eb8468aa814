' Edits one borrower record (name, address, contact, rating, paid-up capital and up to three
' shareholders with their amounts) through the radar loan service. Construction applies localized
' captions and runs Init, which at that point always sees an empty code and prepares a blank
' new-record form. To edit an existing borrower, a caller must call SetBorrowerCode and then Init
' again, which loads the row and locks the code field. Saving either builds a new row or updates
' the loaded one in DTBorrower, sends that table to the service, and records the code so
' GetBorrowerCode can return it after the form closes.
Imports DevExpress.XtraEditors
Imports FendarenCommonLib
Imports DevExpress.XtraEditors.Repository
Imports System.DirectoryServices
Imports System.Net.Mail
Imports System.ComponentModel
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarLoan.DSProLonBo
Imports FendarenServiceRef.RS_RadarLoan
Imports DevExpress.XtraPrinting
Imports FendarenServiceRef.SecurityManager
Imports ObreRo.BaseCollection
Imports FendarenServiceRef.RS_PoLon.DSPoLon.BoPoLonBorrowerDataTable
Imports FendarenServiceRef.RS_PoLon.DSPoLon.BoPoLonBorrowerRow
Imports FendarenServiceRef.RS_Facility.DSFacility
Imports FendarenServiceRef.RS_Facility
Imports FendarenServiceRef.RS_ClientInfo


Public Class FormRLBorrowerSdf

#Region "FORM-LEVEL VARIABLES"
    ''' <summary>
    ''' Code of the borrower being edited; empty means new-record mode, and both Init and
    ''' btnSave_Click branch on it.
    ''' </summary>
    Private m_sBorrowerCode As String = ""
    ''' <summary>
    ''' Set only after a successful save, so GetBorrowerCode yields an empty string when the form
    ''' was cancelled or the save failed.
    ''' </summary>
    Private sBorrowerCode As String = ""

    ''' <summary>
    ''' Table passed to UpdateBorrowerCode; in edit mode LoadBorrower replaces it with the service
    ''' result, and saving changes its first row in place.
    ''' </summary>
    Private DTBorrower As New FendarenServiceRef.RS_RadarLoan.DSProLonBo.BoLonBorrowerSdfDataTable

#End Region


#Region "FORM CONSTRUCTORS & INITIALIZER"
    ''' <summary>
    ''' Field initializers run before this body, so m_sBorrowerCode is still empty when Init runs
    ''' here and a fresh form always starts in new-record mode.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        Me.ApplyUIText()
        ' Add any initialization after the InitializeComponent() call.
        Init()

    End Sub

    ''' <summary>
    ''' Shareholder labels are built from the shared word plus " 1:" to " 3:", and the
    ''' per-shareholder amount label reuses the paid-up capital caption.
    ''' </summary>
    Private Sub ApplyUIText()
        Dim LANG = MainMdl.MYLanguage
        LbSubTitle.Text = LANG.Hdr_Borrower
        LbTitle.Text = LANG.Hdr_RadarLoan

        'Form
        Me.Text = LANG.Hdr_Borrower

        'Group Control
        gcBorrowerInfo.Text = LANG.Hdr_BorrowerInfo
        gcShareholder.Text = LANG.Hdr_ShareholderInfo

        'Button
        btnSave.Text = LANG.Btn_Save
        btnCancel.Text = LANG.Btn_Cancel

        'Label
        lblBorrowerCode.Text = LANG.Lbl_BorrowerCode
        lblBorrowerName.Text = LANG.Lbl_BorrowerName
        lblAddress.Text = LANG.Lbl_Address
        lblContactPerson.Text = LANG.Lbl_ContactPerson
        lblContactNo.Text = LANG.Lbl_ContactNo
        lblPaidUpCapital.Text = LANG.Lbl_PaidUpCapital
        lblRating.Text = LANG.Lbl_Rating
        lblShareholder1.Text = LANG.Str_Shareholder & " 1:"
        lblShareholder2.Text = LANG.Str_Shareholder & " 2:"
        lblShareholder3.Text = LANG.Str_Shareholder & " 3:"
        lblPL.Text = LANG.Lbl_PaidUpCapital
        lblShareholderName.Text = LANG.Lbl_ShareholderName

        'Textbox
        txtBorrowerCode.SuperTip = GetSuperTips(LANG.Stt_BorrowerCode, LANG.Stc_BorrowerCode)
        txtBorrowerName.SuperTip = GetSuperTips(LANG.Stt_BorrowerName, LANG.Stc_BorrowerName)
        txtAddress.SuperTip = GetSuperTips(LANG.Stt_Address, LANG.Stc_Address)
        txtContactPerson.SuperTip = GetSuperTips(LANG.Stt_ContactPerson, LANG.Stc_ContactPerson)
        txtContactNo.SuperTip = GetSuperTips(LANG.Stt_ContactNo, LANG.Stc_ContactNo)
        calcPaidUpcCapital.SuperTip = GetSuperTips(LANG.Stt_PaidUpCapital, LANG.Stc_PaidUpCapital)
        txtRating.SuperTip = GetSuperTips(LANG.Str_Rating, LANG.Stc_BorrowerRating)

        'TextBox
        txtShareholder1.SuperTip = GetSuperTips(LANG.Stt_Shareholder, LANG.Stc_Shareholder)
        txtShareholder2.SuperTip = GetSuperTips(LANG.Stt_Shareholder, LANG.Stc_Shareholder)
        txtShareholder3.SuperTip = GetSuperTips(LANG.Stt_Shareholder, LANG.Stc_Shareholder)

        'CalcEdit
        calcPL1.SuperTip = GetSuperTips(LANG.Stt_PaidUpCapital, LANG.Stc_PaidUpCapital)
        calcPL2.SuperTip = GetSuperTips(LANG.Stt_PaidUpCapital, LANG.Stc_PaidUpCapital)
        calcPL3.SuperTip = GetSuperTips(LANG.Stt_PaidUpCapital, LANG.Stc_PaidUpCapital)

        'Button
        btnSave.SuperTip = GetSuperTips(LANG.Stt_Save, LANG.Stc_Save)
        btnCancel.SuperTip = GetSuperTips(LANG.Stt_Cancel, LANG.Stc_Cancel)

        LANG = Nothing

    End Sub
#End Region


#Region "FORM BUTTON EVENTS"
    ''' <summary>
    ''' Closing without saving leaves sBorrowerCode untouched, so a caller reading GetBorrowerCode
    ''' afterwards gets an empty string.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Try
            Me.Close()

        Catch ex As Exception
            ' HandleException returns True when the named policy asks for a rethrow; otherwise the
            ' exception is handled and the form stays as it was.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Try
            ' When validation fails, nothing is written, no message appears and the form stays
            ' open.
            If dvpBorrower.Validate Then

                If m_sBorrowerCode = "" Then
                    Dim drNewBorrower As FendarenServiceRef.RS_RadarLoan.DSProLonBo.BoLonBorrowerSdfRow
                    ' Cleared so the table sent to the service carries only this new row, not one
                    ' left from an earlier failed attempt.
                    DTBorrower.Clear()
                    drNewBorrower = DTBorrower.NewBoLonBorrowerSdfRow

                    ' The code is taken from the text box only for new rows; the edit branch keeps
                    ' the loaded qBorrowerCode, matching the disabled code box.
                    drNewBorrower.qBorrowerCode = txtBorrowerCode.Text
                    drNewBorrower.BorrowerName = txtBorrowerName.Text
                    drNewBorrower.Address = txtAddress.Text
                    drNewBorrower.ContactPerson = txtContactPerson.Text
                    drNewBorrower.ContactNumber = txtContactNo.Text
                    drNewBorrower.Rating = txtRating.Text
                    drNewBorrower.PaidUpCapital = calcPaidUpcCapital.Value
                    drNewBorrower.Shareholder1 = txtShareholder1.Text
                    drNewBorrower.Shareholder2 = txtShareholder2.Text
                    drNewBorrower.Shareholder3 = txtShareholder3.Text
                    drNewBorrower.PL1 = calcPL1.Value
                    drNewBorrower.PL2 = calcPL2.Value
                    drNewBorrower.PL3 = calcPL3.Value

                    ' Audit stamps are set in both branches, so every save records the current
                    ' system time and user.
                    drNewBorrower.KeyInDate = UtilityService.g_dtSysNow
                    drNewBorrower.KeyInBy = SecurityManager.CurrentUser.U_ID

                    DTBorrower.Rows.Add(drNewBorrower)

                Else
                    ' Relies on LoadBorrower having filled DTBorrower with the record; editing the
                    ' existing row leaves it marked as modified rather than added.
                    With DTBorrower(0)
                        .BorrowerName = txtBorrowerName.Text
                        .Address = txtAddress.Text
                        .ContactPerson = txtContactPerson.Text
                        .ContactNumber = txtContactNo.Text
                        .Rating = txtRating.Text
                        .PaidUpCapital = calcPaidUpcCapital.Value
                        .Shareholder1 = txtShareholder1.Text
                        .Shareholder2 = txtShareholder2.Text
                        .Shareholder3 = txtShareholder3.Text
                        .PL1 = calcPL1.Value
                        .PL2 = calcPL2.Value
                        .PL3 = calcPL3.Value

                        .KeyInDate = UtilityService.g_dtSysNow
                        .KeyInBy = SecurityManager.CurrentUser.U_ID
                    End With
                End If


                ' If this call throws, the catch runs before the success message and before
                ' sBorrowerCode is set, so the form stays open and the caller gets no code.
                RadarLoanService.UpdateBorrowerCode(DTBorrower)

                MessageBox.Show(MainMdl.MYLanguage.Str_RecordSaved, MainMdl.MYLanguage.Hdr_RecordSaved, MessageBoxButtons.OK, MessageBoxIcon.Information)

                ' Recorded just before closing so a caller can read the saved code through
                ' GetBorrowerCode once the form is gone.
                sBorrowerCode = txtBorrowerCode.Text
                Me.Close()

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try
    End Sub

#End Region


#Region "FORM METHODS"
    Public Sub Init()
        Try
            ' Chooses the mode from m_sBorrowerCode; SetBorrowerCode must be called first for the
            ' edit branch to be taken.
            If m_sBorrowerCode = "" Then
                ' A new record starts with all four amounts at zero.
                calcPaidUpcCapital.Value = 0D
                calcPL1.Value = 0D
                calcPL2.Value = 0D
                calcPL3.Value = 0D
            Else
                LoadBorrower()
                ' The code identifies the record being updated, so it is locked once an existing
                ' borrower is loaded.
                txtBorrowerCode.Enabled = False
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try
    End Sub

    ''' <summary>
    ''' Controls are filled only when the service returns exactly one row; with zero or several rows
    ''' they keep their values, though DTBorrower is still replaced. Errors are not caught here and
    ''' reach Init's handler.
    ''' </summary>
    Public Sub LoadBorrower()
        DTBorrower = RadarLoanService.GetBorrowerCode(m_sBorrowerCode)

        If DTBorrower.Rows.Count = 1 Then
            With DTBorrower(0)
                txtBorrowerCode.Text = .qBorrowerCode
                txtBorrowerName.Text = .BorrowerName
                txtAddress.Text = .Address
                txtContactPerson.Text = .ContactPerson
                txtContactNo.Text = .ContactNumber
                txtRating.Text = .Rating
                calcPaidUpcCapital.Value = .PaidUpCapital
                txtShareholder1.Text = .Shareholder1
                txtShareholder2.Text = .Shareholder2
                txtShareholder3.Text = .Shareholder3
                calcPL1.Value = .PL1
                calcPL2.Value = .PL2
                calcPL3.Value = .PL3

            End With
        End If

    End Sub


    ''' <summary>
    ''' Returns the result through the ByRef argument: the code saved by this form, or an empty
    ''' string if no save succeeded.
    ''' </summary>
    Public Sub GetBorrowerCode(ByRef v_sBorrowerCode As String)

        Try
            v_sBorrowerCode = sBorrowerCode
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try


    End Sub

    ''' <summary>
    ''' Only stores the code; the form changes to edit mode when Init is called afterwards.
    ''' </summary>
    Public Sub SetBorrowerCode(ByVal v_sBorrowerCode As String)
        Try
            m_sBorrowerCode = v_sBorrowerCode

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try
    End Sub

#End Region

End Class
