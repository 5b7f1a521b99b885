''' <summary>
''' Acts as a launcher: each edit button opens frmDocumentControlEdit modally through its default
''' instance with a fixed section key ("TOC", "Disclaimer", "Summary", "CoverPage", "Introduction"),
''' then brings this form back to the front.
''' </summary>
Public Class frmDocumentControl

    Private Sub frmDocumentControl_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Disposing on FormClosed covers both btnClose and the window's own close box.
        Me.Dispose()
    End Sub

    Private Sub btnEditTOC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditTOC.Click
        ' ShowDialog blocks until the editor closes, so BringToFront runs only after editing
        ' finishes.
        frmDocumentControlEdit.ShowDialog("TOC")
        BringToFront()
    End Sub

    Private Sub btnEditDisclaimer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditDisclaimer.Click
        frmDocumentControlEdit.ShowDialog("Disclaimer")
        BringToFront()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Close raises FormClosed, whose handler disposes this form.
        Me.Close()
    End Sub

    Private Sub btnEditSummary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditSummary.Click
        frmDocumentControlEdit.ShowDialog("Summary")
        BringToFront()
    End Sub

    Private Sub btnEditCoverPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditCoverPage.Click
        frmDocumentControlEdit.ShowDialog("CoverPage")
        BringToFront()
    End Sub

    Private Sub btnEditIntroduction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditIntroduction.Click
        frmDocumentControlEdit.ShowDialog("Introduction")
        BringToFront()
    End Sub
End Class
