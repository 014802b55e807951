''' <summary>
''' Printing through reportviewer: PRINT in search, and SAVE n PRINT in a new and in an edited report.
''' </summary>
Public Class PrintTests
    Inherits FormTest

    ''' <summary>The lines of the report that the viewer shows.</summary>
    Private Shared Function Shown() As String()
        ' ReportDocument.ToString gives one line per text object, then the table. Carriage returns
        ' are dropped so that splitting on line feeds leaves no stray characters.
        Dim viewer = LAB_work.My.MyProject.Forms.reportviewer
        Assert.IsTrue(viewer.Visible)
        Return viewer.CrystalReportViewer1.ReportSource.ToString().Replace(vbCr, "").Split(CChar(vbLf))
    End Function

    ''' <summary>
    ''' The grid lists newest first, so row 1 is report 1. The first nine lines are the letterhead
    ''' text objects in page order, filled from the company row, and the demo notice is the only
    ''' dialog.
    ''' </summary>
    <Test()>
    Public Sub PrintShowsTheReportUnderTheCompanyLetterhead()
        Reports()
        Db.Run("insert into company values(1,'CITY LAB','MG ROAD','12345','CARE FIRST','DR RAO','MBBS','MD','67890','ASHA')")
        Dim form = OpenSearch()
        form.DataGridView1.CurrentCell = form.DataGridView1(0, 1)
        form.btnprint.PerformClick()

        Dim lines = Shown()
        Assert.AreEqual({"CITY LAB", "CARE FIRST", "MG ROAD", "12345", "ASHA", "67890", "DR RAO", "MBBS", "MD"}, lines.Take(9))
        ' Field 12 of each of report 1's rows is the test name. HB, ESR, FASTING follows category
        ' order, not the insert order, in which FASTING came first.
        Dim results = lines.Where(Function(l) l.StartsWith("1 | 1 | RAM KUMAR | 35 | MALE")).Select(Function(l) l.Split({" | "}, StringSplitOptions.None)(12)).ToList()
        Assert.AreEqual({"HB", "ESR", "FASTING"}, results)
        Assert.AreEqual({"Print Feature is not available in Demo"}, Dialogs.Messages)
    End Sub

    <Test()>
    Public Sub SaveAndPrintShowTheNewAndTheEditedReport()
        Categories()
        ' Button1 saves and prints in one step. With no company row, the default letterhead text
        ' stays, and the report form remains the only MDI child.
        Dim report = OpenReport()
        report.txtname.Text = "RAM"
        report.txtsex.SelectedItem = "MALE"
        Type(report.DataGridView1, 1, 0, "13")
        report.Button1.PerformClick()
        Dim lines = Shown()
        Assert.AreEqual("CLINICAL LABORATORY", lines(0))
        Assert.AreEqual({report}, main.MdiChildren)
        Assert.IsTrue(lines.Any(Function(l) l.StartsWith("1 | 1 | RAM |") AndAlso l.Contains("| HB | 13 |")))

        Dim form = OpenSearch()
        ' The first search row is the report just saved, so Edit opens it, and saving the edit
        ' reprints it with the new reading.
        form.btnedit.PerformClick()
        Dim edit = main.MdiChildren.OfType(Of editform).Single()
        Type(edit.DataGridView1, 1, 0, "14")
        edit.Button1.PerformClick()
        Assert.IsTrue(Shown().Any(Function(l) l.StartsWith("1 | 1 | RAM |") AndAlso l.Contains("| HB | 14 |")))
        Assert.AreEqual({"Report saved successfully", "Print Feature is not available in Demo", "Report saved successfully", "Print Feature is not available in Demo"}, Dialogs.Messages)
    End Sub
End Class
