''' <summary>The main window, whose menu shows one window at a time.</summary>
Public Class MainWindowTests
    Inherits FormTest

    <Test()>
    Public Sub EachMenuItemBringsItsWindowToTheFrontAndClosesTheOneBefore()
        Dim first = OpenSearch()
        Dim report = OpenReport()
        Dim again = OpenSearch()
        Assert.IsTrue(first.IsDisposed)
        Assert.IsTrue(report.IsDisposed)
        Assert.AreSame(again, main.ActiveMdiChild)
        Assert.AreEqual({again}, main.MdiChildren)
    End Sub
End Class
