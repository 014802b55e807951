' Lists lab report records from a Jet database in DataGridView1 and shows the selected record's
' test lines in DataGridView2. One OleDbConnection is opened on load, shared by every query
' through the cmd and dr fields, and closed when the form closes. Load, refresh, delete and search
' all rebuild the list through fill_patent with a report_master query. Clicking a row or pressing
' Enter passes a report_detail query to fill_report. Edit, add and print hand the selected reg_no
' on to other forms.
Imports System.Data.OleDb

Public Class search
    ''' <summary>
    ''' Opened in search_Load and closed in search_FormClosed, so every query method needs the form
    ''' to have loaded first.
    ''' </summary>
    Public con As OleDbConnection
    ''' <summary>
    ''' Reused by every method; each reader is closed before the next command runs, because a second
    ''' open reader on this connection is not possible.
    ''' </summary>
    Public cmd As OleDbCommand
    Public dr As OleDbDataReader
    ''' <summary>
    ''' Holds the last hit test from MouseDown; only that handler reads it.
    ''' </summary>
    Private hti As DataGridView.HitTestInfo

    ''' <summary>
    ''' Closing here also runs search_FormClosed, which releases the shared connection.
    ''' </summary>
    Private Sub search_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
        Me.Close()
    End Sub

    Private Sub search_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        con.Close()
    End Sub

    Private Sub search_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Any failure while opening or loading is shown, and the grid keeps what was loaded.
        Try
            ' Expects labdatabase.mdb in the executable's folder.
            Dim constr As String = "provider=microsoft.jet.oledb.4.0;data source=" + Application.StartupPath + "\labdatabase.mdb; jet oledb:database password='DB_PASSWORD_PLACEHOLDER';"
            con = New OleDbConnection(constr)
            con.Open()
            Dim st As String = "SELECT report_master.[reg_no], report_master.[cust_name], report_master.[age], report_master.[sex], report_master.[address], report_master.[contact], report_master.[refferedby], report_master.[r_date],  report_master.[remarks],report_master.[agemonth] FROM report_master order by reg_no desc"
            fill_patent(st)

            ' The grid is focused only when more than one row is counted.
            If DataGridView1.Rows.Count > 1 Then
                DataGridView1.Select()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Public form for unparameterized queries; passing Nothing means no parameter is added.
    ''' </summary>
    Sub fill_patent(ByVal str As String)
        fill_patent(str, Nothing)
    End Sub
    ''' <summary>
    ''' Fills the list in two passes over the same query: the first only adds one empty row per
    ''' record, and the second writes values by index i into those rows. Both grids are cleared
    ''' first, so any shown details disappear with every reload.
    ''' </summary>
    Private Sub fill_patent(ByVal str As String, ByVal value As String)
        Dim i As Integer
        DataGridView1.Rows.Clear()
        DataGridView2.Rows.Clear()
        cmd = New OleDbCommand(str, con)
        ' A parameter collection belongs to one command, so the single positional parameter is
        ' added again for the second command below.
        If value IsNot Nothing Then cmd.Parameters.AddWithValue("?", value)
        dr = cmd.ExecuteReader
        While dr.Read
            DataGridView1.Rows.Add()
        End While
        dr.Close()
        cmd = New OleDbCommand(str, con)
        If value IsNot Nothing Then cmd.Parameters.AddWithValue("?", value)
        dr = cmd.ExecuteReader
        While dr.Read
            DataGridView1.Item(0, i).Value = dr.Item(0).ToString
            DataGridView1.Item(1, i).Value = dr.Item(1).ToString
            ' Age and months are merged into one cell, e.g. age 4 and agemonth 6 give "4 yr 6
            ' mnt."; reader column 9 has no grid column of its own.
            DataGridView1.Item(2, i).Value = dr.Item(2).ToString + " yr " + dr.Item(9).ToString + " mnt."
            DataGridView1.Item(3, i).Value = dr.Item(3).ToString
            DataGridView1.Item(4, i).Value = dr.Item(4).ToString
            DataGridView1.Item(5, i).Value = dr.Item(5).ToString
            DataGridView1.Item(6, i).Value = dr.Item(6).ToString
            ' An r_date that CDate cannot read throws out of this method, leaving rows added but
            ' unfilled from that point on.
            Dim dat As Date = CDate(dr.Item(7).ToString)
            DataGridView1.Item(7, i).Value = dat.ToString("dd/MMM/yyyy")
            DataGridView1.Item(8, i).Value = dr.Item(8).ToString
            i = i + 1
        End While
        dr.Close()
    End Sub
    ''' <summary>
    ''' Uses the same two-pass fill as fill_patent. The category name is written only on the first
    ''' row of each run of equal cat_name values, so rows must arrive grouped: Blood/Hb, Blood/WBC,
    ''' Urine/pH show "Blood", blank, "Urine" in column 0.
    ''' </summary>
    Sub fill_report(ByVal str As String)
        Dim i As Integer
        ' Starts as Nothing, which VB compares as an empty string, so a first row with a non-empty
        ' category always gets its name written.
        Dim last_cat As String
        DataGridView2.Rows.Clear()
        cmd = New OleDbCommand(str, con)
        dr = cmd.ExecuteReader
        While dr.Read
            DataGridView2.Rows.Add()
        End While
        dr.Close()

        cmd = New OleDbCommand(str, con)
        dr = cmd.ExecuteReader
        While dr.Read
            If last_cat <> dr.Item(0).ToString Then
                DataGridView2.Item(0, i).Value = dr.Item(0).ToString
                last_cat = dr.Item(0).ToString
            End If

            DataGridView2.Item(1, i).Value = dr.Item(1).ToString
            DataGridView2.Item(2, i).Value = dr.Item(2).ToString
            DataGridView2.Item(3, i).Value = dr.Item(3).ToString
            i = i + 1
        End While
        dr.Close()
    End Sub

    Private Sub DataGridView1_CellMouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDoubleClick
        ' Header double-clicks give RowIndex -1 and are ignored.
        If e.RowIndex = -1 Then
            Exit Sub
        ElseIf DataGridView1.Rows.Count = 0 Then
            Exit Sub
        End If


        ' Val turns the reg_no cell text into a number; text that does not start with a number
        ' gives 0.
        Dim st As String = "SELECT report_master.[reg_no], report_master.[cust_name], report_master.[age], report_master.[sex], report_master.[address], report_master.[contact], report_master.[refferedby], report_master.[r_date], report_master.[remarks],report_master.[agemonth] FROM(report_master) where reg_no=" + Val(DataGridView1.Item(0, DataGridView1.CurrentRow.Index).Value).ToString
        Dim eform As New editform
        With eform
            .MdiParent = parent1
            ' Sets the editor's f flag before filldetail runs; btnedit_Click opens the same editor
            ' without setting it.
            .f = True
            .filldetail(st)
        End With

    End Sub

    Private Sub DataGridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Ordering by cd_id then cat_order keeps each category's rows together, which the
            ' category grouping in fill_report depends on.
            Dim st As String = "SELECT report_detail.[cat_name], report_detail.[test], report_detail.[reading], report_detail.[nr] FROM report_detail  where reg_no=" + Val(DataGridView1.Item(0, DataGridView1.CurrentRow.Index).Value).ToString + " order by cd_id,cat_order asc"
            fill_report(st)
        End If

    End Sub

    Private Sub DataGridView1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridView1.MouseDown
        Try
            ' Uses the row under the pointer rather than CurrentRow. A click on a header or empty
            ' area gives RowIndex -1, the cell lookup throws, and the empty Catch leaves both
            ' grids unchanged.
            Me.hti = sender.HitTest(e.X, e.Y)
            Dim st As String = "SELECT report_detail.[cat_name], report_detail.[test], report_detail.[reading], report_detail.[nr] FROM report_detail  where reg_no=" + Val(DataGridView1.Item(0, hti.RowIndex).Value).ToString + " order by cd_id,cat_order asc"

            fill_report(st)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnrefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnrefresh.Click
        refreshwork()
    End Sub
    ''' <summary>
    ''' Shows the form and reloads the full list, newest reg_no first.
    ''' </summary>
    Sub refreshwork()
        Me.Show()
        Dim st As String = "SELECT report_master.[reg_no], report_master.[cust_name], report_master.[age], report_master.[sex], report_master.[address], report_master.[contact], report_master.[refferedby], report_master.[r_date],  report_master.[remarks],report_master.[agemonth] FROM report_master order by reg_no desc"
        fill_patent(st)
        ' fill_patent has already cleared DataGridView2, so the details grid stays empty until a
        ' row is selected again.
        DataGridView2.Rows.Clear()
    End Sub

    Private Sub btnadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnadd.Click
        Dim rform As New reportform
        rform.MdiParent = parent1
        rform.Show()
        ' The new report form gets its f flag set, and its clear button is relabelled "CLOSE".
        rform.f = True
        rform.btnclear.Text = "CLOSE"
    End Sub

    Private Sub btndelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndelete.Click
        If DataGridView1.Rows.Count = 0 Then Exit Sub
        ' Nothing is deleted unless the user answers Yes.
        If MessageBox.Show("Are you sure you want to delete Report", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then

            Dim st As String = "delete from report_master where reg_no=" + Val(DataGridView1.Item(0, DataGridView1.CurrentRow.Index).Value).ToString
            cmd = New OleDbCommand(st, con)
            ' The master row must be removed, with exactly one row affected, before the detail
            ' rows are touched. Any other count shows the message and stops, so the details stay
            ' in place.
            If cmd.ExecuteNonQuery() = 1 Then
            Else
                MsgBox("Error while deletion. Contact administrator.")
                Exit Sub
            End If

            st = "delete from report_detail where reg_no=" + Val(DataGridView1.Item(0, DataGridView1.CurrentRow.Index).Value).ToString
            cmd = New OleDbCommand(st, con)
            ' The detail delete's row count is not checked; a report with no test lines simply
            ' affects zero rows.
            cmd.ExecuteNonQuery()



            DataGridView1.Rows.RemoveAt(DataGridView1.CurrentRow.Index)
            st = "SELECT report_master.[reg_no], report_master.[cust_name], report_master.[age], report_master.[sex], report_master.[address], report_master.[contact], report_master.[refferedby], report_master.[r_date],  report_master.[remarks],report_master.[agemonth] FROM report_master order by reg_no desc"
            ' Reloading rebuilds the grid from the database, so the list matches the table after
            ' deletion.
            fill_patent(st)
        End If
    End Sub


    Private Sub btnsearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsearch.Click


        ' Only reveals the search controls; the query runs from Button1_Click.
        GroupBox1.Visible = True
        ComboBox1.Focus()

    End Sub

    Private Sub btnprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprint.Click
        If DataGridView1.Rows.Count = 0 Then Exit Sub
        ' Joins master and detail rows on the selected reg_no so each result row carries the
        ' patient fields beside one test line, ordered by cat_order then rp_id. The query text is
        ' handed to reportviewer.report_time_class.
        Dim st As String = "SELECT report_master.[reg_no],report_detail.[reg_no], report_master.[cust_name], report_master.[age], report_master.[sex], report_master.[address], report_master.[contact], report_master.[refferedby], report_master.[r_date], report_master.[remarks],report_detail.[cat_name], report_detail.[cd_id], report_detail.[test], report_detail.[reading], report_detail.[nr], report_detail.[cat_order],report_master.[agemonth]  FROM report_master,report_detail where report_master.reg_no=" + Val(DataGridView1.Item(0, DataGridView1.CurrentRow.Index).Value).ToString + " and report_master.reg_no=report_detail.reg_no  order by cat_order,rp_id"

        reportviewer.report_time_class(st)

    End Sub

    Private Sub btnedit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnedit.Click

        If DataGridView1.Rows.Count = 0 Then Exit Sub

        Dim st As String = "SELECT report_master.[reg_no], report_master.[cust_name], report_master.[age], report_master.[sex], report_master.[address], report_master.[contact], report_master.[refferedby], report_master.[r_date], report_master.[remarks],report_master.[agemonth] FROM(report_master) where reg_no=" + Val(DataGridView1.Item(0, DataGridView1.CurrentRow.Index).Value).ToString
        Dim eform As New editform
        With eform
            .MdiParent = parent1
            .filldetail(st)
        End With
    End Sub

    ''' <summary>
    ''' Builds one report_master query from the field named in ComboBox1. Numeric fields are written
    ''' into the SQL as numbers, while text fields use LIKE with one positional parameter in value.
    ''' A text query is sent to fill_patent together with value; for the other fields value stays
    ''' Nothing.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim st As String
        Dim value As String = Nothing

        If ComboBox1.Text = "Report No." Then
            ' IsNumeric is checked first, and CDbl reads the whole number as IsNumeric does,
            ' thousands separators included.
            If IsNumeric(TextBox1.Text) = False Then
                MsgBox("Invalid report No.")
                Exit Sub
            End If
            ' An input of "12" becomes "reg_no=12".
            st = "SELECT report_master.[reg_no], report_master.[cust_name], report_master.[age], report_master.[sex], report_master.[address], report_master.[contact], report_master.[refferedby], report_master.[r_date],  report_master.[remarks],report_master.[agemonth] FROM report_master where reg_no=" + CDbl(TextBox1.Text).ToString + " order by reg_no desc"
        ElseIf ComboBox1.Text = "Name" Then
            st = "SELECT report_master.[reg_no], report_master.[cust_name], report_master.[age], report_master.[sex], report_master.[address], report_master.[contact], report_master.[refferedby], report_master.[r_date],  report_master.[remarks],report_master.[agemonth] FROM report_master where cust_name LIKE ? order by reg_no desc"
            ' The trailing % makes this a prefix match: "Ra" finds every name starting with "Ra".
            value = TextBox1.Text + "%"
        ElseIf ComboBox1.Text = "Age" Then
            If IsNumeric(TextBox1.Text) = False Then
                MsgBox("Invalid age")
                Exit Sub
            ElseIf CDbl(TextBox1.Text) > 150 Then
                MsgBox("Invalid age")
                Exit Sub
            End If

            st = "SELECT report_master.[reg_no], report_master.[cust_name], report_master.[age], report_master.[sex], report_master.[address], report_master.[contact], report_master.[refferedby], report_master.[r_date],  report_master.[remarks],report_master.[agemonth] FROM report_master where age=" + CDbl(TextBox1.Text).ToString + " order by reg_no desc"
        ElseIf ComboBox1.Text = "Sex" Then
            ' Only the exact texts MALE and FEMALE pass, so the value parameter is always one of
            ' those two strings.
            If ComboBox2.Text <> "MALE" And ComboBox2.Text <> "FEMALE" Then
                MsgBox("Invalid sex")
                Exit Sub
            End If
            st = "SELECT report_master.[reg_no], report_master.[cust_name], report_master.[age], report_master.[sex], report_master.[address], report_master.[contact], report_master.[refferedby], report_master.[r_date],  report_master.[remarks],report_master.[agemonth] FROM report_master where sex=? order by reg_no desc"
            value = ComboBox2.Text
        ElseIf ComboBox1.Text = "Address" Then
            st = "SELECT report_master.[reg_no], report_master.[cust_name], report_master.[age], report_master.[sex], report_master.[address], report_master.[contact], report_master.[refferedby], report_master.[r_date],  report_master.[remarks],report_master.[agemonth] FROM report_master where address LIKE ? order by reg_no desc"
            value = TextBox1.Text + "%"
        ElseIf ComboBox1.Text = "Contact" Then
            st = "SELECT report_master.[reg_no], report_master.[cust_name], report_master.[age], report_master.[sex], report_master.[address], report_master.[contact], report_master.[refferedby], report_master.[r_date],  report_master.[remarks],report_master.[agemonth] FROM report_master where contact LIKE ? order by reg_no desc"
            value = TextBox1.Text + "%"
        ElseIf ComboBox1.Text = "Reffered by" Then
            st = "SELECT report_master.[reg_no], report_master.[cust_name], report_master.[age], report_master.[sex], report_master.[address], report_master.[contact], report_master.[refferedby], report_master.[r_date],  report_master.[remarks],report_master.[agemonth] FROM report_master where refferedby LIKE ? order by reg_no desc"
            value = TextBox1.Text + "%"
        ElseIf ComboBox1.Text = "Date" Then
            ' The picker's displayed text is placed between # signs, which Jet reads as a date
            ' literal, so it must match a date form Jet accepts.
            st = "SELECT report_master.[reg_no], report_master.[cust_name], report_master.[age], report_master.[sex], report_master.[address], report_master.[contact], report_master.[refferedby], report_master.[r_date],  report_master.[remarks],report_master.[agemonth] FROM report_master where r_date=#" + DateTimePicker1.Text + "# order by reg_no desc"
        ElseIf ComboBox1.Text = "Remarks" Then
            st = "SELECT report_master.[reg_no], report_master.[cust_name], report_master.[age], report_master.[sex], report_master.[address], report_master.[contact], report_master.[refferedby], report_master.[r_date],  report_master.[remarks],report_master.[agemonth] FROM report_master where remarks LIKE ? order by reg_no desc"
            value = TextBox1.Text + "%"
        Else
            MsgBox("Search field not specified")
            Exit Sub
        End If

        fill_patent(st, value)
    End Sub

    ''' <summary>
    ''' Shows the picker only for Date and ComboBox2 only for Sex, and focuses the control that
    ''' supplies the chosen field's value.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If ComboBox1.Text = "Date" Then
            DateTimePicker1.Visible = True
            DateTimePicker1.Focus()
        Else
            DateTimePicker1.Visible = False
            TextBox1.Focus()
        End If
        If ComboBox1.Text = "Sex" Then
            ComboBox2.Visible = True
            ComboBox2.Focus()
        Else
            ComboBox2.Visible = False
            ' The guard keeps focus on the date picker that was just focused when Date is chosen.
            If ComboBox1.Text <> "Date" Then TextBox1.Focus()
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GroupBox1.Visible = False
    End Sub

    ''' <summary>
    ''' One handler serves all three text inputs through the late-bound sender. Writing the text
    ''' back raises TextChanged again, but the second pass finds no quote and leaves the text as it
    ''' is.
    ''' </summary>
    Private Sub ComboBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.TextChanged, TextBox1.TextChanged, ComboBox2.TextChanged
        sender.text = Replace(sender.text, "'", "") & ""
    End Sub
End Class
