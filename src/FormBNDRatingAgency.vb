' Edits or creates a bond rating; call SetAgency and SetRank before showing the form to open an
' existing one. Load fetches the rating stored for that agency and rank and fills the boxes. Save
' fetches it again, then either fills a new row or edits the first row returned, and sends that
' table to the service.
Imports FendarenServiceRef

''' <summary>
''' Adds or edits one bond rating of an agency. An empty agency means a new rating; SetAgency and
''' SetRank open the rating stored for that agency and rank.
''' </summary>
Public Class FormBNDRatingAgency
    Private m_sAgency As String = ""
    Private m_dRank As Double = 0

    Public Sub SetAgency(ByVal v_sAgency As String)
        m_sAgency = v_sAgency
    End Sub

    Public Sub SetRank(ByVal v_dRank As Double)
        m_dRank = v_dRank
    End Sub

    Private Sub FormBNDRatingAgency_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Text = "Bond Rating"
            If m_sAgency <> "" Then
                ' Agency and rank are the key, so they cannot change once a rating is opened.
                TxtAgency.Enabled = False
                TxtRank.Enabled = False
                TxtAgency.Text = m_sAgency
                TxtRank.Text = CStr(m_dRank)
                ' The rank is passed through CInt, which rounds half to even, so a stored rank of
                ' 2.5 looks up rank 2.
                Dim dt As RS_SDFBond.dsSDFBond.aaBndRatingPdfDataTable = FendarenServices.SDFBondService.GetBNDRatingByRankAgency(m_sAgency, CInt(m_dRank))
                ' With several matches the last row's values stay in the boxes; with none they
                ' stay empty.
                For Each dr As RS_SDFBond.dsSDFBond.aaBndRatingPdfRow In dt
                    TxtRating.Text = dr.Rating
                    TxtRatingStd.Text = dr.RatingStd
                Next
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            ' IsNumeric here guards the CInt and CDbl conversions of the rank below.
            If TxtAgency.Text.Trim = "" OrElse Not IsNumeric(TxtRank.Text) OrElse TxtRating.Text.Trim = "" Then
                MessageBox.Show("Agency, a numeric rank and the rating are required.", "Unable to Save!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' The lookup rounds the rank (3.7 looks up 4), while a new row stores it unrounded
            ' through CDbl.
            Dim dt As RS_SDFBond.dsSDFBond.aaBndRatingPdfDataTable = FendarenServices.SDFBondService.GetBNDRatingByRankAgency(TxtAgency.Text, CInt(TxtRank.Text))
            If m_sAgency = "" AndAlso dt.Rows.Count > 0 Then
                MessageBox.Show(TxtAgency.Text & " rank " & TxtRank.Text & " already exist in the system!", "Unable to Save!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Dim dr As RS_SDFBond.dsSDFBond.aaBndRatingPdfRow
            If dt.Rows.Count = 0 Then
                dr = dt.NewaaBndRatingPdfRow
                dr.Agency = TxtAgency.Text
                dr.qRank = CDbl(TxtRank.Text)
            Else
                dr = dt(0)
            End If
            dr.Rating = TxtRating.Text
            dr.RatingStd = TxtRatingStd.Text
            ' Only a new row is still detached; adding it marks it Added so the update inserts it,
            ' while an edited row goes as Modified.
            If dr.RowState = DataRowState.Detached Then dt.Rows.Add(dr)
            FendarenServices.SDFBondService.UpdateaaBndRatingPdf(dt)
            MessageBox.Show(MYLanguage.Str_RecordsSaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' An exception from the update skips this, so the form stays open.
            Me.Close()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub
End Class
