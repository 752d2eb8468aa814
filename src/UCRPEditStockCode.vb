' Lets a user look up an existing stock code, then rename it along with its name and description
' through a remote service. The form has two modes. In lookup mode the searchable combo is shown
' and choosing a code fills read-only detail fields. In edit mode the combo is hidden, the
' original values are copied into read-only "original" fields and a free-text box takes the new
' code. Save depends on Edit having run first, because it reads the original code and updater that
' Edit captured, and each handler passes failures to the "PresentationPolicy" exception policy,
' rethrowing only when the policy returns True.
Imports FendarenServiceRef

Public Class UCRPEditStockCode
    ''' <summary>
    ''' Details of the last looked-up security, shared between the lookup handler and the edit
    ''' handler.
    ''' </summary>
    Dim sStockName As String
    Dim sDescription As String
    Dim sProductType As String

    ''' <summary>
    ''' Audit values: the lookup fills them from the stored row, and Edit overwrites them with the
    ''' current time and user, so Save sends the user who pressed Edit.
    ''' </summary>
    Dim sUpdate As String
    Dim sUpdateDate As String
    Dim sUpdateTime As String
    Dim sUpdateBy As String

    Dim con As SqlClient.SqlConnection
    Dim ds As New DataSet
    Dim da As SqlClient.SqlDataAdapter
    Dim builder As New SqlClient.SqlConnectionStringBuilder
    Dim myCommand As SqlClient.SqlCommand


    ''' <summary>
    ''' The combo's list is loaded on demand: the two handlers attached here fill it when the
    ''' drop-down button is pressed or a value not in the list is typed.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()
            ApplyUIText()
            Init()
            AddHandler cmbStockCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
            AddHandler cmbStockCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then
                Throw
            End If
        End Try

    End Sub
    Private Sub ApplyUIText()
        LblStockCode.Text = MYLanguage.Lbl_StockCode
        LblOriginalStockCode.Text = MYLanguage.Lbl_OriginalStockCode
        LblStockName.Text = MYLanguage.Lbl_StockName
        LblOriginalStockName.Text = MYLanguage.Lbl_OriginalStockName
        LblDescription.Text = MYLanguage.Lbl_Description
        LblOriginalStockDescription.Text = MYLanguage.Lbl_OriginalStockDescription
        LblProductType.Text = MYLanguage.Lbl_ProductType
        LblUpdateDate.Text = MYLanguage.Lbl_UpdateDate
        LblUpdateTime.Text = MYLanguage.Lbl_UpdateTime
        LblUpdateBy.Text = MYLanguage.Lbl_UpdateBy
        LblTitle.Text = MYLanguage.Str_EditStockCode
        BtnSave.Text = MyLanguage.Btn_Save
        BtnNew.Text = MyLanguage.Btn_New
        grpEditStockCode.Text = MYLanguage.Str_EditStockCode
        BtnEdit.SuperTip = GetSuperTips(MYLanguage.Stt_Edit, MYLanguage.Stc_Edit)
        BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        BtnNew.SuperTip = GetSuperTips(MYLanguage.Stt_New, MYLanguage.Stc_New)
    End Sub
    ''' <summary>
    ''' Returns the form to lookup mode: every field is blanked, the combo replaces the new-code
    ''' box, and Edit and the original-value fields are hidden. Save stays visible but disabled, so
    ''' nothing can be saved until Edit is pressed.
    ''' </summary>
    Private Sub Init()
        Try

            txtDescription.Text = ""
            txtProductType.Text = ""
            txtStockName.Text = ""
            txtUpdateBy.Text = ""
            txtUpdateDate.Text = ""
            txtUpdateTime.Text = ""
            cmbStockCode.EditValue = ""
            txtStockCode.Text = ""
            BtnSave.Visible = True
            BtnSave.Enabled = False
            BtnEdit.Visible = False
            cmbStockCode.Visible = True
            txtStockCode.Visible = False
            LblOriginalStockCode.Visible = False
            txtOriginalStockCode.Visible = False
            LblOriginalStockDescription.Visible = False
            txtOriginalDescription.Visible = False
            LblOriginalStockName.Visible = False
            txtOriginalStockName.Visible = False
            GridControl1.Visible = False


            ' The hidden grid is bound to a fresh empty table, so any earlier rows are dropped on
            ' reset.
            Dim dtGrid As New DataTable
            GridControl1.DataSource = dtGrid
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Fills the given combo from the "STOCKSDF" lookup, filtered by the key when one is passed.
    ''' The name is taken from the control itself, or from its properties object when that name is
    ''' empty. The match is case-insensitive, and any name other than cmbStockCode does nothing.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_skey As String = Nothing)
        Try

            Dim sControlName As String
            sControlName = v_ObjCmb.name
            If Len(sControlName) = 0 Then sControlName = v_ObjCmb.properties.Name

            Select Case UCase(sControlName)
                Case "CMBSTOCKCODE"
                    QuickCMBLoad("STOCKSDF", v_ObjCmb, v_skey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then
                Throw
            End If
        End Try

    End Sub
    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        Init()
    End Sub
    ''' <summary>
    ''' Only the predefined drop-down button loads the full, unfiltered list before opening the
    ''' popup; other buttons on the editor are ignored.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' A typed value that is not in the list reloads the list with that text as the key and reopens
    ''' it, so typing works as a search filter. The step runs only when text is present.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the typed code and shows the first matching row. With no match on a non-empty code,
    ''' the fields are cleared and Edit is hidden; they are still disabled below.
    ''' </summary>
    Public Sub CmbStockCode_EditValueChanged(sender As Object, e As EventArgs) Handles cmbStockCode.EditValueChanged
        Try
            Dim dtSecuritySdf As RS_SDFTran.dsSDFTran.aaAAASecuritySdfDataTable
            Dim drSecuritySdf As RS_SDFTran.dsSDFTran.aaAAASecuritySdfRow
            Dim arrSplitString As String() = Nothing

            ' Only the first row is used if the service returns several for the code.
            dtSecuritySdf = FendarenServices.SDFTranService.GetSecurityByStockCode(cmbStockCode.Text)
            If dtSecuritySdf.Count > 0 Then
                drSecuritySdf = dtSecuritySdf(0)
                sStockName = drSecuritySdf.StockName
                sDescription = drSecuritySdf.Description
                sProductType = drSecuritySdf.qProductType

                ' The audit timestamp is split on spaces. Three or more parts give the first as
                ' the date and the second and third joined as the time, so "d t PM" yields date
                ' "d" and time "t PM". Two parts give the second part alone as the time, and a
                ' single part shows " - " as the time.
                sUpdate = drSecuritySdf.KeyInDate

                arrSplitString = sUpdate.Split(" ")  'spilt date time
                sUpdateDate = arrSplitString(0)
                If arrSplitString.Length > 2 Then
                    sUpdateTime = arrSplitString(1) + " " + arrSplitString(2)
                Else
                    If arrSplitString.Length = 1 Then
                        sUpdateTime = " - "
                    Else
                        sUpdateTime = arrSplitString(1)
                    End If
                End If

                sUpdateBy = drSecuritySdf.KeyInBy

                txtUpdateDate.Text = sUpdateDate
                txtUpdateTime.Text = sUpdateTime
                txtUpdateBy.Text = sUpdateBy


                txtStockName.Text = sStockName
                txtDescription.Text = sDescription
                txtProductType.Text = sProductType

                ' A match switches the buttons so that only Edit is offered.
                BtnEdit.Visible = True
                BtnSave.Visible = False
            ElseIf cmbStockCode.Text <> "" Then
                txtStockName.Text = ""
                txtDescription.Text = ""
                txtProductType.Text = ""
                txtUpdateDate.Text = ""
                txtUpdateTime.Text = ""
                txtUpdateBy.Text = ""
                BtnEdit.Visible = False
                BtnSave.Visible = True
                BtnSave.Enabled = False
            End If
            ' Runs for every outcome, so the detail fields stay read-only whether or not a row was
            ' found.
            txtDescription.Enabled = False
            txtProductType.Enabled = False
            txtStockName.Enabled = False
            txtUpdateBy.Enabled = False
            txtUpdateDate.Enabled = False
            txtUpdateTime.Enabled = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Switches to edit mode and stamps the current time and user as the updater.
    ''' </summary>
    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles BtnEdit.Click
        Try

            'get user to update
            'get system date to update
            Dim arrUpdate As String()

            ' The current time is turned into text with the default format and split the same way
            ' as the stored timestamp, so a trailing AM/PM part joins the time.
            arrUpdate = CStr(Date.Now).Split(" ")  'spilt date time
            sUpdateDate = arrUpdate(0)
            If arrUpdate.Length > 2 Then
                sUpdateTime = arrUpdate(1) + " " + arrUpdate(2)
            Else
                sUpdateTime = arrUpdate(1)
            End If
            sUpdateBy = SecurityManager.CurrentUser.U_ID

            ' The original values are captured here, before the combo text is cleared below, and
            ' kept in the read-only original fields; Save later reads the old code from those
            ' fields.
            Dim sOriginalStockCode As String = cmbStockCode.Text
            Dim sOriginalStockName As String = txtStockName.Text
            Dim sOriginalStockDesc As String = txtDescription.Text

            txtStockCode.Text = sOriginalStockCode
            txtUpdateDate.Text = sUpdateDate
            txtUpdateTime.Text = sUpdateTime
            txtUpdateBy.Text = sUpdateBy


            txtOriginalStockCode.Text = sOriginalStockCode
            txtOriginalStockName.Text = sOriginalStockName
            txtOriginalDescription.Text = sOriginalStockDesc
            cmbStockCode.Text = ""
            txtStockCode.Visible = True
            ' Only the name and description become editable; product type and the audit fields
            ' stay disabled.
            txtDescription.Enabled = True
            txtStockName.Enabled = True

            cmbStockCode.Visible = False
            BtnEdit.Visible = False
            BtnSave.Visible = True
            BtnSave.Enabled = True
            LblOriginalStockCode.Visible = True
            txtOriginalStockCode.Visible = True
            LblOriginalStockDescription.Visible = True
            txtOriginalDescription.Visible = True
            LblOriginalStockName.Visible = True
            txtOriginalStockName.Visible = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then
                Throw
            End If
        End Try
    End Sub
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            Dim sNewStockCode As String = txtStockCode.Text
            Dim sOriginalStockCode As String = txtOriginalStockCode.Text
            Dim sDate As String = Format(FendarenServices.UtilityService.g_dtSysNow(), "yyyy-MM-dd hh:mm:ss.000")

            'check current stock code is same with original stockcode
            '' exist stock code at  AAAPriceSdf
            Dim LstPrice As New RS_RadarPortFolio.DsProGenBo.BoAAAPositionTrnDataTable
            Dim LstPositionHst As New RS_RadarPortFolio.DsProGenBo.BoAAAPositionMstHstDataTable
            Dim LstPriceSdf As New DataTable
            Dim LstSecuritySdf As New DataTable
            Dim LstStockReference As New DataTable


            ' Validation runs first, so an empty new code, name or description stops before any
            ' database query.
            If ValidateEntry() = False Then
                MessageBox.Show(MYLanguage.Str_ValidationFail,
                                         MYLanguage.Col_Failed, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            Dim DtCheck As New RS_UtilityService.dsSDFSystem.sp_DynamicSQLDataTable
            ' Single quotes in the new code are doubled before it is put into the SQL text, so a
            ' code such as O'NEIL becomes 'O''NEIL' in the query.
            DtCheck = FendarenServices.UtilityService.GetDynamicData("select qStockCode from aaAAASecuritySdf where qstockcode='" & Replace(sNewStockCode, "'", "''") & "'")
            ' Only the original code is trimmed, so a new code with surrounding spaces is not seen
            ' as the same code. This check runs before the existence check, so the same-code
            ' message takes priority.
            If Trim(sOriginalStockCode) = sNewStockCode Then
                MsgBox("Original Stock Code (" & sOriginalStockCode & ") same with new Stock Code (" & sNewStockCode & ")", MsgBoxStyle.Critical, MYLanguage.Col_Failed)
                Exit Sub
            ElseIf DtCheck.Rows.Count > 0 Then
                MsgBox("The new Stock Code (" & sNewStockCode & ") already exist at system. Please key in another stock code!", MsgBoxStyle.Critical, MYLanguage.Col_Failed)
                Exit Sub
            End If

            ' The wait message is modal, so the update starts only after the user closes it.
            MsgBox(MYLanguage.Str_PatienceWaitToProcess, MsgBoxStyle.Information, MYLanguage.Str_PleaseWait)

            ' A service result of 1 means success; any other return value is reported as a failed,
            ' rolled-back change.
            If FendarenServices.RadarPortFolioService.UpdateStockCode(sOriginalStockCode, sNewStockCode, sUpdateBy, txtStockName.Text, txtDescription.Text) = 1 Then
                MsgBox(MYLanguage.Str_StockCodeChanged, MsgBoxStyle.Information, MYLanguage.Str_RecordChanged)
            Else
                MsgBox(MYLanguage.Str_FailChangeStockCodeNRollBack, MsgBoxStyle.Critical, MYLanguage.Col_Failed)
            End If
            LstPriceSdf = FendarenServices.UtilityService.GetDynamicData("select * from aaAAAPriceSdf where qStockCode='" & Replace(txtStockCode.Text, "'", "''") & "'")
            ' The form is reset after both success and failure, discarding the typed values.
            Init()
        Catch ex As Exception
            ' Exceptions here are shown directly instead of going through the exception policy,
            ' followed by the rollback message and a reset.
            MsgBox(ex.Message, MsgBoxStyle.Critical, MYLanguage.Col_Failed)
            MsgBox(MYLanguage.Str_FailChangeStockCodeNRollBack, MsgBoxStyle.Critical, MYLanguage.Col_Failed)
            Init()
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when the new code, name and description are all non-blank after trimming;
    ''' a value made only of spaces counts as blank.
    ''' </summary>
    Private Function ValidateEntry() As Boolean
        Try
            ValidateEntry = True

            If (Trim(txtStockCode.Text) <> "" AndAlso Trim(txtStockName.Text) <> "" AndAlso Trim(txtDescription.Text) <> "") = True Then
                If ValidateEntry = True Then Exit Function
            End If
            ValidateEntry = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then
                Throw
            End If
        End Try
    End Function

End Class
