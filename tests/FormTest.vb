''' <summary>
''' Each test starts on an empty database with the main window shown, answers message boxes with OK
''' unless it says otherwise, and closes every window it left open.
''' </summary>
Public MustInherit Class FormTest
    Friend main As parent1

    <SetUp()>
    Public Sub StartEmpty()
        Db.Fresh()
        Dialogs.Messages.Clear()
        Dialogs.Answer = DialogResult.OK
        main = LAB_work.My.MyProject.Forms.parent1
        main.Show()
    End Sub

    <TearDown()>
    Public Sub CloseAll()
        For Each window As Form In Application.OpenForms.Cast(Of Form).ToList()
            window.Dispose()
        Next
    End Sub

    ''' <summary>The search window, opened from the main window's menu.</summary>
    Friend Function OpenSearch() As search
        main.SearchToolStripMenuItem.PerformClick()
        Return LAB_work.My.MyProject.Forms.search
    End Function

    ''' <summary>A new test report, opened from the main window's menu.</summary>
    Friend Function OpenReport() As reportform
        main.TestReportToolStripMenuItem.PerformClick()
        Return LAB_work.My.MyProject.Forms.reportform
    End Function

    ''' <summary>Two categories: BLOOD with HB and ESR, then SUGAR with FASTING.</summary>
    Friend Shared Sub Categories()
        Db.Run("insert into category_details(cat_name,test,nr,cat_order) values('BLOOD','HB','12-16',1),('BLOOD','ESR','0-20',1),('SUGAR','FASTING','70-110',2)")
    End Sub

    ''' <summary>The categories, and two reports with results: 1 for RAM KUMAR, then 2 for SITA DEVI.</summary>
    Friend Shared Sub Reports()
        Categories()
        Db.Run("insert into report_master values(1,'RAM KUMAR',35,'MALE','DELHI','99999','DR SHARMA','2026-12-01 00:00:00','OK',4),(2,'SITA DEVI',28,'FEMALE','AGRA','88888','DR GUPTA','2026-12-05 00:00:00','',0)")
        Db.Run("insert into report_detail(reg_no,cat_name,cd_id,test,reading,nr,cat_order) values(1,'SUGAR',3,'FASTING','90','70-110',2),(1,'BLOOD',1,'HB','13','12-16',1),(1,'BLOOD',2,'ESR','10','0-20',1),(2,'BLOOD',1,'HB','11','12-16',1)")
    End Sub

    ''' <summary>The text of each row of a grid, its cells joined by "/".</summary>
    Friend Shared Function Rows(ByVal grid As DataGridView) As List(Of String)
        Return grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) String.Join("/", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value)))).ToList()
    End Function

    ''' <summary>Raises a control's event as the mouse or the keyboard does, through its On... method.</summary>
    Friend Shared Sub Raise(ByVal control As Control, ByVal method As String, ByVal e As EventArgs)
        control.GetType().GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {e})
    End Sub

    ''' <summary>Types text into a grid cell as a user does, so the form sees the edit begin.</summary>
    Friend Shared Sub Type(ByVal grid As DataGridView, ByVal column As Integer, ByVal row As Integer, ByVal text As String)
        grid.CurrentCell = grid(column, row)
        grid.BeginEdit(True)
        grid.EditingControl.Text = text
        grid.EndEdit()
    End Sub
End Class
