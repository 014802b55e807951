''' <summary>The search window, opened from the main window's menu.</summary>
Public Class SearchTests
    Inherits FormTest

    ''' <summary>
    ''' The first cell of each listed row, the report number, in grid order.
    ''' </summary>
    Private Shared Function Found(ByVal form As search) As List(Of String)
        Return Rows(form.DataGridView1).Select(Function(r) r.Split("/"c)(0)).ToList()
    End Function

    ''' <summary>
    ''' btnsearch comes before the field is chosen, as a user would go, and Button1 runs the search
    ''' with the chosen field and text.
    ''' </summary>
    Private Shared Sub Find(ByVal form As search, ByVal field As String, ByVal value As String)
        form.btnsearch.PerformClick()
        form.ComboBox1.SelectedItem = field
        form.TextBox1.Text = value
        form.Button1.PerformClick()
    End Sub

    ''' <summary>
    ''' Report 2, the later date, is listed first. Age reads as years and months from the age and
    ''' month columns (35 and 4 give "35 yr 4 mnt."), and the date as day, abbreviated month and
    ''' year. A left press on row 1 lists report 1's results grouped by category, with each category
    ''' name only on its first row. Enter on row 0 then switches to report 2's results.
    ''' </summary>
    <Test()>
    Public Sub ListsReportsNewestFirstAndShowsTheResultsOfTheOneClicked()
        Reports()
        Dim form = OpenSearch()
        Assert.AreEqual({"2/SITA DEVI/28 yr 0 mnt./FEMALE/AGRA/88888/DR GUPTA/05/Dec/2026/", "1/RAM KUMAR/35 yr 4 mnt./MALE/DELHI/99999/DR SHARMA/01/Dec/2026/OK"}, Rows(form.DataGridView1))

        Dim cell = form.DataGridView1.GetCellDisplayRectangle(1, 1, False)
        Raise(form.DataGridView1, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, cell.X + 5, cell.Y + 5, 0))
        Assert.AreEqual({"BLOOD/HB/13/12-16", "/ESR/10/0-20", "SUGAR/FASTING/90/70-110"}, Rows(form.DataGridView2))

        form.DataGridView1.CurrentCell = form.DataGridView1(0, 0)
        Raise(form.DataGridView1, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Assert.AreEqual({"BLOOD/HB/11/12-16"}, Rows(form.DataGridView2))
    End Sub

    ''' <summary>
    ''' "ram" finds report 1, so a name matches on a part of it in any case. The date search finds
    ''' report 2 by its day alone. Refresh brings every report back, newest first.
    ''' </summary>
    <Test()>
    Public Sub FindsByNameAndByDateUntilRefreshed()
        Reports()
        Dim form = OpenSearch()
        Find(form, "Name", "ram")
        Assert.AreEqual({"1"}, Found(form))
        form.ComboBox1.SelectedItem = "Date"
        form.DateTimePicker1.Value = New Date(2026, 12, 5)
        form.Button1.PerformClick()
        Assert.AreEqual({"2"}, Found(form))

        form.btnrefresh.PerformClick()
        Assert.AreEqual({"2", "1"}, Found(form))
    End Sub

    <Test()>
    Public Sub FindsByEveryOtherField()
        Reports()
        Dim form = OpenSearch()
        ' Each entry is the field, the text typed and the one report number expected; e.g. "ag"
        ' finds the address AGRA. The field name goes in as the assertion message, so a failure
        ' names the field.
        For Each search In {({"Report No.", "2", "2"}), ({"Age", "35", "1"}), ({"Address", "ag", "2"}), ({"Contact", "999", "1"}), ({"Reffered by", "dr g", "2"}), ({"Remarks", "o", "1"})}
            Find(form, search(0), search(1))
            Assert.AreEqual({search(2)}, Found(form), search(0))
        Next
        ' Sex is chosen from ComboBox2 rather than typed in TextBox1.
        form.ComboBox1.SelectedItem = "Sex"
        form.ComboBox2.SelectedItem = "FEMALE"
        form.Button1.PerformClick()
        Assert.AreEqual({"2"}, Found(form))
    End Sub

    ''' <summary>
    ''' The six messages pair with: no field chosen; "two" as a report number; "x" and then 151 as
    ''' ages; Sex with no value; and a separate searchoption window whose Button1 also needs a
    ''' field. The grid still lists both reports after every rejection.
    ''' </summary>
    <Test()>
    Public Sub RejectsNoFieldOrAnInvalidReportNoAgeOrSex()
        Reports()
        Dim form = OpenSearch()
        form.btnsearch.PerformClick()
        form.Button1.PerformClick()
        Find(form, "Report No.", "two")
        Find(form, "Age", "x")
        Find(form, "Age", "151")
        form.ComboBox1.SelectedItem = "Sex"
        form.Button1.PerformClick()
        Dim options As New searchoption
        options.Show()
        options.Button1.PerformClick()

        Assert.AreEqual({"Search field not specified", "Invalid report No.", "Invalid age", "Invalid age", "Invalid sex", "Search field not specified"}, Dialogs.Messages)
        Assert.AreEqual({"2", "1"}, Found(form))
    End Sub

    ''' <summary>
    ''' Adding from search replaces search as the only child. The new report's button already reads
    ''' CLOSE, and closing it brings search back.
    ''' </summary>
    <Test()>
    Public Sub AddOpensANewReportWhoseCloseReturnsToSearch()
        Categories()
        Dim form = OpenSearch()
        form.btnadd.PerformClick()
        Dim report = main.MdiChildren.OfType(Of reportform).Single()
        Assert.AreEqual({report}, main.MdiChildren)
        Assert.AreEqual("CLOSE", report.btnclear.Text)

        report.btnclear.PerformClick()
        Assert.IsTrue(report.IsDisposed)
        Assert.IsTrue(DirectCast(main.MdiChildren.Single(), search).Visible)
    End Sub

    ''' <summary>
    ''' Row 1 is report 1. No leaves both listed. Yes removes its report_master row and its
    ''' report_detail results, leaving only report 2.
    ''' </summary>
    <Test()>
    Public Sub DeleteAsksFirstThenRemovesTheReportAndItsResults()
        Reports()
        Dim form = OpenSearch()
        form.DataGridView1.CurrentCell = form.DataGridView1(0, 1)
        Dialogs.Answer = DialogResult.No
        form.btndelete.PerformClick()
        Assert.AreEqual({"2", "1"}, Found(form))

        Dialogs.Answer = DialogResult.Yes
        form.btndelete.PerformClick()
        Assert.AreEqual({"2"}, Found(form))
        Assert.AreEqual({"2"}, Db.Run("select reg_no from report_master"))
        Assert.AreEqual({"2"}, Db.Run("select distinct reg_no from report_detail"))
    End Sub

    ''' <summary>
    ''' Edit loads report 1 with the tests of the selected category and a serial number in the last
    ''' column; the date is compared by day only. The name is saved upper-cased. Blanking FASTING
    ''' under SUGAR drops that result, so only HB, now 14, and ESR remain, and the edit form closes
    ''' after saving.
    ''' </summary>
    <Test()>
    Public Sub EditShowsTheReportAndSaveReplacesIt()
        Reports()
        Dim form = OpenSearch()
        form.DataGridView1.CurrentCell = form.DataGridView1(0, 1)
        form.btnedit.PerformClick()
        Dim edit = main.MdiChildren.OfType(Of editform).Single()
        Assert.AreEqual({edit}, main.MdiChildren)
        Assert.AreEqual("RAM KUMAR", edit.txtname.Text)
        Assert.AreEqual(35, edit.txtage.Value)
        Assert.AreEqual("MALE", edit.txtsex.Text)
        Assert.AreEqual(New Date(2026, 12, 1), edit.txtdate.Value.Date)
        Assert.AreEqual({"BLOOD", "SUGAR"}, edit.ListBox1.Items)
        Assert.AreEqual({"HB/13/12-16/1", "ESR/10/0-20/2"}, Rows(edit.DataGridView1))

        edit.txtname.Text = "ram kumar singh"
        Type(edit.DataGridView1, 1, 0, "14")
        edit.ListBox1.SelectedIndex = 1
        Type(edit.DataGridView1, 1, 0, "")
        edit.Btnsave.PerformClick()

        Assert.AreEqual({"Report saved successfully"}, Dialogs.Messages)
        Assert.IsTrue(edit.IsDisposed)
        Assert.AreEqual({"RAM KUMAR SINGH|35|2026-12-01 00:00:00"}, Db.Run("select cust_name, age, cast(r_date as text) from report_master where reg_no=1"))
        Assert.AreEqual({"HB|14", "ESR|10"}, Db.Run("select test, reading from report_detail where reg_no=1 order by cat_order, rp_id"))
    End Sub

    <Test()>
    Public Sub DoubleClickOpensTheEditWhoseCloseReturnsToSearch()
        Reports()
        Dim form = OpenSearch()
        form.DataGridView1.CurrentCell = form.DataGridView1(0, 0)
        ' Column 0, row 0, two clicks, raised through OnCellMouseDoubleClick as the grid would on
        ' a real double click.
        Raise(form.DataGridView1, "OnCellMouseDoubleClick", New DataGridViewCellMouseEventArgs(0, 0, 1, 1, New MouseEventArgs(MouseButtons.Left, 2, 1, 1, 0)))
        Dim edit = main.MdiChildren.OfType(Of editform).Single()
        Assert.AreEqual("SITA DEVI", edit.txtname.Text)
        ' The search form is disposed here, so the search shown after the edit closes is a new
        ' instance that reloads both reports.
        Assert.IsTrue(form.IsDisposed)

        edit.btnclear.PerformClick()
        Assert.IsTrue(edit.IsDisposed)
        Dim fresh = DirectCast(main.MdiChildren.Single(), search)
        Assert.AreEqual({"2", "1"}, Found(fresh))
    End Sub

    ''' <summary>
    ''' With no row chosen, Edit opens report 2, the first row, and the new report then replaces it.
    ''' Readers hold their rows rather than the database, so the save succeeds and takes number 3.
    ''' </summary>
    <Test()>
    Public Sub ANewReportSavesWhileAnEditHoldsItsReader()
        Reports()
        Dim form = OpenSearch()
        form.btnedit.PerformClick()
        Dim report = OpenReport()
        report.txtname.Text = "GITA"
        report.txtsex.SelectedItem = "FEMALE"
        Type(report.DataGridView1, 1, 0, "12")
        report.Btnsave.PerformClick()

        Assert.AreEqual({"Report saved successfully"}, Dialogs.Messages)
        Assert.AreEqual({"GITA"}, Db.Run("select cust_name from report_master where reg_no=3"))
    End Sub
End Class
