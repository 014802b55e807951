' Lets the user pick a field of report_master and enter a value, then builds a matching SELECT
' query and passes it to search.fill_patent. Choosing a field in ComboBox1 decides which input is
' shown: DateTimePicker1 for Date, ComboBox2 for Sex, and TextBox1 for every other field. Button1
' checks the input, builds the query, hands it over and closes the form. Button2 clears the
' inputs, and Button3 closes the form without searching.
Imports System.Data.OleDb

Public Class searchoption

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

        ' Only one alternate input is visible at a time, because each If hides its control
        ' whenever the other field is chosen.
        If ComboBox1.Text = "Date" Then
            DateTimePicker1.Visible = True
            DateTimePicker1.Focus()
        Else
            DateTimePicker1.Visible = False
            TextBox1.Focus()
        End If


        ' This check also runs after Date is chosen, so its Else moves focus to TextBox1 for every
        ' choice except Sex and Date.
        If ComboBox1.Text = "Sex" Then
            ComboBox2.Visible = True
            ComboBox2.Focus()
        Else
            ComboBox2.Visible = False
            If ComboBox1.Text <> "Date" Then TextBox1.Focus()
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Each branch below either assigns the query or leaves with a message, so str is set
        ' whenever the code reaches fill_patent.
        Dim str As String = Nothing

        If ComboBox1.Text = "Report No." Then
            ' Only IsNumeric text gets through, so the CDbl value can be joined unquoted into the
            ' query as a number.
            If Not IsNumeric(TextBox1.Text) Then
                MsgBox("Invalid report No.")
                Exit Sub
            End If
            str = "SELECT report_master.[reg_no], report_master.[cust_name], report_master.[age], report_master.[sex], report_master.[address], report_master.[contact], report_master.[refferedby], report_master.[r_date],  report_master.[remarks] FROM report_master where reg_no=" & CDbl(TextBox1.Text) & " order by reg_no desc"

        ElseIf ComboBox1.Text = "Name" Then
            ' Doubling each single quote keeps an apostrophe inside the string literal, so O'Brien
            ' is sent as O''Brien. The trailing % makes this a starts-with match, so "Ra" matches
            ' both Ram and Rani.
            str = "SELECT report_master.[reg_no], report_master.[cust_name], report_master.[age], report_master.[sex], report_master.[address], report_master.[contact], report_master.[refferedby], report_master.[r_date],  report_master.[remarks] FROM report_master where cust_name LIKE '" & TextBox1.Text.Replace("'", "''") & "%' order by reg_no desc"

        ElseIf ComboBox1.Text = "Age" Then
            If Not IsNumeric(TextBox1.Text) Then
                MsgBox("Invalid age")
                Exit Sub
            ElseIf CDbl(TextBox1.Text) > 150 Then
                MsgBox("Invalid age")
                Exit Sub
            End If
            str = "SELECT report_master.[reg_no], report_master.[cust_name], report_master.[age], report_master.[sex], report_master.[address], report_master.[contact], report_master.[refferedby], report_master.[r_date],  report_master.[remarks] FROM report_master where age=" & CDbl(TextBox1.Text) & " order by reg_no desc"
        ElseIf ComboBox1.Text = "Sex" Then
            ' Only MALE or FEMALE gets past this check, so ComboBox2's text can be inserted
            ' directly as one of those two values.
            If ComboBox2.Text <> "MALE" And ComboBox2.Text <> "FEMALE" Then
                MsgBox("Invalid sex")
                Exit Sub
            End If
            str = "SELECT report_master.[reg_no], report_master.[cust_name], report_master.[age], report_master.[sex], report_master.[address], report_master.[contact], report_master.[refferedby], report_master.[r_date],  report_master.[remarks] FROM report_master where sex='" & ComboBox2.Text & "' order by reg_no desc"

        ElseIf ComboBox1.Text = "Address" Then
            str = "SELECT report_master.[reg_no], report_master.[cust_name], report_master.[age], report_master.[sex], report_master.[address], report_master.[contact], report_master.[refferedby], report_master.[r_date],  report_master.[remarks] FROM report_master where address LIKE '" & TextBox1.Text.Replace("'", "''") & "%' order by reg_no desc"

        ElseIf ComboBox1.Text = "Contact" Then
            str = "SELECT report_master.[reg_no], report_master.[cust_name], report_master.[age], report_master.[sex], report_master.[address], report_master.[contact], report_master.[refferedby], report_master.[r_date],  report_master.[remarks] FROM report_master where contact LIKE '" & TextBox1.Text.Replace("'", "''") & "%' order by reg_no desc"

        ElseIf ComboBox1.Text = "Reffered by" Then
            str = "SELECT report_master.[reg_no], report_master.[cust_name], report_master.[age], report_master.[sex], report_master.[address], report_master.[contact], report_master.[refferedby], report_master.[r_date],  report_master.[remarks] FROM report_master where refferedby LIKE '" & TextBox1.Text.Replace("'", "''") & "%' order by reg_no desc"

        ElseIf ComboBox1.Text = "Date" Then
            ' The picker's displayed text is placed between # marks, which is the date-literal
            ' form this SQL dialect uses.
            str = "SELECT report_master.[reg_no], report_master.[cust_name], report_master.[age], report_master.[sex], report_master.[address], report_master.[contact], report_master.[refferedby], report_master.[r_date],  report_master.[remarks] FROM report_master where r_date=#" & DateTimePicker1.Text & "# order by reg_no desc"

        ElseIf ComboBox1.Text = "Remarks" Then
            str = "SELECT report_master.[reg_no], report_master.[cust_name], report_master.[age], report_master.[sex], report_master.[address], report_master.[contact], report_master.[refferedby], report_master.[r_date],  report_master.[remarks] FROM report_master where remarks LIKE '" & TextBox1.Text.Replace("'", "''") & "%' order by reg_no desc"

        Else
            MsgBox("Search field not specified")
            Exit Sub
        End If

        ' Every result column is chosen by the query, newest reg_no first, and this form closes
        ' once the query string has been passed on.
        search.fill_patent(str)
        Me.Close()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Clearing all three inputs and hiding both alternate controls returns the form to its
        ' starting layout, with only TextBox1 available.
        ComboBox1.Text = ""
        TextBox1.Text = ""
        ComboBox2.Text = ""
        DateTimePicker1.Visible = False
        ComboBox2.Visible = False
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Closes the form without building a query, so fill_patent is not called.
        Me.Close()
    End Sub

End Class
