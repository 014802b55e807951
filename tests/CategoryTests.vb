''' <summary>The category master (Form1), opened from the main window's menu.</summary>
Public Class CategoryTests
    Inherits FormTest

    ''' <summary>
    ''' Clicking the menu item makes the default Form1 instance a child of the main window and shows
    ''' it, so the instance read back through My.Forms is the one on screen.
    ''' </summary>
    Private Function Open() As Form1
        main.CategoryMasterToolStripMenuItem.PerformClick()
        Return LAB_work.My.MyProject.Forms.Form1
    End Function

    ''' <summary>
    ''' Column 0 is left empty, so each row reads with a leading "/". The saved values are expected
    ''' upper-cased, with order 1 for the first category and a missing normal range stored as an
    ''' empty string. Reselecting the category reloads the grid, where that empty range reads back
    ''' as "-".
    ''' </summary>
    <Test()>
    Public Sub SavedCategoryIsListedAndShowsItsTests()
        Dim form = Open()
        form.cmbcat.Text = "blood"
        form.DataGridView1.Rows.Add(Nothing, "hb", "12-16")
        form.DataGridView1.Rows.Add(Nothing, "wbc", Nothing)
        form.btn_save.PerformClick()

        Assert.AreEqual({"BLOOD|HB|12-16|1", "BLOOD|WBC||1"}, Db.Run("select cat_name, test, nr, cat_order from category_details order by cd_id"))
        Assert.AreEqual({"BLOOD"}, form.cmbcat.Items)
        form.cmbcat.SelectedIndex = 0
        Assert.AreEqual({"/HB/12-16", "/WBC/-"}, Rows(form.DataGridView1))
        Assert.IsEmpty(Dialogs.Messages)
    End Sub

    ''' <summary>
    ''' BLOOD holds order 1 and SUGAR order 2. Resaving BLOOD is expected to delete its old row and
    ''' insert the edited one with order 3. Its new row therefore comes after SUGAR's by cd_id.
    ''' </summary>
    <Test()>
    Public Sub SavingAgainReplacesTheTestsUnderTheNextOrder()
        Db.Run("insert into category_details(cat_name,test,nr,cat_order) values('BLOOD','HB','',1),('SUGAR','FASTING','',2)")
        Dim form = Open()
        form.cmbcat.SelectedItem = "BLOOD"
        form.DataGridView1.Rows(0).Cells(1).Value = "ESR"
        form.btn_save.PerformClick()

        Assert.AreEqual({"SUGAR|FASTING|2", "BLOOD|ESR|3"}, Db.Run("select cat_name, test, cat_order from category_details order by cd_id"))
    End Sub

    ''' <summary>
    ''' Three saves, each stopped by the next check in turn: no category, then an empty grid, then a
    ''' row with no test name. The last save leaves the current cell on that nameless row, index 1,
    ''' and nothing is written.
    ''' </summary>
    <Test()>
    Public Sub SaveNeedsACategoryAndNamedTests()
        Dim form = Open()
        form.btn_save.PerformClick()
        form.cmbcat.Text = "BLOOD"
        form.btn_save.PerformClick()
        form.DataGridView1.Rows.Add(Nothing, "HB", "")
        form.DataGridView1.Rows.Add(Nothing, Nothing, "5")
        form.btn_save.PerformClick()

        Assert.AreEqual({"Category not specified", "No test specified", "Test Name not specifed"}, Dialogs.Messages)
        Assert.AreEqual(1, form.DataGridView1.CurrentCell.RowIndex)
        Assert.IsEmpty(Db.Run("select * from category_details"))
    End Sub

    ''' <summary>
    ''' With nothing selected, the delete only warns. After a category is chosen, each delete asks
    ''' first: No leaves both rows, and Yes removes every row of the category and empties the combo
    ''' and the grid.
    ''' </summary>
    <Test()>
    Public Sub DeleteCategoryAsksFirst()
        Db.Run("insert into category_details(cat_name,test,nr,cat_order) values('BLOOD','HB','',1),('BLOOD','ESR','',1)")
        Dim form = Open()
        form.btnDELETE.PerformClick()
        form.cmbcat.SelectedItem = "BLOOD"
        Dialogs.Answer = DialogResult.No
        form.btnDELETE.PerformClick()
        Assert.AreEqual(2, Db.Run("select * from category_details").Count)

        Dialogs.Answer = DialogResult.Yes
        form.btnDELETE.PerformClick()
        Assert.AreEqual({"No category selected", "Are you sure you want to delete category", "Are you sure you want to delete category"}, Dialogs.Messages)
        Assert.IsEmpty(Db.Run("select * from category_details"))
        Assert.IsEmpty(form.cmbcat.Items)
        Assert.IsEmpty(Rows(form.DataGridView1))
    End Sub

    <Test()>
    Public Sub RightClickMenuInsertsAndDeletesRows()
        Dim form = Open()
        form.DataGridView1.Rows.Add(Nothing, "HB", "-")
        form.DataGridView1.Rows.Add(Nothing, "ESR", "-")
        ' The right click on row 1 makes it the target, so Insert puts a blank row before it,
        ' between HB and ESR.
        RightClick(form, 1)
        form.InsertToolStripMenuItem.PerformClick()
        Assert.AreEqual({"/HB/-", "//", "/ESR/-"}, Rows(form.DataGridView1))

        RightClick(form, 0)
        form.DELETEToolStripMenuItem.PerformClick()
        Assert.AreEqual({"//", "/ESR/-"}, Rows(form.DataGridView1))

        ' The new-entry row stays.
        RightClick(form, 2)
        form.DELETEToolStripMenuItem.PerformClick()
        ' Two data rows plus the new-entry row; Rows would not count that last one.
        Assert.AreEqual(3, form.DataGridView1.Rows.Count)
    End Sub

    ''' <summary>
    ''' Presses the right button five pixels inside the test-name cell (column 1) of the given row
    ''' by calling OnMouseDown directly. The row must be displayed for its rectangle to place the
    ''' press.
    ''' </summary>
    Private Shared Sub RightClick(ByVal form As Form1, ByVal row As Integer)
        Dim cell = form.DataGridView1.GetCellDisplayRectangle(1, row, False)
        Dim press As New MouseEventArgs(MouseButtons.Right, 1, cell.X + 5, cell.Y + 5, 0)
        Raise(form.DataGridView1, "OnMouseDown", press)
    End Sub

    <Test()>
    Public Sub CloseWarnsOfUnsavedChanges()
        Dim form = Open()
        form.DataGridView1.Rows.Add(Nothing, "HB", "-")
        ' Type begins an edit as a user does, so the form sees a change. No then keeps the form
        ' open, Yes disposes it, and both answers see the same question.
        Type(form.DataGridView1, 2, 0, "1-2")
        Dialogs.Answer = DialogResult.No
        form.btn_close.PerformClick()
        Assert.IsTrue(form.Visible)

        Dialogs.Answer = DialogResult.Yes
        form.btn_close.PerformClick()
        Assert.IsTrue(form.IsDisposed)
        Assert.AreEqual({"Are you sure you want to exit withuot saving", "Are you sure you want to exit withuot saving"}, Dialogs.Messages)
    End Sub
End Class
