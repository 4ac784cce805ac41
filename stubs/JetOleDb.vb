' Stand-in for the Microsoft Jet OLE DB provider (System.Data.OleDb with Access .MDB files), which
' this machine can't have. It keeps only the types and members that MIROREN calls and hands the
' real work to SQLite through Mono.Data.Sqlite:
' - the Data Source of the Jet connection string names the file ('\' becomes '/'); the password
'   part is not used;
' - "?" parameters bind by position, their names are ignored, as OLE DB does;
' - a file that holds SQL text instead of a database (the shipped .M03 templates and stubs) is
'   turned into a database on its first open, by running that text.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable
        Friend ReadOnly Inner As SqliteConnection
        Private ReadOnly File_Name As String

        Public Sub New(ByVal connectionString As String)
            For Each Part As String In connectionString.Split(";"c)
                If Part.Trim().StartsWith("Data Source=", StringComparison.OrdinalIgnoreCase) Then
                    File_Name = Part.Substring(Part.IndexOf("="c) + 1).Trim().Replace("\", "/")
                End If
            Next
            Inner = New SqliteConnection("Data Source=" & File_Name)
        End Sub

        Public Sub Open()
            If Not IO.File.Exists(File_Name) Then Throw New IO.FileNotFoundException("Could not find file '" & File_Name & "'.")
            Dim Head(15) As Byte
            Using S As IO.FileStream = IO.File.OpenRead(File_Name)
                S.Read(Head, 0, 16)
            End Using
            If Text.Encoding.ASCII.GetString(Head, 0, 15) = "SQLite format 3" Then
                Inner.Open()
                Exit Sub
            End If
            Dim Script As String = IO.File.ReadAllText(File_Name)
            IO.File.Delete(File_Name)
            Inner.Open()
            Using Cmd As New SqliteCommand(Script, Inner)
                Cmd.ExecuteNonQuery()
            End Using
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Private ReadOnly Owner As SqliteCommand

        Friend Sub New(ByVal command As SqliteCommand)
            Owner = command
        End Sub

        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Owner.Parameters.Add(New SqliteParameter() With {.Value = value})
        End Sub
    End Class

    Public Class OleDbCommand
        Friend ReadOnly Inner As SqliteCommand
        Public ReadOnly Parameters As OleDbParameterCollection

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            Inner = New SqliteCommand(cmdText, connection.Inner)
            Parameters = New OleDbParameterCollection(Inner)
        End Sub

        Public Function ExecuteReader(ByVal behavior As CommandBehavior) As OleDbDataReader
            Return New OleDbDataReader(Inner.ExecuteReader(behavior))
        End Function
    End Class

    Public Class OleDbDataReader
        Private ReadOnly Inner As DbDataReader

        Friend Sub New(ByVal reader As DbDataReader)
            Inner = reader
        End Sub

        Public Function Read() As Boolean
            Return Inner.Read()
        End Function

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return Inner(name)
            End Get
        End Property
    End Class

    Public Class OleDbDataAdapter
        Friend ReadOnly Inner As New SqliteDataAdapter()
        Private Select_Command As OleDbCommand

        Public Property SelectCommand As OleDbCommand
            Get
                Return Select_Command
            End Get
            Set(ByVal value As OleDbCommand)
                Select_Command = value
                Inner.SelectCommand = value.Inner
            End Set
        End Property

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return Inner.Fill(dataSet, srcTable)
        End Function

        Public Function FillSchema(ByVal dataSet As DataSet, ByVal schemaType As SchemaType, ByVal srcTable As String) As DataTable()
            Return Inner.FillSchema(dataSet, schemaType, srcTable)
        End Function

        Public Function Update(ByVal dataTable As DataTable) As Integer
            Return Inner.Update(dataTable)
        End Function
    End Class

    Public Class OleDbCommandBuilder
        Private ReadOnly Inner As SqliteCommandBuilder

        Public Sub New(ByVal adapter As OleDbDataAdapter)
            Inner = New SqliteCommandBuilder(adapter.Inner)
        End Sub
    End Class

End Namespace
