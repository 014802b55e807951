Imports System.Data.OleDb
Public Class reportform
    ''' <summary>
    ''' The single OleDb connection shared by every query on this form; it is opened in
    ''' reportform_Load and closed in FormClosed.
    ''' </summary>
    Private con As OleDbConnection
    Private cmd As OleDbCommand
    ''' <summary>
    ''' A shared data reader; each use is closed before the next command runs on the same
    ''' connection.
    ''' </summary>
    Private dr As OleDbDataReader

    ''' <summary>
    ''' Marks the grid as needing to be staged. It is set when a cell starts editing or when the
    ''' grid was loaded from temp_detail, and it tells the selection-change handler to call okwork
    ''' before loading another category.
    ''' </summary>
    Private flag As Boolean
    ''' <summary>
    ''' Index of the category whose tests are shown in the grid. okwork uses it instead of
    ''' SelectedIndex because, by the time SelectedIndexChanged runs, the selection already points
    ''' at the new category.
    ''' </summary>
    Private lid As Integer
    ''' <summary>
    ''' When True, the CLOSE path of btnclear opens a new search form before this form closes.
    ''' </summary>
    Public f As Boolean = False
    Private Sub reportform_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Leave
        ' Closes the form as soon as focus leaves it, which also runs FormClosed and closes the
        ' connection.
        Me.Close()
    End Sub
    Private Sub reportform_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        con.Close()
    End Sub
    Private Sub reportform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Jet 4.0 connection string for labdatabase.mdb in the application's startup folder.
            Dim t As String = "provider=microsoft.jet.oledb.4.0;" _
           & "data source=" & Application.StartupPath & "\labdatabase.mdb; jet oledb:database password='YOUR_DATABASE_PASSWORD';"

            con = New OleDbConnection(t)
            con.Open()
            ' bindsource needs the open connection. It fills the category list, works out the next
            ' reg no and empties temp_detail.
            Me.bindsource()
            If Me.ListBox1.Items.Count > 0 Then
                ' Selecting item 0 raises SelectedIndexChanged, which loads that category's tests
                ' into the grid.
                Me.ListBox1.SetSelected(0, True)
                lid = 0

            ElseIf Me.ListBox1.Items.Count = 0 Then
                ' With no categories there is nothing to enter readings against, so the entry
                ' panel is disabled and the rest of the setup is skipped.
                MsgBox("No Test configuration found. Can't update paitent without test configuration")
                Me.SplitContainer1.Panel2.Enabled = False
                Exit Sub
            End If

            ' Cleared so that the first category switch does not stage the untouched template
            ' grid.
            flag = False
            Me.txtname.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Rebuilds the form's starting state: the category list, the next registration number, and an
    ''' empty staging table.
    ''' </summary>
    Private Sub bindsource()
        Dim t As String
        Dim o As Object
        Me.ListBox1.Items.Clear()
        ' category_details holds one row per test, so DISTINCT lists each category once.
        t = "select distinct(cat_name) from category_details"

        cmd = New OleDbCommand(t, con)
        dr = cmd.ExecuteReader
        Do While dr.Read
            Me.ListBox1.Items.Add(dr(0).ToString)
        Loop
        dr.Close()
        'create new reg no
        t = ("select max(reg_no)+1 from report_master")
        cmd = New OleDbCommand(t, con)
        ' On an empty report_master, MAX returns Null, so o is DBNull and its ToString is "".
        o = cmd.ExecuteScalar()
        ' Empty result gives reg no 1; otherwise the value is used as is, for example a highest
        ' reg_no of 41 gives 42.
        If o.ToString = "" Then Me.lblregno.Text = 1 Else Me.lblregno.Text = Val(o.ToString)
        ' new reg no created 
        t = ("delete from temp_detail")
        ' Staged rows left from an earlier, unsaved report are discarded, so staging starts empty
        ' for the new reg no.
        cmd = New OleDbCommand(t, con)
        cmd.ExecuteNonQuery()
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        'Check If The current grid component is required to be updated only if no child is entered in the child grid. 
        ListBox1.Enabled = False
        Dim i As Integer
        Dim s As String
        ' Before loading a new category, the grid of the previous one (index lid) is written to
        ' temp_detail so its readings are not lost.
        If flag = True Then
            Me.okwork()
            flag = False
        End If
        If Me.ListBox1.Items.Count = 0 Then Exit Sub
        Me.DataGridView1.Rows.Clear()
        ' Show from temp table if the current row is being edited and not saved earlier or row is not saved into main 
        s = "select count(*) from temp_detail where reg_no=" & Val(lblregno.Text) & " and cat_name=?"
        cmd = New OleDbCommand(s, con)
        cmd.Parameters.AddWithValue("?", ListBox1.Items.Item(ListBox1.SelectedIndex))
        If cmd.ExecuteScalar > 0 Then
            s = "select test,reading,nr,cd_id from temp_detail where cat_name=? and reg_no=" & Val(lblregno.Text) & ""
            cmd = New OleDbCommand(s, con)
            cmd.Parameters.AddWithValue("?", ListBox1.Items.Item(ListBox1.SelectedIndex))
            ' A data reader is forward-only, so the first pass only counts rows by adding empty
            ' grid rows, and the same query is run again below to fill them.
            dr = cmd.ExecuteReader
            Do While dr.Read
                Me.DataGridView1.Rows.Add()
            Loop
            dr.Close()
            cmd = New OleDbCommand(s, con)
            cmd.Parameters.AddWithValue("?", ListBox1.Items.Item(ListBox1.SelectedIndex))
            dr = cmd.ExecuteReader
            Do While dr.Read
                ' i starts at 0 and walks the rows added above. Columns are 0 test, 1 reading, 2
                ' nr and 3 cd_id.
                Me.DataGridView1.Item(0, i).Value = dr(0).ToString
                Me.DataGridView1.Item(1, i).Value = dr(1).ToString
                Me.DataGridView1.Item(2, i).Value = dr(2).ToString
                Me.DataGridView1.Item(3, i).Value = Val(dr(3).ToString)
                i += 1
            Loop
            dr.Close()
            ' Staged data stays marked, so switching away re-stages it through okwork even if
            ' nothing was edited.
            flag = True

        Else
            ' Show from main child table[category_detail] in case the current row has already been saved in report_detail
            s = "select test,nr,cd_id from category_details where cat_name=?"
            cmd = New OleDbCommand(s, con)
            cmd.Parameters.AddWithValue("?", ListBox1.Items.Item(ListBox1.SelectedIndex))
            dr = cmd.ExecuteReader
            Do While dr.Read
                Me.DataGridView1.Rows.Add()
            Loop
            dr.Close()
            cmd = New OleDbCommand(s, con)
            cmd.Parameters.AddWithValue("?", ListBox1.Items.Item(ListBox1.SelectedIndex))
            dr = cmd.ExecuteReader
            Do While dr.Read
                Me.DataGridView1.Item(0, i).Value = dr(0).ToString
                ' The template has no reading, so column 1 stays empty; nr and cd_id go to columns
                ' 2 and 3.
                Me.DataGridView1.Item(2, i).Value = dr(1).ToString
                Me.DataGridView1.Item(3, i).Value = dr(2).ToString
                i += 1
            Loop
            dr.Close()
            flag = False
        End If
        ' Records which category the grid now holds, for the next okwork call.
        lid = Me.ListBox1.SelectedIndex
        ListBox1.Enabled = True
        ListBox1.Focus()
    End Sub
    ''' <summary>
    ''' Replaces the staged rows of category lid with the grid's contents. Old rows are deleted
    ''' first so re-staging never duplicates them. If no row has a reading, nothing is staged and
    ''' the grid is left as is. Otherwise every row is moved into temp_detail and the grid ends
    ''' empty.
    ''' </summary>
    Private Sub okwork()
        Dim cat_order As Long
        Dim s As String
        Dim i As Integer
        ' This local flag records whether any reading was found; Me.flag below is the form field.
        Dim flag As Boolean = False
        s = "delete from temp_detail where cat_name=? and reg_no=" & Val(Me.lblregno.Text)
        cmd = New OleDbCommand(s, con)
        cmd.Parameters.AddWithValue("?", Me.ListBox1.Items.Item(lid))
        cmd.ExecuteNonQuery()
        Do While i < Me.DataGridView1.Rows.Count
            s = Me.DataGridView1.Item(1, i).Value
            If Not String.IsNullOrEmpty(s) Then
                flag = True
                ' The form field is cleared as soon as one reading is found.
                Me.flag = False
            End If
            i += 1
        Loop
        ' For example, a grid whose reading cells are all blank leaves this category with no
        ' staged rows at all.
        If Not flag Then Exit Sub
        ' Always works on row 0 and removes it after a successful insert, so the loop ends when
        ' the grid is empty.
        Do While DataGridView1.Rows.Count >= 1
            ' cat_order comes from the first matching category_details row. If none is found, it
            ' keeps its earlier value, which starts at 0.
            s = "select cat_order from category_details where cat_name=?"
            cmd = New OleDbCommand(s, con)
            cmd.Parameters.AddWithValue("?", Me.ListBox1.Items.Item(lid))
            dr = cmd.ExecuteReader
            If dr.Read Then cat_order = Val(dr(0).ToString)
            dr.Close()
            ' Rows with a blank reading are staged too; Convert.ToString turns a Nothing cell into
            ' "", which the reading<>'' filters later exclude.
            s = "insert into temp_detail(reg_no,cat_name,test,reading,nr,cat_order,cd_id) values(" & Val(lblregno.Text) & ",?,?,?,?," & cat_order & "," & Val(Me.DataGridView1.Item(3, 0).Value) & ")"
            cmd = New OleDbCommand(s, con)
            cmd.Parameters.AddWithValue("?", Me.ListBox1.Items.Item(lid))
            cmd.Parameters.AddWithValue("?", Convert.ToString(Me.DataGridView1.Item(0, 0).Value))
            cmd.Parameters.AddWithValue("?", Convert.ToString(Me.DataGridView1.Item(1, 0).Value))
            cmd.Parameters.AddWithValue("?", Convert.ToString(Me.DataGridView1.Item(2, 0).Value))
            ' On a failed insert the loop stops, and the remaining rows stay in the grid.
            If cmd.ExecuteNonQuery() = 1 Then
                Me.DataGridView1.Rows.RemoveAt(0)
            Else
                MsgBox("Error while insertion")
                Exit Sub
            End If
        Loop
        Me.flag = False
    End Sub

    Private Sub DataGridView1_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles DataGridView1.CellBeginEdit
        ' Any edit marks the grid for staging on the next category switch.
        flag = True
    End Sub

    ''' <summary>
    ''' Checks name and sex, stages the visible category, requires at least one reading, then writes
    ''' the master row and copies the staged details.
    ''' </summary>
    Private Sub Btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnsave.Click
        Dim t As String
        If Me.txtname.Text = "" Then
            MsgBox("Pateint name not specified", MsgBoxStyle.Information, "Information")
            Me.txtname.Focus()
            Exit Sub
        ElseIf Me.txtsex.Text = "" Then
            Me.txtsex.Focus()
            MsgBox("Pateint sex not specified", MsgBoxStyle.Information, "Information")
            Exit Sub
        End If
        ' The category on screen has only reached temp_detail if the user switched away from it,
        ' so it is staged here before validating.
        Me.okwork()
        If Not Me.validate() Then
            MsgBox("Can't insert blank report")
            Exit Sub
        End If
        ' Age and months are placed in the SQL text, and the seven ? markers are filled in the
        ' order the parameters are added, because OleDb binds by position.
        t = "insert into report_master(reg_no,cust_name,age,sex,address,contact,refferedby,r_date,remarks,agemonth) values(" & Val(Me.lblregno.Text) & ",?," & Me.txtage.Value & ",?,?,?,?,?,?," & Me.txtmonth.Value & ")"
        cmd = New OleDbCommand(t, con)
        cmd.Parameters.AddWithValue("?", UCase(Me.txtname.Text))
        cmd.Parameters.AddWithValue("?", Me.txtsex.Text)
        cmd.Parameters.AddWithValue("?", UCase(Me.txtaddress.Text))
        cmd.Parameters.AddWithValue("?", UCase(Me.txtcontact.Text))
        cmd.Parameters.AddWithValue("?", UCase(Me.txtreffered.Text))
        ' Only the date part of the picker's value is stored.
        cmd.Parameters.AddWithValue("?", Me.txtdate.Value.Date)
        cmd.Parameters.AddWithValue("?", UCase(Me.txtremarks.Text))
        ' Exactly one inserted row counts as success.
        If cmd.ExecuteNonQuery() = 1 Then
        Else
            MsgBox("ERROR in updation contact you administrator", MsgBoxStyle.Information, "Information")
            Exit Sub
        End If
        ' Only staged rows with a reading are copied. bindsource empties temp_detail whenever it
        ' issues a new reg no, so the unfiltered copy picks up this form's staged rows.
        t = "INSERT INTO report_detail ( reg_no, cat_name,cd_id, test, reading, nr,cat_order) SELECT reg_no, cat_name,cd_id, test, reading, nr,cat_order FROM(temp_detail) WHERE reading<>''"

        cmd = New OleDbCommand(t, con)
        cmd.ExecuteNonQuery()
        MsgBox("Report saved successfully")
        clearall()
    End Sub
    ''' <summary>
    ''' Clears the patient fields and grid, then bindsource issues the next reg no and empties
    ''' staging before the first category is reloaded.
    ''' </summary>
    Private Sub clearall()
        Me.txtaddress.Text = ""
        Me.txtage.Value = 0
        Me.txtcontact.Text = ""
        Me.txtname.Text = ""
        Me.txtreffered.Text = ""
        Me.txtremarks.Text = ""
        Me.txtsex.Text = ""
        Me.DataGridView1.Rows.Clear()
        Me.lblregno.Text = ""
        Me.bindsource()
        ' Setting the index raises SelectedIndexChanged, which reloads the first category's
        ' template.
        Me.ListBox1.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The button has two states: CANCEL resets the form and relabels itself CLOSE; CLOSE closes
    ''' the form.
    ''' </summary>
    Private Sub btnclear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclear.Click
        Dim sform As search
        If Me.btnclear.Text = "CANCEL" Then
            Me.clearall()
            Me.btnclear.Text = "CLOSE"
        ElseIf Me.btnclear.Text = "CLOSE" Then
            If f Then
                sform = New search()
                sform.MdiParent = parent1
                sform.Show()
            End If
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Same save steps as Btnsave_Click, then builds a master/detail query for the saved reg no and
    ''' hands it to reportviewer.report_time_class.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim t As String
        If Me.txtname.Text = "" Then
            Me.txtname.Focus()
            MsgBox("Pateint name not specified", MsgBoxStyle.Information, "Information")
        ElseIf Me.txtsex.Text = "" Then
            Me.txtsex.Focus()
            MsgBox("Pateint sex not specified", MsgBoxStyle.Information, "Information")
        Else
            Me.okwork()
            If Not Me.validate() Then
                MsgBox("Can't insert blank report")
            Else
                t = "insert into report_master(reg_no,cust_name,age,sex,address,contact,refferedby,r_date,remarks,agemonth) values(" & Val(Me.lblregno.Text) & ",?," & Me.txtage.Value & ",?,?,?,?,?,?," & Me.txtmonth.Value & ")"
                cmd = New OleDbCommand(t, con)
                cmd.Parameters.AddWithValue("?", UCase(Me.txtname.Text))
                cmd.Parameters.AddWithValue("?", Me.txtsex.Text)
                cmd.Parameters.AddWithValue("?", UCase(Me.txtaddress.Text))
                cmd.Parameters.AddWithValue("?", UCase(Me.txtcontact.Text))
                cmd.Parameters.AddWithValue("?", UCase(Me.txtreffered.Text))
                cmd.Parameters.AddWithValue("?", Me.txtdate.Value.Date)
                cmd.Parameters.AddWithValue("?", UCase(Me.txtremarks.Text))
                If cmd.ExecuteNonQuery() = 1 Then
                Else
                    MsgBox("ERROR in updation contact you administrator", MsgBoxStyle.Information, "Information")
                    Exit Sub
                End If
                t = "INSERT INTO report_detail ( reg_no, cat_name,cd_id, test, reading, nr,cat_order) SELECT reg_no, cat_name,cd_id, test, reading, nr,cat_order FROM(temp_detail) WHERE reading<>''"

                cmd = New OleDbCommand(t, con)
                cmd.ExecuteNonQuery()
                ' Joins master and detail rows for this reg no, ordered by cat_order and then
                ' rp_id, so categories follow their configured order.
                t = "SELECT report_master.[reg_no],report_detail.[reg_no], report_master.[cust_name], report_master.[age], report_master.[sex], report_master.[address], report_master.[contact], report_master.[refferedby], report_master.[r_date], report_master.[remarks],report_detail.[cat_name], report_detail.[cd_id], report_detail.[test], report_detail.[reading], report_detail.[nr], report_detail.[cat_order], report_master.[agemonth] FROM report_master,report_detail where report_master.reg_no=" & Val(Me.lblregno.Text) & " and report_master.reg_no=report_detail.reg_no  order by cat_order,rp_id"

                MsgBox("Report saved successfully")
                reportviewer.report_time_class(t)
                clearall()
            End If
        End If
    End Sub

    Private Sub DataGridView1_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DataGridView1.EditingControlShowing
        ' Only these column indexes get the 100-character limit and quote stripping on their
        ' editing text box.
        If Me.DataGridView1.CurrentCell.ColumnIndex = 1 Or Me.DataGridView1.CurrentCell.ColumnIndex = 2 Or Me.DataGridView1.CurrentCell.ColumnIndex = 3 Or Me.DataGridView1.CurrentCell.ColumnIndex = 7 Or Me.DataGridView1.CurrentCell.ColumnIndex = 8 Or Me.DataGridView1.CurrentCell.ColumnIndex = 9 Or Me.DataGridView1.CurrentCell.ColumnIndex = 10 Or Me.DataGridView1.CurrentCell.ColumnIndex = 12 Or Me.DataGridView1.CurrentCell.ColumnIndex = 13 Then
            Dim ctx As System.Windows.Forms.TextBox
            ctx = e.Control
            ctx.MaxLength = 100
            ' The grid can reuse its editing control, so the handler is removed before it is added
            ' to keep it attached only once.
            RemoveHandler ctx.TextChanged, AddressOf txttext_change
            AddHandler ctx.TextChanged, AddressOf txttext_change
        End If
    End Sub
    Private Sub txttext_change(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Strips single quotes through a late-bound Text. The assignment raises TextChanged again,
        ' but the second pass has nothing to remove, so it stops.
        sender.text = Replace(sender.text, "'", "") & ""
    End Sub
    Private Sub txtname_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtname.KeyPress, txtreffered.KeyPress
        ' Digits typed into the name and referred-by boxes are swallowed by replacing the key with
        ' Chr(0).
        If IsNumeric(e.KeyChar) Then
            e.KeyChar = Chr(0)
        End If
    End Sub
    Private Sub txtname_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtname.TextChanged, txtreffered.TextChanged, txtsex.TextChanged, txtcontact.TextChanged, txtremarks.TextChanged
        sender.text = Replace(sender.text, "'", "") & ""
    End Sub
    ''' <summary>
    ''' True when temp_detail holds at least one row with a non-blank reading for the current reg
    ''' no; both save paths call it right after okwork.
    ''' </summary>
    Private Function validate() As Boolean
        Dim s As String
        s = "select count(*) from temp_detail where reg_no=" & Val(Me.lblregno.Text) & " and reading<>''"
        cmd = New OleDbCommand(s, con)
        If cmd.ExecuteScalar > 0 Then
            validate = True
        Else
            validate = False
        End If
    End Function

    Private Sub txtage_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtage.GotFocus
        ' Selecting from position 0 on focus lets typing overwrite the current value.
        Me.txtage.Select(0, Me.txtage.ToString.Length)
    End Sub

    Private Sub txtaddress_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtaddress.KeyPress
        ' Lines are counted before the key is applied, so input other than backspace is blocked
        ' only once a fifth line already exists.
        If Me.txtaddress.Lines.Length > 4 And e.KeyChar <> ControlChars.Back Then
            e.KeyChar = Chr(0)
            MsgBox("Address can't be of more then 4 lines")
        End If
    End Sub

    Private Sub txtaddress_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtaddress.TextChanged
        ' Same single-quote stripping as the other text boxes, applied to the address box.
        sender.text = Replace(sender.text, "'", "") & ""
    End Sub

    Private Sub txtmonth_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtmonth.GotFocus
        ' Same select-on-focus behaviour as the age box.
        Me.txtmonth.Select(0, Me.txtmonth.ToString.Length)
    End Sub
End Class
