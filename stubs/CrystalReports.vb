' Stand-in for Crystal Reports (CrystalDecisions.CrystalReports.Engine, CrystalDecisions.Shared and
' its Windows Forms viewer), a report renderer that this machine can't have. Only the types and
' members that MIROREN calls are here. An .RPT file is a small text file in this stand-in's own
' plain form: "Title=" and "Table=" lines. After ApplyLogOnInfo a table is read, through the Jet
' stand-in, from the database that its ConnectionInfo.DatabaseName names. The viewer shows the
' title and every column of every row with its value; PrintToPrinter appends the same text, with
' the printer's name, the copies and the page range, to PRINTOUT.TXT in the report's folder.
Imports System.Data.OleDb

Namespace Global.CrystalDecisions.Shared

    Public Class ConnectionInfo
        Public DatabaseName As String
        Public UserID As String
        Public Password As String
    End Class

    Public Class TableLogOnInfo
        Public ConnectionInfo As New ConnectionInfo
    End Class

    Public Class TableLogOnInfos
        Inherits Collections.Generic.List(Of TableLogOnInfo)
    End Class

End Namespace

Namespace Global.CrystalDecisions.CrystalReports.Engine

    Public Class Table
        Public ReadOnly Name As String
        Public LogOnInfo As New Global.CrystalDecisions.Shared.TableLogOnInfo
        Friend Data As DataTable

        Friend Sub New(ByVal tableName As String)
            Name = tableName
        End Sub

        Public Sub ApplyLogOnInfo(ByVal logOnInfo As Global.CrystalDecisions.Shared.TableLogOnInfo)
            Me.LogOnInfo = logOnInfo
            Using Con As New OleDbConnection("Data Source=" & logOnInfo.ConnectionInfo.DatabaseName)
                Dim Da As New OleDbDataAdapter()
                Da.SelectCommand = New OleDbCommand("Select * From [" & Name & "]", Con)
                Con.Open()
                Dim Ds As New DataSet()
                Da.Fill(Ds, Name)
                Data = Ds.Tables(Name)
            End Using
        End Sub
    End Class

    Public Class Tables
        Inherits Collections.Generic.List(Of Table)
    End Class

    Public Class Database
        Public ReadOnly Tables As New Tables
    End Class

    Public Class PrintOptions
        Public PrinterName As String = ""
    End Class

    Public Class ReportDocument
        Public Database As New Database
        Public PrintOptions As New PrintOptions
        Public Title As String = ""
        Private File_Name As String = ""

        Public Sub Load(ByVal filename As String)
            File_Name = filename.Replace("\", "/")
            Dim Lines() As String = IO.File.ReadAllLines(File_Name)
            Database = New Database
            For Each Line As String In Lines
                If Line.StartsWith("Title=") Then Title = Line.Substring(6).Trim()
                If Line.StartsWith("Table=") Then Database.Tables.Add(New Table(Line.Substring(6).Trim()))
            Next
        End Sub

        ''' <summary>The title, then one "column: value" line for every column of every row read.</summary>
        Public Function ToText() As String
            Dim Out As New Text.StringBuilder(Title & Environment.NewLine)
            For Each T As Table In Database.Tables
                If T.Data Is Nothing Then Continue For
                For Each R As DataRow In T.Data.Rows
                    For Each C As DataColumn In T.Data.Columns
                        Out.AppendLine(C.ColumnName & ": " & R(C).ToString())
                    Next
                Next
            Next
            Return Out.ToString()
        End Function

        Public Sub PrintToPrinter(ByVal nCopies As Integer, ByVal collated As Boolean, ByVal startPageN As Integer, ByVal endPageN As Integer)
            Dim Header As String = "Printer: " & PrintOptions.PrinterName & "  Copies: " & nCopies & "  Pages: " & startPageN & "-" & endPageN
            IO.File.AppendAllText(IO.Path.Combine(IO.Path.GetDirectoryName(File_Name), "PRINTOUT.TXT"), Header & Environment.NewLine & ToText() & Environment.NewLine)
        End Sub

        Public Sub Close()
            Database = New Database
        End Sub
    End Class

End Namespace

Namespace Global.CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.TextBox
        Public ReportSource As Object

        Public Sub New()
            Multiline = True
            [ReadOnly] = True
            ScrollBars = System.Windows.Forms.ScrollBars.Both
            Font = New System.Drawing.Font("Courier New", 9.0!)
        End Sub

        Public Overrides Sub Refresh()
            Dim Report As Global.CrystalDecisions.CrystalReports.Engine.ReportDocument = TryCast(ReportSource, Global.CrystalDecisions.CrystalReports.Engine.ReportDocument)
            If Report IsNot Nothing Then Text = Report.ToText().Replace(vbLf, vbCrLf).Replace(vbCr & vbCrLf, vbCrLf)
            MyBase.Refresh()
        End Sub
    End Class

End Namespace
