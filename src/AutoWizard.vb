''' <summary>
''' The auto-wizard setup screens: a code table's record form built from its wizard definition on
''' the server (the same form the New button of its SDF grid opens).
''' </summary>
Module AutoWizard
    ''' <summary>
    ''' The user the record forms are opened for; Nothing until a screen sets it.
    ''' </summary>
    Public UserID As String

    ''' <summary>
    ''' Opens the blank record form of the wizard with this ID (for example "IaaAAACurrencySdf"),
    ''' as a dialog. An unknown ID only shows the wizard-not-found message.
    ''' </summary>
    Public Sub ShowNewRecord(ByVal v_sAutoWizardID As String)
        Try
            Dim DTWizard As FendarenServiceRef.RS_AutoWizard.dsClAutoWizard._AutoWizardDataTable = FendarenServiceRef.FendarenServices.AutoWizardService.GetAutoWizardByID(v_sAutoWizardID)
            If DTWizard Is Nothing OrElse DTWizard.Count = 0 Then
                MsgBox(MYLanguage.Str_WizardNotExists)
                Exit Sub
            End If

            Dim DTFields As FendarenServiceRef.RS_AutoWizard.dsClAutoWizard._AutoWizardFieldDataTable = FendarenServiceRef.FendarenServices.AutoWizardService.GetFieldByAutoWizardID(v_sAutoWizardID)
            Dim newwiz As New FormRecord
            newwiz.Init(DTWizard, DTFields, UserID, "")
            newwiz.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Module
