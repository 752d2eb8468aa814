' Lets the user pick a business date, a price-file kind and a stored path, then asks a service to
' re-upload that price file. The date starts at the business date from UtilityService. Pressing
' the ellipsis button on the path editor loads the paths filtered by the chosen kind and records
' that kind's code in sFuncName. The Run button then sends sFuncName, the path and the date to
' PriceReUploadSvc and shows the outcome. The path list should therefore be opened after the kind
' is chosen, since only that step sets sFuncName.
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.RS_UtilityService

Public Class FormReuploadPriceFile
    ''' <summary>
    ''' Read once when the form is created; it becomes the default start date.
    ''' </summary>
    Dim dtBizDate As Date = UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' Set only by LoadCMB and read by BtnRun_Click, so it holds the kind code from the last time
    ''' the path list was opened.
    ''' </summary>
    Dim sFuncName As String
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Runs after InitializeComponent because it writes to the controls the designer creates.
        Call Initialize()

        ' Add any initialization after the InitializeComponent() call.
    End Sub
    Private Sub Initialize()
        Try
            dtpStartDate.EditValue = dtBizDate
            cboFunctionName.SelectedIndex = 0
            ' BtnRun_Click treats this empty path as nothing selected.
            CmbPath.EditValue = ""
        Catch ex As Exception
            ' The policy's return value decides whether the exception is rethrown.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub LoadCmbCtrl(ByVal v_ObjCtrl As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_skey As String = Nothing)
        Dim ObjCmb = v_ObjCtrl.Properties
        Dim sCmbSet As String
        Dim sHeader, sFW As String
        Dim sFunctionName As String
        Dim oDt As New dsSDFGeneral.GeneralLookUpDataTable

        Try
            ' Only a control named exactly "cmbPath" gets a list; any other name leaves the
            ' control unchanged.
            Select Case v_ObjCtrl.Name
                Case "cmbPath"
                    Select Case cboFunctionName.SelectedIndex
                        Case 0
                            sFunctionName = "xlsCCY"
                        Case 1
                            sFunctionName = "xlsBND"
                        Case 2
                            sFunctionName = "xlsUTF"
                    End Select

                    sCmbSet = "qFunctionName|Path"
                    sHeader = "Function Name|Path"
                    sFW = "100|250"
                    ' For example, index 1 gives the filter qFunctionName = 'xlsBND'.
                    oDt = UtilityService.GetLookUpData(sCmbSet, "aaAAAPriceUploadSdf", v_skey, "qFunctionName = '" & sFunctionName & "'", Nothing, Nothing)
                    Call SetCMB(v_ObjCtrl, oDt, sCmbSet, sHeader, sFW, 0, 0)
            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Try
            Dim sCmbSet As String
            Dim sHeader, sFW As String
            Dim sCtrl As String
            Dim oDt As New dsSDFGeneral.GeneralLookUpDataTable

            ' If the control itself has no name, the name of its Properties is used instead.
            sCtrl = v_ObjCmb.name
            If Len(sCtrl) = 0 Then
                sCtrl = v_ObjCmb.properties.name
            End If

            ' UCase makes the match ignore case, so a control named CmbPath matches.
            Select Case UCase(sCtrl)
                Case "CMBPATH"
                    Select Case cboFunctionName.SelectedIndex
                        Case 0
                            sFuncName = "XLSCCY"
                        Case 1
                            sFuncName = "XLSBND"
                        Case 2
                            sFuncName = "XLSUTF"
                    End Select

                    ' Column order, headers and widths line up by position, so Path comes first at
                    ' width 250.
                    sCmbSet = "Path|qFunctionName"
                    sHeader = "Path|Function Name"
                    sFW = "250|150"
                    ' For example, index 0 gives the filter qFunctionName = 'XLSCCY'.
                    oDt = UtilityService.GetLookUpData(sCmbSet, "aaAAAPriceUploadSdf", v_sKey, "qFunctionName = '" & sFuncName & "'", Nothing, Nothing)
                    Call SetCMB(v_ObjCmb, oDt, sCmbSet, sHeader, sFW, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub comboControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles CmbPath.ButtonPressed
        Try
            ' Only the ellipsis button reloads the list, and the popup opens afterwards so it
            ' shows the fresh rows.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                Call LoadCMB(sender)
                sender.showpopup
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    Private Sub BtnRun_Click(sender As Object, e As EventArgs) Handles BtnRun.Click
        Dim bRun As Boolean
        Dim sErrCode, sErrMsg As String
        If CmbPath.EditValue = "" Then
            MsgBox("Please select the Path before Upload", MsgBoxStyle.Exclamation + MsgBoxStyle.DefaultButton1, "Reupload Price File")
        Else

            ' If the call returns False, the error code and message are shown joined by a space.
            bRun = SDFSODEODService.PriceReUploadSvc(sFuncName, CmbPath.EditValue, dtpStartDate.EDITvalue, sErrCode, sErrMsg)
            If bRun Then 'result such as success 
                MsgBox("Uploading Done!", MsgBoxStyle.Information, "Uploading Success")
            Else
                MsgBox(sErrCode & " " & sErrMsg, MsgBoxStyle.Exclamation, "Error in Uploading")
            End If
        End If
    End Sub
End Class
