' Edits a saved patient lab report. filldetail opens the Jet connection, loads the patient header
' into the form and copies every configured test, with any stored reading, into the temp_detail
' staging table. The list box holds the categories. Choosing one writes the grid of the category
' shown before back to temp_detail through okwork, using lid, and then reloads the grid for the
' new category. Both save buttons check name and sex, store the last grid, update report_master
' and rebuild report_detail from the staged rows that have a reading. The connection, command and
' reader fields are shared by every query method, and the connection stays open until the form
' closes.
Imports System.Data.OleDb
Public Class editform
    Dim con As OleDbConnection
    Dim cmd As OleDbCommand
    Dim dr As OleDbDataReader
    ''' <summary>
    ''' Set once a category's rows are in the grid or a cell is edited; while set, the next
    ''' selection change runs okwork before reloading.
    ''' </summary>
    Dim flag As Boolean
    ''' <summary>
    ''' Index in ListBox1 of the category whose rows the grid holds; okwork saves under this name
    ''' because the selection has already moved when it runs.
    ''' </summary>
    Dim lid As Integer
   
    ''' <summary>
    ''' Losing focus closes the form, and FormClosed then closes the connection that filldetail
    ''' opened.
    ''' </summary>
    Private Sub editform_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
        Me.Close()
    End Sub
    Private Sub editform_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        con.Close()
    End Sub
    ''' <summary>
    ''' Runs from Me.Show inside filldetail, after the connection is open and the patient reader is
    ''' closed.
    ''' </summary>
    Private Sub editform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call bindsource()
        If ListBox1.Items.Count > 0 Then
            ListBox1.SetSelected(0, True)
            lid = 0
        ElseIf ListBox1.Items.Count = 0 Then
            MsgBox("No Test configuration found. Can't update paitent without test configuration")
            SplitContainer2.Panel2.Enabled = False
            Exit Sub
        End If
        ' SetSelected above already loaded the grid and set flag. Clearing it here stops okwork
        ' from writing that grid back on the next selection change.
        flag = False

        txtname.Focus()
    End Sub
    ''' <summary>
    ''' Fills the list with each category name once. Clearing first lets filldetail call this again
    ''' after Load without duplicating names.
    ''' </summary>
    Private Sub bindsource()
        ListBox1.Items.Clear()
        Dim qry As String = "select distinct(cat_name) from category_details"
        cmd = New OleDbCommand(qry, con)
        dr = cmd.ExecuteReader()
        Do While (dr.Read())
            ListBox1.Items.Add(dr(0).ToString())
        Loop
        dr.Close()
    End Sub
    Public f As Boolean = False
 
    ''' <summary>
    ''' Expects a query whose columns 0 to 9 are reg no, name, age, sex, address, contact,
    ''' referred-by, date, remarks and age in months, in that order.
    ''' </summary>
    Public Sub filldetail(ByVal qry As String)
        ' The connection stays open until the form closes and is shared by every query below.
        Dim st As String = "provider=microsoft.jet.oledb.4.0;data source=" + Application.StartupPath + "\labdatabase.mdb; jet oledb:database password='DB_PASSWORD_PLACEHOLDER';"
        con = New OleDbConnection(st)
        con.Open()
        cmd = New OleDbCommand(qry, con)
        dr = cmd.ExecuteReader
        If dr.Read() Then
            lblregno.Text = dr(0).ToString()
            txtname.Text = dr(1).ToString()
            txtage.Value = Val(dr(2).ToString())
            txtsex.Text = dr(3).ToString()
            txtaddress.Text = dr(4).ToString()
            txtcontact.Text = dr(5).ToString()
            txtreffered.Text = dr(6).ToString()
            txtdate.Value = CDate(dr(7).ToString())
            txtremarks.Text = dr(8).ToString()
            txtmonth.Value = Val(dr(9).ToString())
            ' The reader is closed before Show because Load runs queries that reassign the shared
            ' dr field.
            dr.Close()
            Me.Show()
        End If
        ' fill_temp needs lblregno set above. The list is then rebound and reselected so the grid
        ' shows freshly staged rows.
        Call fill_temp()
        Call bindsource()
        If ListBox1.Items.Count > 0 Then
            ListBox1.SetSelected(0, True)
            lid = 0
        ElseIf ListBox1.Items.Count = 0 Then
            MsgBox("No Test configuration found. Can't update paitent without test configuration")
            SplitContainer2.Panel2.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Empties the whole staging table and restages this patient's rows. Afterwards, every row in
    ''' temp_detail carries the current reg_no.
    ''' </summary>
    Private Sub fill_temp()

        Dim qry As String = "delete from temp_detail"
        cmd = New OleDbCommand(qry, con)
        cmd.ExecuteNonQuery()
        ' The LEFT JOIN gives one row per configured test whether or not the patient has a
        ' reading. For a category with 3 tests and 1 stored reading, 3 rows are staged, and 2 of
        ' them have a null reading that ToString turns into an empty string.
        qry = "SELECT category_details.cat_name, category_details.test, r.reading, category_details.nr, category_details.cat_order, category_details.cd_id FROM category_details LEFT JOIN (SELECT reg_no, cd_id, reading FROM report_detail WHERE reg_no=" & Val(lblregno.Text) & ")  AS r ON category_details.cd_id = r.cd_id"
        cmd = New OleDbCommand(qry, con)
        dr = cmd.ExecuteReader()
        Do While dr.Read()
            ' The four text values go in as ? parameters, bound by position in the order they are
            ' added. cat_order and cd_id are built into the text through Val.
            qry = "insert into temp_detail(reg_no,cat_name,test,reading,nr,cat_order,cd_id) values(" & Val(lblregno.Text) & ",?,?,?,?," & Val(dr(4).ToString()) & "," & Val(dr(5).ToString()) & ")"
            cmd = New OleDbCommand(qry, con)
            cmd.Parameters.AddWithValue("@cat_name", dr(0).ToString())
            cmd.Parameters.AddWithValue("@test", dr(1).ToString())
            cmd.Parameters.AddWithValue("@reading", dr(2).ToString())
            cmd.Parameters.AddWithValue("@nr", dr(3).ToString())
            cmd.ExecuteNonQuery()
        Loop
        dr.Close()


    End Sub
    Private Sub DataGridView1_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles DataGridView1.CellBeginEdit
        flag = True

    End Sub
 
    Private Sub ListBox1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.LostFocus
    End Sub
    ''' <summary>
    ''' The list is disabled while the grid is saved and reloaded. If the list is empty, the handler
    ''' returns early and leaves it disabled.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged

        Dim i As Integer
        ListBox1.Enabled = False
        If flag = True Then
            Call okwork()
            flag = False
        End If
        If ListBox1.Items.Count = 0 Then
            Exit Sub
        End If
        DataGridView1.Rows.Clear()
        ' The query runs twice. The first pass only adds one blank grid row per result, and the
        ' second pass fills columns 0 to 3 from row 0 down, using i, which starts at 0.
        Dim qry As String = "select test,reading,nr,cd_id from temp_detail where cat_name=? and reg_no=" & Val(lblregno.Text) & ""
        cmd = New OleDbCommand(qry, con)
        cmd.Parameters.AddWithValue("@cat_name", ListBox1.Items(ListBox1.SelectedIndex))
        dr = cmd.ExecuteReader()
        Do While (dr.Read)
            DataGridView1.Rows.Add()
        Loop
        dr.Close()
        cmd = New OleDbCommand(qry, con)
        cmd.Parameters.AddWithValue("@cat_name", ListBox1.Items(ListBox1.SelectedIndex))
        dr = cmd.ExecuteReader()
        Do While (dr.Read)
            DataGridView1.Item(0, i).Value = dr(0).ToString()
            DataGridView1.Item(1, i).Value = dr(1).ToString()
            DataGridView1.Item(2, i).Value = dr(2).ToString()
            DataGridView1.Item(3, i).Value = Val(dr(3).ToString())
            i = i + 1
        Loop
        dr.Close()
        ' A zero count here means okwork removed the category's staged rows because no reading was
        ' entered. The grid is then rebuilt from category_details, and i is still 0 because the
        ' query above returned nothing.
        qry = "select count(*) from temp_detail where cat_name=?"
        cmd = New OleDbCommand(qry, con)
        cmd.Parameters.AddWithValue("@cat_name", ListBox1.Items(ListBox1.SelectedIndex))
        If cmd.ExecuteScalar() = 0 Then
            qry = "select test,nr,cd_id from category_details where cat_name=?"
            cmd = New OleDbCommand(qry, con)
            cmd.Parameters.AddWithValue("@cat_name", ListBox1.Items(ListBox1.SelectedIndex))
            dr = cmd.ExecuteReader()
            Do While (dr.Read)
                DataGridView1.Rows.Add()
            Loop
            dr.Close()
            cmd = New OleDbCommand(qry, con)
            cmd.Parameters.AddWithValue("@cat_name", ListBox1.Items(ListBox1.SelectedIndex))
            dr = cmd.ExecuteReader()
            Do While (dr.Read)
                DataGridView1.Item(0, i).Value = dr(0).ToString()
                ' These rows have no reading. nr goes to column 2 and cd_id to column 3, so they
                ' line up with the columns filled from temp_detail.
                DataGridView1.Item(2, i).Value = dr(1).ToString()
                DataGridView1.Item(3, i).Value = dr(2).ToString()
                i = i + 1
            Loop
            dr.Close()
        End If
        ' Set on every load, so switching away always runs okwork on this category.
        flag = True
        lid = ListBox1.SelectedIndex
        ListBox1.Enabled = True
    End Sub
    ''' <summary>
    ''' Replaces the staged rows for the category at lid with the grid's contents. If every reading
    ''' in column 1 is empty, it stops after the delete, so the category has no staged rows and is
    ''' rebuilt on its next display.
    ''' </summary>
    Private Sub okwork()
        Dim cat_order As Long
        Dim i As Integer
        Dim reading As String
        Dim test As Boolean = False
        Dim qry = "delete from temp_detail where cat_name=? and reg_no=" & Val(lblregno.Text)
        cmd = New OleDbCommand(qry, con)
        cmd.Parameters.AddWithValue("@cat_name", ListBox1.Items(lid))
        cmd.ExecuteNonQuery()
        While (i < DataGridView1.Rows.Count)
            reading = DataGridView1.Item(1, i).Value
            If Not String.IsNullOrEmpty(reading) Then
                test = True
                flag = False
            End If

            i = i + 1
        End While
        If test = False Then
            Exit Sub
        Else
            ' Each pass inserts grid row 0 and removes it, so the grid empties as it is saved. If
            ' an insert fails, the rows still in the grid stay unstaged.
            While (DataGridView1.Rows.Count >= 1)

                qry = "select cat_order from category_details where cat_name=?"
                cmd = New OleDbCommand(qry, con)
                cmd.Parameters.AddWithValue("@cat_name", ListBox1.Items(lid))
                dr = cmd.ExecuteReader()
                ' If the category has no row here, cat_order keeps its earlier value, at first 0.
                If (dr.Read) Then


                    cat_order = Val(dr(0).ToString())
                End If
                dr.Close()
                ' cd_id comes from column 3 through Val because rows loaded from category_details
                ' hold it as text. Rows with an empty reading are still staged here, as an empty
                ' string.
                qry = "insert into temp_detail(reg_no,cat_name,test,reading,nr,cat_order,cd_id) values(" & Val(lblregno.Text) & ",?,?,?,?," & cat_order & "," & Val(DataGridView1.Item(3, 0).Value) & ")"
                cmd = New OleDbCommand(qry, con)
                cmd.Parameters.AddWithValue("@cat_name", ListBox1.Items(lid))
                cmd.Parameters.AddWithValue("@test", Convert.ToString(DataGridView1.Item(0, 0).Value))
                cmd.Parameters.AddWithValue("@reading", Convert.ToString(DataGridView1.Item(1, 0).Value))
                cmd.Parameters.AddWithValue("@nr", Convert.ToString(DataGridView1.Item(2, 0).Value))
                If cmd.ExecuteNonQuery() = 1 Then
                    DataGridView1.Rows.RemoveAt(0)
                Else
                    MsgBox("Error while insertion")
                    Exit Sub
                End If
            End While
        End If
        flag = False
    End Sub
    ''' <summary>
    ''' okwork runs first so the category in the grid is staged before report_detail is rebuilt.
    ''' </summary>
    Private Sub Btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnsave.Click
        If txtname.Text = "" Then
            MsgBox("Pateint name not specified", MsgBoxStyle.Information, "Information")
            Exit Sub
        End If
        If txtsex.Text = "" Then
            MsgBox("Pateint sex not specified", MsgBoxStyle.Information, "Information")
            Exit Sub
        End If
        Call okwork()
        ' Age and months are built into the text. The seven ? parameters must be added in the same
        ' order as the placeholders. Every text value but sex is stored upper-cased.
        Dim qry = "update report_master set cust_name=?,age=" & txtage.Value & ",sex=?,address=?,contact=?,refferedby=?,r_date=?,remarks=?,agemonth=" & txtmonth.Value & " where reg_no=" & Val(lblregno.Text)
        cmd = New OleDbCommand(qry, con)
        cmd.Parameters.AddWithValue("@cust_name", UCase(txtname.Text))
        cmd.Parameters.AddWithValue("@sex", txtsex.Text)
        cmd.Parameters.AddWithValue("@address", UCase(txtaddress.Text))
        cmd.Parameters.AddWithValue("@contact", UCase(txtcontact.Text))
        cmd.Parameters.AddWithValue("@refferedby", UCase(txtreffered.Text))
        ' Only the date part is stored, so any time of day is dropped.
        cmd.Parameters.Add("@r_date", OleDbType.Date).Value = txtdate.Value.Date
        cmd.Parameters.AddWithValue("@remarks", UCase(txtremarks.Text))
        ' Any row count other than 1 stops the save before report_detail is touched.
        If cmd.ExecuteNonQuery() = 1 Then
        Else
            MsgBox("ERROR in updation contact you administrator", MsgBoxStyle.Information, "Information")
            Exit Sub
        End If
        qry = "delete from report_detail where reg_no=" & Val(lblregno.Text)
        cmd = New OleDbCommand(qry, con)
        cmd.ExecuteNonQuery()
        ' The patient's detail rows are replaced by the staged rows. WHERE reading<>'' drops tests
        ' left blank, including those staged from null readings. No reg_no filter is used because
        ' fill_temp left only this patient's rows.
        qry = "INSERT INTO report_detail ( reg_no, cat_name,cd_id, test, reading, nr,cat_order) SELECT reg_no, cat_name,cd_id, test, reading, nr,cat_order FROM(temp_detail) WHERE reading<>''"
        cmd = New OleDbCommand(qry, con)
        cmd.ExecuteNonQuery()
        MsgBox("Report saved successfully")
        Me.Close()

    End Sub
    Private Sub btnclear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclear.Click
        Dim sform As New search
        sform.MdiParent = parent1
        sform.Show()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Saves with the same steps as Btnsave_Click, then passes a report query to
    ''' reportviewer.report_time_class before closing.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If txtname.Text = "" Then
            MsgBox("Pateint name not specified", MsgBoxStyle.Information, "Information")
            Exit Sub
        End If
        If txtsex.Text = "" Then
            MsgBox("Pateint sex not specified", MsgBoxStyle.Information, "Information")
            Exit Sub
        End If
        Call okwork()
        Dim qry = "update report_master set cust_name=?,age=" & txtage.Value & ",sex=?,address=?,contact=?,refferedby=?,r_date=?,remarks=?,agemonth=" & txtmonth.Value & " where reg_no=" & Val(lblregno.Text)
        cmd = New OleDbCommand(qry, con)
        cmd.Parameters.AddWithValue("@cust_name", UCase(txtname.Text))
        cmd.Parameters.AddWithValue("@sex", txtsex.Text)
        cmd.Parameters.AddWithValue("@address", UCase(txtaddress.Text))
        cmd.Parameters.AddWithValue("@contact", UCase(txtcontact.Text))
        cmd.Parameters.AddWithValue("@refferedby", UCase(txtreffered.Text))
        cmd.Parameters.Add("@r_date", OleDbType.Date).Value = txtdate.Value.Date
        cmd.Parameters.AddWithValue("@remarks", UCase(txtremarks.Text))
        If cmd.ExecuteNonQuery() = 1 Then
        Else
            MsgBox("ERROR in updation contact you administrator", MsgBoxStyle.Information, "Information")
            Exit Sub
        End If
        qry = "delete from report_detail where reg_no=" & Val(lblregno.Text)
        cmd = New OleDbCommand(qry, con)
        cmd.ExecuteNonQuery()
        qry = "INSERT INTO report_detail ( reg_no, cat_name,cd_id, test, reading, nr,cat_order) SELECT reg_no, cat_name,cd_id, test, reading, nr,cat_order FROM(temp_detail) WHERE reading<>''"
        cmd = New OleDbCommand(qry, con)
        cmd.ExecuteNonQuery()
        ' The patient's master row is joined to its detail rows, ordered by category order and
        ' then by rp_id.
        qry = "SELECT report_master.[reg_no],report_detail.[reg_no], report_master.[cust_name], report_master.[age], report_master.[sex], report_master.[address], report_master.[contact], report_master.[refferedby], report_master.[r_date], report_master.[remarks],report_detail.[cat_name], report_detail.[cd_id], report_detail.[test], report_detail.[reading], report_detail.[nr], report_detail.[cat_order],report_master.[agemonth] FROM report_master,report_detail where report_master.reg_no=" & Val(lblregno.Text) & " and report_master.reg_no=report_detail.reg_no  order by cat_order,rp_id"
        MsgBox("Report saved successfully")


        reportviewer.report_time_class(qry)
        Me.Close()
    End Sub
    Private Sub txtname_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtreffered.KeyPress, txtname.KeyPress

        ' Digits typed into the name and referred-by boxes have their character replaced, so no
        ' digit is added.
        If IsNumeric(e.KeyChar) Then
            e.KeyChar = "" ' to return null value
        End If
    End Sub
    Private Sub txtname_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtremarks.TextChanged, txtsex.TextChanged, txtcontact.TextChanged, txtreffered.TextChanged, txtname.TextChanged
        ' Apostrophes are stripped from the text after each change. On the nested call that the
        ' assignment raises, no apostrophe is left to remove.
        sender.text = Replace(sender.text, "'", "") & ""
    End Sub

    Private Sub DataGridView1_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DataGridView1.EditingControlShowing


        ' Only the listed columns get the 100-character cap and apostrophe stripping. CType fails
        ' if the editing control for one of them is not a TextBox.
        If DataGridView1.CurrentCell.ColumnIndex = 1 Or DataGridView1.CurrentCell.ColumnIndex = 2 Or DataGridView1.CurrentCell.ColumnIndex = 3 Or DataGridView1.CurrentCell.ColumnIndex = 7 Or DataGridView1.CurrentCell.ColumnIndex = 8 Or DataGridView1.CurrentCell.ColumnIndex = 9 Or DataGridView1.CurrentCell.ColumnIndex = 10 Or DataGridView1.CurrentCell.ColumnIndex = 12 Or DataGridView1.CurrentCell.ColumnIndex = 13 Then

            Dim tb As TextBox = CType(e.Control, TextBox)
            tb.MaxLength = 100
            ' Removing before adding keeps exactly one handler when the grid hands back the same
            ' editing control.
            RemoveHandler tb.TextChanged, AddressOf txttext_change
            AddHandler tb.TextChanged, AddressOf txttext_change

        End If

    End Sub
    Private Sub txttext_change(ByVal sender As Object, ByVal e As EventArgs)
        sender.text = Replace(sender.text, "'", "") & ""

    End Sub
    Private Sub txtage_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtage.GotFocus
        ' The selection length is taken from the control's ToString result, not from its value.
        txtage.Select(0, txtage.ToString.Length)
    End Sub

    Private Sub txtaddress_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtaddress.KeyPress
        ' This check uses the text as it was before the key. Once there are more than four lines,
        ' every further key but backspace is dropped.
        If txtaddress.Lines.Length > 4 And e.KeyChar <> ControlChars.Back Then
            e.KeyChar = ""
            MsgBox("Address can't be of more then 4 lines")
        End If
    End Sub


    ''' <summary>
    ''' Strips apostrophes from the address in the same way as the other boxes' shared TextChanged
    ''' handler.
    ''' </summary>
    Private Sub txtaddress_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtaddress.TextChanged

        sender.text = Replace(sender.text, "'", "") & ""
    End Sub
End Class
