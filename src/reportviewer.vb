' Shows a Crystal report filled from a caller-supplied OLE DB query against a Jet database beside
' the executable, then overwrites named text objects with company details from the row whose ID is
' 1. report_time_class builds the report, calls DoCRLogin (which uses the nested ApplyCRLogin) to
' set table logons, fills a DataSet, binds it to the viewer, reads the company row and shows the
' form. The connection is a class field opened inside that method and closed in its Finally block.
Imports System.Data.OleDb
Public Class reportviewer
    Dim con As OleDbConnection
    Dim cmd As OleDbCommand
    Dim dr As OleDbDataReader
    ''' <summary>
    ''' qry runs exactly as given; any exception before Me.Show ends in the single message box, so
    ''' the form appears only when every step succeeds.
    ''' </summary>
    Sub report_time_class(ByVal qry As String)
        Try
            Dim str As String
            Dim Rpt As New report
            ' DoCRLogin points the report's table logons at school_work.mdb, while the rows the
            ' report shows come from the DataSet filled below.
            Call DoCRLogin(Rpt)
            str = "provider=microsoft.jet.oledb.4.0;data source=" & Application.StartupPath & "\labdatabase.mdb; jet oledb:database password='YOUR_DB_PASSWORD';"
            con = New OleDbConnection(str)
            con.Open()
            Dim ds As New DataSet
            Dim da As New OleDbDataAdapter(qry, con)
            da.Fill(ds, "cust")
            ' Only the first table of the DataSet, named "cust", is bound to the report.
            Rpt.SetDataSource(ds.Tables(0))
            With CrystalReportViewer1
                .ReportSource = Rpt
                .Zoom(100)
            End With

            Dim t As CrystalDecisions.CrystalReports.Engine.TextObject

            str = "Select * from company WHERE ID=1"
            cmd = New OleDbCommand(str, con)
            dr = cmd.ExecuteReader()
            ' With no company row for ID 1, the text objects keep their design-time text; a report
            ' object under one of these names that is not a TextObject fails the assignment and
            ' goes to Catch.
            If dr.Read Then
                t = Rpt.ReportDefinition.ReportObjects("txtname")
                t.Text = dr.Item("Company_name").ToString()

                t = Rpt.ReportDefinition.ReportObjects("txtaddress")
                t.Text = dr.Item("company_address").ToString

                t = Rpt.ReportDefinition.ReportObjects("txtphone")
                t.Text = dr.Item("company_phone").ToString()

                t = Rpt.ReportDefinition.ReportObjects("txttag")
                t.Text = dr.Item("Company_tag").ToString()

                t = Rpt.ReportDefinition.ReportObjects("txtdoc")
                t.Text = dr.Item("Company_doc").ToString

                t = Rpt.ReportDefinition.ReportObjects("txtqual1")
                t.Text = dr.Item("company_qual1").ToString

                t = Rpt.ReportDefinition.ReportObjects("txtqual2")
                t.Text = dr.Item("company_qual2").ToString

                t = Rpt.ReportDefinition.ReportObjects("txtphone1")
                t.Text = dr.Item("company_phone1").ToString

                t = Rpt.ReportDefinition.ReportObjects("txtcontact")
                t.Text = dr.Item("company_phone_name").ToString
            End If
            Me.Show()
            MsgBox("Print Feature is not available in Demo")
            Me.Focus()
        Catch ex As Exception
            MsgBox("Either a required field is not specified")
        Finally
            ' Runs on success and failure; con can be Nothing only if the failure came before it
            ' was first assigned.
            If con IsNot Nothing Then con.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Fills an ApplyCRLogin with a file path as both database and server name, a password and an
    ''' empty user ID, then applies them to every table of oRpt.
    ''' </summary>
    Sub DoCRLogin(ByRef oRpt As CrystalDecisions.CrystalReports.Engine.ReportDocument)

        Dim objCRAuth As New ApplyCRLogin

        With objCRAuth

            ._dbName = Application.StartupPath + "\school_work.mdb"

            ._passWord = "YOUR_DB_PASSWORD"

            ._serverName = Application.StartupPath + "\school_work.mdb"

            ._userID = ""

            ' apply login user ID and password info

            .ApplyInfo(oRpt)

        End With

        objCRAuth = Nothing

    End Sub
    ''' <summary>
    ''' The public fields must be set before ApplyInfo, which copies them into one ConnectionInfo.
    ''' </summary>
    Class ApplyCRLogin

        Public _dbName As String

        Public _serverName As String

        Public _userID As String

        Public _passWord As String

        Public Sub ApplyInfo(ByRef ooRpt _
            As CrystalDecisions.CrystalReports.Engine.ReportDocument)

            Dim oTbls As CrystalDecisions.CrystalReports.Engine.Tables
            oTbls = ooRpt.Database.Tables

            Dim oTbl As CrystalDecisions.CrystalReports.Engine.Table
            Dim oTblLgnInfo As CrystalDecisions.Shared.TableLogOnInfo

            Dim oConInfo As New CrystalDecisions.Shared.ConnectionInfo

            With oConInfo

                .DatabaseName = _dbName

                .ServerName = _serverName

                .UserID = _userID

                .Password = _passWord

            End With

            ' Every table receives the same ConnectionInfo instance; a report with no tables is
            ' left unchanged.
            For Each oTbl In oTbls

                ' get tables info

                oTblLgnInfo = oTbl.LogOnInfo

                oTblLgnInfo.ConnectionInfo = oConInfo

                ' set login info for tables linked to report 

                oTbl.ApplyLogOnInfo(oTblLgnInfo)

            Next

        End Sub

    End Class

    ''' <summary>
    ''' Does nothing; report_time_class sets up the report and calls Me.Show itself.
    ''' </summary>
    Private Sub reportviewer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
