' Shows each screen as a tab in the XtcPortFolio tab control, with a fixed home tab added when the
' form loads. AddUC either brings an existing tab with the same title to the front or creates a
' new tab around the supplied control. For the three confirmation titles, any old tab is disposed
' and always replaced, so those screens open fresh. Every handler passes exceptions to
' ExceptionPolicy under "PresentationPolicy" and rethrows only when it returns True.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab
Imports FendarenCommonLib.ExceptionPolicy
Imports System.Windows.Forms

Public Class FormRadarPortFolioMain

    Public Sub AddUC(U As Object, Title As String)
        Try

            ' Set only when a non-confirmation title already has a tab; that tab is then reused
            ' and U is not shown.
            Dim blnRepeat = False

            For index As Integer = 0 To XtcPortFolio.TabPages.Count - 1
                ' For these titles blnRepeat stays False, so a new tab is created even after an
                ' old one is disposed.
                If Title = "Purchase and Sale Transaction Confirmation" Or Title = "Sales Confirmation" Or Title = "Purchase Confirmation" Then
                    If XtcPortFolio.TabPages(index).Text = Title Then
                        XtcPortFolio.TabPages(index).Dispose()
                        Exit For
                    End If
                Else
                    If XtcPortFolio.TabPages(index).Text = Title Then
                        blnRepeat = True
                        XtcPortFolio.SelectedTabPage = XtcPortFolio.TabPages(index)
                        Exit For
                    End If
                End If
            Next
            If blnRepeat = False Then

                Dim TabItem As New XtraTabPage() With {.Text = Title}
                XtcPortFolio.TabPages.Add(TabItem)

                TabItem.Controls.Add(U)
                ' U must be an XtraUserControl, or this cast throws after the tab and control have
                ' already been added.
                CType(U, XtraUserControl).Dock = DockStyle.Fill
                XtcPortFolio.SelectedTabPage = TabItem
            End If

        Catch ex As Exception
            ' HandleException decides whether the exception propagates; when it returns False, the
            ' error goes no further.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub FormRadarPortFolioMain_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            AddHomeUC()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
    Private Sub XtcPortFolio_CloseButtonClick(sender As Object, e As EventArgs) Handles XtcPortFolio.CloseButtonClick

        Try
            ' The home tab is recognised by its Name, which only AddHomeUC sets, so it cannot be
            ' closed.
            If CType(sender, DevExpress.XtraTab.XtraTabControl).SelectedTabPage.Name = "RadarPortFolioHome" Then Return
            If XtraMessageBox.Show("Confirm to close this tab?", "Close Tab", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                ' Tab pages are matched by their text, and only the first match is disposed; a
                ' duplicate title would leave the others open.
                For Each i As Control In XtcPortFolio.Controls
                    If i.Text = CType(sender, DevExpress.XtraTab.XtraTabControl).SelectedTabPage.Text Then
                        i.Dispose()
                        Exit For
                    End If
                Next
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try

    End Sub

    Private Sub AddHomeUC()
        Try
            Dim U As New ObreRo.UcRPMain()
            ' The Name "RadarPortFolioHome" is what the close handler checks to protect this tab.
            Dim TabItem As New XtraTabPage() With {.Text = "Main", .Name = "RadarPortFolioHome"}
            XtcPortFolio.TabPages.Add(TabItem)
            TabItem.Controls.Add(U)
            U.Dock = DockStyle.Fill
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

End Class
