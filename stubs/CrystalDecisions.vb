' Stand-in for the Crystal Reports engine and viewer (CrystalDecisions.*), a Windows report engine
' that can't be had here. It holds only the members that reportviewer calls: a report is its text
' objects and the one table bound with SetDataSource, and the viewer shows it as plain text. It is
' no report designer and does not print.

Namespace Global.CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Public ReadOnly Property ReportDefinition As New ReportDefinition
        Public ReadOnly Property Database As New Database
        Private data As DataTable

        Public Sub SetDataSource(ByVal table As DataTable)
            data = table
        End Sub

        ''' <summary>
        ''' The report as plain text: each text object on a line, then the column names and the rows
        ''' of the bound table, one line each.
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim text As New System.Text.StringBuilder
            For Each item As TextObject In ReportDefinition.ReportObjects
                text.AppendLine(item.Text)
            Next
            If data IsNot Nothing Then
                text.AppendLine()
                text.AppendLine(String.Join(" | ", data.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)))
                For Each row As DataRow In data.Rows
                    text.AppendLine(String.Join(" | ", row.ItemArray))
                Next
            End If
            Return text.ToString()
        End Function
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property ReportObjects As New ReportObjects
    End Class

    ''' <summary>The report's text objects, found by name.</summary>
    Public Class ReportObjects
        Inherits System.Collections.ObjectModel.KeyedCollection(Of String, TextObject)

        Protected Overrides Function GetKeyForItem(ByVal item As TextObject) As String
            Return item.Name
        End Function
    End Class

    Public Class TextObject
        Public Property Name As String
        Public Property Text As String
    End Class

    Public Class Database
        Public ReadOnly Property Tables As New Tables
    End Class

    Public Class Tables
        Inherits List(Of Table)
    End Class

    Public Class Table
        Public Property LogOnInfo As New CrystalDecisions.Shared.TableLogOnInfo

        Public Sub ApplyLogOnInfo(ByVal logOnInfo As CrystalDecisions.Shared.TableLogOnInfo)
            Me.LogOnInfo = logOnInfo
        End Sub
    End Class
End Namespace

Namespace Global.CrystalDecisions.Shared

    Public Class TableLogOnInfo
        Public Property ConnectionInfo As New ConnectionInfo
    End Class

    Public Class ConnectionInfo
        Public Property DatabaseName As String
        Public Property ServerName As String
        Public Property UserID As String
        Public Property Password As String
    End Class
End Namespace

Namespace Global.CrystalDecisions.Windows.Forms

    ''' <summary>
    ''' Paints its ReportSource as text, at the size that Zoom sets, and scrolls when the text is
    ''' larger than the control.
    ''' </summary>
    Public Class CrystalReportViewer
        Inherits Panel

        Public Property ActiveViewIndex As Integer
        Public Property DisplayGroupTree As Boolean
        Public Property SelectionFormula As String
        Public Property ViewTimeSelectionFormula As String
        Public Property ShowCloseButton As Boolean
        Public Property ShowExportButton As Boolean
        Public Property ShowGotoPageButton As Boolean
        Public Property ShowPrintButton As Boolean
        Public Property ShowTextSearchButton As Boolean
        Public Property ShowZoomButton As Boolean
        Private source As Object

        Public Sub New()
            AutoScroll = True
            BackColor = Color.White
            DoubleBuffered = True
            Font = New Font(FontFamily.GenericMonospace, 9.0!)
        End Sub

        Public Property ReportSource As Object
            Get
                Return source
            End Get
            Set(ByVal value As Object)
                source = value
                Invalidate()
            End Set
        End Property

        Public Sub Zoom(ByVal percent As Integer)
            Font = New Font(Font.FontFamily, 9.0! * percent / 100)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If source Is Nothing Then Exit Sub
            Dim text As String = source.ToString()
            Dim needed As Size = Size.Ceiling(e.Graphics.MeasureString(text, Font))
            If AutoScrollMinSize <> needed Then AutoScrollMinSize = needed
            e.Graphics.DrawString(text, Font, Brushes.Black, AutoScrollPosition.X, AutoScrollPosition.Y)
        End Sub
    End Class
End Namespace
