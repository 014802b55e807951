''' <summary>
''' The printed lab report: the letterhead text objects that reportviewer fills from the company row,
''' in the order they stand on the page, and the one table that its query is bound to and that
''' DoCRLogin gives the log-on details.
''' </summary>
Public Class report
    Inherits CrystalDecisions.CrystalReports.Engine.ReportDocument

    Public Sub New()
        Dim design As String(,) = {{"txtname", "CLINICAL LABORATORY"}, {"txttag", "Tag line"}, {"txtaddress", "Address"}, {"txtphone", "Phone"}, {"txtcontact", "Contact"}, {"txtphone1", "Phone"}, {"txtdoc", "Doctor"}, {"txtqual1", "Qualification"}, {"txtqual2", "Qualification"}}
        For i As Integer = 0 To design.GetUpperBound(0)
            ReportDefinition.ReportObjects.Add(New CrystalDecisions.CrystalReports.Engine.TextObject With {.Name = design(i, 0), .Text = design(i, 1)})
        Next
        Database.Tables.Add(New CrystalDecisions.CrystalReports.Engine.Table)
    End Sub
End Class
