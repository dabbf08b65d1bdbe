' Stand-in for Crystal Reports (CrystalDecisions.*), a Windows report engine and viewer that this
' machine lacks. It holds only the members the program calls. ReportDocument.Load refuses a missing
' file like the real engine; a report file lists, one a line, the tables it reads.
' CrystalReportViewer.RefreshReport shows the report file's name, the record selection formula
' and the database each table logs on to.
Imports System.ComponentModel
Imports System.IO
Imports System.Linq

Namespace CrystalDecisions.Shared
    Public Class ConnectionInfo
        Public Property ServerName As String
        Public Property DatabaseName As String
        Public Property UserID As String
        Public Property Password As String
    End Class

    Public Class TableLogOnInfo
        Public Property ConnectionInfo As New ConnectionInfo()
    End Class

    Public Class ExportOptions
    End Class

    Public Class RequestContext
    End Class
End Namespace

Namespace CrystalDecisions.ReportSource
    Public Interface ICachedReport
        Function CreateReport() As CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(request As [Shared].RequestContext) As String
        Property IsCacheable As Boolean
        Property ShareDBLogonInfo As Boolean
        Property CacheTimeOut As TimeSpan
    End Interface

    Public Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromMinutes(10)
    End Class
End Namespace

Namespace CrystalDecisions.CrystalReports.Engine
    Public Class Table
        Public ReadOnly Property Name As String
        Public ReadOnly Property LogOnInfo As New [Shared].TableLogOnInfo()

        Public Sub New(name As String)
            Me.Name = name
        End Sub

        Public Sub ApplyLogOnInfo(logOnInfo As [Shared].TableLogOnInfo)
            Me.LogOnInfo.ConnectionInfo = logOnInfo.ConnectionInfo
        End Sub
    End Class

    Public Class Database
        Public ReadOnly Property Tables As New List(Of Table)
    End Class

    Public Class Section
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property Sections As New List(Of Section)
    End Class

    Public Class ReportDocument
        Inherits Component

        Public ReadOnly Property FileName As String
        Public Property RecordSelectionFormula As String = ""
        Public ReadOnly Property Database As New Database()
        Public ReadOnly Property ReportDefinition As New ReportDefinition()

        Public Sub Load(filename As String)
            If Not File.Exists(filename) Then
                ' The real engine reports a missing file with its own LoadSaveReportException
                ' rather than FileNotFoundException, so a Catch for one type does not behave the
                ' same under both.
                Throw New FileNotFoundException("Load report failed.", filename)
            End If
            _FileName = filename
            Database.Tables.Clear()
            For Each line As String In File.ReadAllLines(filename)
                If line.Trim() <> "" Then Database.Tables.Add(New Table(line.Trim()))
            Next
        End Sub
    End Class

    Public MustInherit Class ReportClass
        Inherits ReportDocument

        Public MustOverride Property ResourceName As String
        Public MustOverride Property NewGenerator As Boolean
        Public MustOverride Property FullResourceName As String
    End Class
End Namespace

Namespace CrystalDecisions.Windows.Forms
    Public Class CrystalReportViewer
        Inherits Control

        Private ReadOnly page As New TextBox() With {.Multiline = True, .ReadOnly = True, .Dock = DockStyle.Fill}

        Public Property ActiveViewIndex As Integer
        Public Property BorderStyle As BorderStyle
        Public Property ReportSource As Object

        Public Sub New()
            Controls.Add(page)
        End Sub

        Public Sub RefreshReport()
            ' The real viewer also accepts a report file path as ReportSource; in this stub
            ' anything but a ReportDocument fails this conversion, and Nothing throws at
            ' report.FileName.
            Dim report As CrystalReports.Engine.ReportDocument = ReportSource
            Dim lines As New List(Of String) From {
                "Report: " & report.FileName.Split("/"c, "\"c).Last(),
                "Record selection: " & report.RecordSelectionFormula}
            For Each table As CrystalReports.Engine.Table In report.Database.Tables
                lines.Add(table.Name & ": " & table.LogOnInfo.ConnectionInfo.DatabaseName)
            Next
            Text = String.Join(Environment.NewLine, lines)
            page.Text = Text
        End Sub
    End Class
End Namespace
