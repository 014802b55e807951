''' <summary>The program started its own way, through the application framework's Main.</summary>
Public Class StartTests

    <Test()>
    Public Sub SplashThenMainWindowWhoseMenuOpensEachWindow()
        Db.Fresh()
        Dim splashShown As Boolean
        Dim opened As New List(Of String)
        ' Records whether a visible Form2 exists at the moment Startup is raised, which the first
        ' assertion requires.
        AddHandler LAB_work.My.MyProject.Application.Startup, Sub() splashShown = Application.OpenForms.OfType(Of Form2).Any(Function(f) f.Visible)
        Dim driver As New Timer With {.Interval = 100}
        AddHandler driver.Tick,
            Sub()
                Dim main = Application.OpenForms.OfType(Of parent1).FirstOrDefault(Function(f) f.Visible)
                ' Keeps polling until the main window is visible and no Form2 remains open.
                If main Is Nothing OrElse Application.OpenForms.OfType(Of Form2).Any() Then Exit Sub
                driver.Stop()
                For Each item In {main.CategoryMasterToolStripMenuItem, main.TestReportToolStripMenuItem, main.SearchToolStripMenuItem}
                    item.PerformClick()
                    ' Reads the caption of whichever window is the active MDI child after each
                    ' click.
                    opened.Add(main.ActiveMdiChild.Text)
                Next
                ' Closing the main window ends the run, so Main returns to the assertions.
                main.Close()
            End Sub
        driver.Start()
        ' Main blocks while its message loop runs, and the timer ticks drive the menu clicks.
        LAB_work.My.MyApplication.Main(New String() {})

        Assert.IsTrue(splashShown)
        ' Expected captions follow the order of the menu items clicked.
        Assert.AreEqual({"CATEGORY MASTER", "LAB REPORT", "SEARCH"}, opened)
    End Sub
End Class
