' Edits categories stored in a Jet database, where each category name groups test rows, each
' holding an nr value and a shared cat_order. Load opens one connection that is kept open for the
' form's life, then fills the category combo and works out the next order number. Picking a
' category loads its tests into the grid, and Save deletes every row of that category and
' re-inserts the grid rows. The flag field marks unsaved edits and is cleared after a save or
' delete, so Close skips its prompt. A right-click stores a hit test in hti, which the Insert and
' Delete menu items later read.
Imports System.Data.OleDb

Public Class Form1
    ''' <summary>
    ''' Opened in Load and closed in FormClosed. Every query shares it, which is why each reader is
    ''' closed before the next command runs.
    ''' </summary>
    Dim con As OleDbConnection
    Dim cmd As OleDbCommand
    Dim dr As OleDbDataReader
    ''' <summary>
    ''' Holds the result of the last right-button MouseDown, so the menu items act on the row that
    ''' was right-clicked.
    ''' </summary>
    Dim hti As DataGridView.HitTestInfo
    ''' <summary>
    ''' Set to True by typing in the combo or starting a cell edit, and reset after a save or
    ''' delete.
    ''' </summary>
    Dim flag As Boolean = False

    Private Sub Form1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
        Me.Close()
    End Sub
    Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        con.Close()
    End Sub
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' The database file is expected to sit in the executable's startup folder.
            Dim str As String = "provider=microsoft.jet.oledb.4.0;data source=" & Application.StartupPath & "\labdatabase.mdb; jet oledb:database password='YOUR_DB_PASSWORD';"
            con = New OleDbConnection(str)
            con.Open()
            bindsource()
            cmbcat.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Reloads the distinct category names into the combo and puts the next free order number in
    ''' lbl_cat_order.
    ''' </summary>
    Private Sub bindsource()
        cmbcat.Items.Clear()
        Dim str As String = "select distinct(cat_name) from category_details"
        cmd = New OleDbCommand(str, con)
        dr = cmd.ExecuteReader
        While dr.Read
            cmbcat.Items.Add(dr(0).ToString)
        End While
        dr.Close()

        str = "select max(cat_order)+1 from category_details"
        cmd = New OleDbCommand(str, con)
        Dim obj As Object = cmd.ExecuteScalar
        ' On an empty table MAX returns NULL, so the scalar is DBNull and its ToString is empty,
        ' which gives order 1. If the maximum is 4, the label shows 5.
        If obj.ToString = "" Then
            lbl_cat_order.Text = 1
        Else
            lbl_cat_order.Text = Val(obj.ToString)
        End If

    End Sub
    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        If cmbcat.Text = "" Then
            MsgBox("Category not specified")

        ElseIf DataGridView1.Rows.Count = 1 Then
            MsgBox("No test specified")
        Else

            ' Stopping at Count - 2 skips the new row. The first blank test name aborts the save
            ' before anything is deleted and opens that cell for editing.
            For i As Integer = 0 To DataGridView1.Rows.Count - 2
                If DataGridView1.Item(1, i).Value = Nothing Then
                    MsgBox("Test Name not specifed")
                    DataGridView1.ClearSelection()
                    DataGridView1.CurrentCell = DataGridView1.Item(1, i)
                    DataGridView1.BeginEdit(True)
                    Exit Sub
                End If
            Next

            ' The category's old rows are removed first, and the grid is then the whole new
            ' content. The delete matches the text as typed, while the inserts store it
            ' uppercased.
            Dim str As String = "delete from category_details where cat_name=?"
            cmd = New OleDbCommand(str, con)
            cmd.Parameters.AddWithValue("@cat_name", cmbcat.Text)
            cmd.ExecuteNonQuery()

            ' Each pass inserts row 0 and then removes it, so the grid drains as rows are written.
            ' The loop ends when only the new row remains.
            While DataGridView1.Rows.Count > 1
                If DataGridView1.Item(1, 0).Value = Nothing Then
                    MsgBox("Test Name not specifed")
                    Exit Sub
                Else
                    str = "insert into category_details(cat_name,test,nr,cat_order) values(?,?,?,?)"
                    cmd = New OleDbCommand(str, con)
                    cmd.Parameters.AddWithValue("@cat_name", UCase(cmbcat.Text))
                    cmd.Parameters.AddWithValue("@test", UCase(DataGridView1.Item(1, 0).Value))
                    ' Appending an empty string turns an empty nr cell into "".
                    cmd.Parameters.AddWithValue("@nr", DataGridView1.Item(2, 0).Value & "")
                    ' Every inserted row gets the same order number, the one computed at the last
                    ' bindsource call.
                    cmd.Parameters.AddWithValue("@cat_order", Val(lbl_cat_order.Text))
                    cmd.ExecuteNonQuery()
                    DataGridView1.Rows.RemoveAt(0)
                End If
            End While

            ' The grid is already empty here, so only the combo is reloaded and cleared.
            bindsource()
            cmbcat.Text = ""
            cmbcat.SelectedIndex = -1
            flag = False
        End If
    End Sub

    Private Sub DataGridView1_DefaultValuesNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles DataGridView1.DefaultValuesNeeded
        ' A new row starts with "-" in the nr column.
        e.Row.Cells(2).Value = "-"
    End Sub

    Private Sub DataGridView1_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles DataGridView1.CellBeginEdit
        flag = True
    End Sub

    Private Sub DataGridView1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridView1.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ContextMenuStrip1.Show(DataGridView1, New Point(e.X, e.Y))
        End If
    End Sub

    Private Sub DataGridView1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridView1.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                ' A click outside any row gives RowIndex -1, so Rows(-1) throws and the catch
                ' hides the menu.
                hti = sender.HitTest(e.X, e.Y)
                DataGridView1.ClearSelection()
                DataGridView1.Rows(hti.RowIndex).Selected = True
            End If
        Catch ex As Exception
            ContextMenuStrip1.Hide()
        End Try
    End Sub

    Private Sub InsertToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsertToolStripMenuItem.Click
        If hti.RowIndex <> -1 Then
            ' Inserts a blank row above the clicked one.
            DataGridView1.Rows.Insert(hti.RowIndex)
        End If
    End Sub

    Private Sub DELETEToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DELETEToolStripMenuItem.Click
        ' The grid's new row cannot be removed, hence the IsNewRow check.
        If hti.RowIndex <> -1 AndAlso Not DataGridView1.Rows(hti.RowIndex).IsNewRow Then
            DataGridView1.Rows.RemoveAt(hti.RowIndex)
        End If
    End Sub

    Private Sub cmbcat_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbcat.Enter
        sender.text = Replace(sender.text, "'", "")
    End Sub
    Private Sub cmbcat_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbcat.SelectedIndexChanged
        ' Fills the grid in two passes over the same query. The first pass only counts rows and
        ' adds that many empty grid rows. The second writes test and nr into them by index, which
        ' relies on both reads returning rows in the same order.
        DataGridView1.Rows.Clear()
        Dim str As String = "select test,nr from category_details where cat_name=?"
        cmd = New OleDbCommand(str, con)
        cmd.Parameters.AddWithValue("@cat_name", cmbcat.Text)
        dr = cmd.ExecuteReader
        While dr.Read
            DataGridView1.Rows.Add()
        End While
        dr.Close()

        ' i starts at 0, so the first record goes into grid row 0.
        Dim i As Integer
        cmd = New OleDbCommand(str, con)
        cmd.Parameters.AddWithValue("@cat_name", cmbcat.Text)
        dr = cmd.ExecuteReader
        While dr.Read
            DataGridView1.Item(1, i).Value = dr(0).ToString
            If dr(1).ToString <> "" Then
                DataGridView1.Item(2, i).Value = dr(1).ToString
            Else
                ' An empty nr is shown as "-", the same as a new row's default.
                DataGridView1.Item(2, i).Value = "-"
            End If
            i += 1
        End While
        dr.Close()

    End Sub
    Private Sub cmbcat_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbcat.TextChanged
        ' Text that matches no known category clears the grid. A match is left for
        ' SelectedIndexChanged to load.
        If cmbcat.Items.Contains(sender.text) Then
        Else
            DataGridView1.Rows.Clear()
        End If
        sender.text = Replace(sender.text, "'", "")
    End Sub
    Private Sub btnDELETE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDELETE.Click
        If cmbcat.Text = "" Then
            MsgBox("No category selected")
        ElseIf MessageBox.Show("Are you sure you want to delete category", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
            ' Runs only after a Yes, and removes every row of the category.
            Dim str As String = "delete from category_details where cat_name=?"
            cmd = New OleDbCommand(str, con)
            cmd.Parameters.AddWithValue("@cat_name", cmbcat.Text)
            cmd.ExecuteNonQuery()
            bindsource()
            cmbcat.SelectedIndex = -1
            cmbcat.Text = ""
            DataGridView1.Rows.Clear()
            flag = False
        End If
    End Sub
    Private Sub DataGridView1_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DataGridView1.EditingControlShowing
        ' For the listed columns, limits the editing TextBox to 100 characters and hooks
        ' apostrophe stripping. Removing the handler first keeps a reused editing control from
        ' getting it twice.
        If DataGridView1.CurrentCell.ColumnIndex = 1 Or DataGridView1.CurrentCell.ColumnIndex = 2 Or DataGridView1.CurrentCell.ColumnIndex = 3 Or DataGridView1.CurrentCell.ColumnIndex = 7 Or DataGridView1.CurrentCell.ColumnIndex = 8 Or DataGridView1.CurrentCell.ColumnIndex = 9 Or DataGridView1.CurrentCell.ColumnIndex = 10 Or DataGridView1.CurrentCell.ColumnIndex = 12 Or DataGridView1.CurrentCell.ColumnIndex = 13 Then
            CType(e.Control, TextBox).MaxLength = 100
            RemoveHandler CType(e.Control, TextBox).TextChanged, AddressOf txttext_change
            AddHandler CType(e.Control, TextBox).TextChanged, AddressOf txttext_change
        End If
    End Sub
    Private Sub txttext_change(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.text = Replace(sender.text, "'", "") & ""
    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        If flag = True Then
            ' The prompt appears only when flag shows unsaved edits.
            If MessageBox.Show("Are you sure you want to exit withuot saving", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                Me.Close()
            End If
        Else
            Me.Close()
        End If
    End Sub

    Private Sub cmbcat_TextUpdate(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbcat.TextUpdate
        ' TextUpdate fires only for user typing, so clearing the text in code does not set the
        ' flag.
        flag = True
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub
End Class
