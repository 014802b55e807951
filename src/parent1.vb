''' <summary>
''' The main window: an MDI container whose menu opens the category master, a new test report and
''' the search window as its children.
''' </summary>
Public Class parent1

    Private Sub CategoryMasterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CategoryMasterToolStripMenuItem.Click
        Form1.MdiParent = Me
        Form1.Show()
    End Sub

    Private Sub TestReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestReportToolStripMenuItem.Click
        reportform.MdiParent = Me
        reportform.Show()
    End Sub

    Private Sub SearchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchToolStripMenuItem.Click
        search.MdiParent = Me
        search.Show()
    End Sub
End Class
