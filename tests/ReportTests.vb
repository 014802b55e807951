''' <summary>A new test report (reportform), opened from the main window's menu.</summary>
Public Class ReportTests
    Inherits FormTest

    ''' <summary>
    ''' Number 1 is offered while report_master is empty. Readings are kept per category: 13 typed
    ''' under BLOOD survives a switch to SUGAR and back. The name is stored upper-cased and the date
    ''' without its time of day. After saving, the form clears and offers number 2.
    ''' </summary>
    <Test()>
    Public Sub SavedReportKeepsTheResultsTypedUnderEachCategory()
        Categories()
        Dim form = OpenReport()
        Assert.AreEqual("1", form.lblregno.Text)
        Assert.AreEqual({"BLOOD", "SUGAR"}, form.ListBox1.Items)
        Type(form.DataGridView1, 1, 0, "13")
        form.ListBox1.SelectedIndex = 1
        Type(form.DataGridView1, 1, 0, "90")
        form.ListBox1.SelectedIndex = 0
        Assert.AreEqual("13", form.DataGridView1(1, 0).Value)
        form.txtname.Text = "ram kumar"
        form.txtsex.SelectedItem = "MALE"
        form.txtage.Value = 35
        form.txtdate.Value = New Date(2026, 12, 1, 10, 30, 0)
        form.Btnsave.PerformClick()

        Assert.AreEqual({"Report saved successfully"}, Dialogs.Messages)
        Assert.AreEqual({"1|RAM KUMAR|35|MALE|2026-12-01 00:00:00"}, Db.Run("select reg_no, cust_name, age, sex, cast(r_date as text) from report_master"))
        ' cd_id 3 for FASTING is the key of the third category_details row that Categories
        ' inserts.
        Assert.AreEqual({"1|BLOOD|1|HB|13|12-16|1", "1|SUGAR|3|FASTING|90|70-110|2"}, Db.Run("select reg_no, cat_name, cd_id, test, reading, nr, cat_order from report_detail order by cat_order, rp_id"))
        Assert.AreEqual("2", form.lblregno.Text)
        Assert.AreEqual("", form.txtname.Text)
    End Sub

    ''' <summary>
    ''' Btnsave and Button1 check in order: name, then sex, then at least one reading. Once name and
    ''' sex are set, both stop at the empty readings, so report_master stays empty.
    ''' </summary>
    <Test()>
    Public Sub SaveNeedsNameSexAndAResult()
        Categories()
        Dim form = OpenReport()
        form.Btnsave.PerformClick()
        form.txtname.Text = "RAM"
        form.Button1.PerformClick()
        form.txtsex.SelectedItem = "MALE"
        form.Btnsave.PerformClick()
        form.Button1.PerformClick()

        Assert.AreEqual({"Pateint name not specified", "Pateint sex not specified", "Can't insert blank report", "Can't insert blank report"}, Dialogs.Messages)
        Assert.IsEmpty(Db.Run("select * from report_master"))
    End Sub

    <Test()>
    Public Sub WithoutCategoriesNoReportCanBeEntered()
        ' With no category rows, the form warns on opening and disables the panel where results
        ' are entered.
        Dim form = OpenReport()
        Assert.AreEqual({"No Test configuration found. Can't update paitent without test configuration"}, Dialogs.Messages)
        Assert.IsFalse(form.SplitContainer1.Panel2.Enabled)
    End Sub

    ''' <summary>
    ''' The first click clears the name and readings and relabels the button CLOSE. The second click
    ''' disposes the form, leaving the main window with no child.
    ''' </summary>
    <Test()>
    Public Sub CancelClearsTheReportThenCloseClosesIt()
        Categories()
        Dim form = OpenReport()
        form.txtname.Text = "RAM"
        Type(form.DataGridView1, 1, 0, "13")
        form.btnclear.PerformClick()
        Assert.AreEqual("", form.txtname.Text)
        Assert.AreEqual("", form.DataGridView1(1, 0).Value & "")
        Assert.AreEqual("CLOSE", form.btnclear.Text)

        form.btnclear.PerformClick()
        Assert.IsTrue(form.IsDisposed)
        Assert.IsEmpty(main.MdiChildren)
    End Sub
End Class
