' Stand-in for the Jet OLE DB provider of System.Data.OleDb, which Mono does not implement. It
' takes the place of System.Data's classes of the same names and hands the work on to SQLite
' through Mono.Data.Sqlite: the Data Source of the connection string is the file, an old-format
' database is an SQLite file, and the Jet password part of the string is not used.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Inherits Global.System.ComponentModel.Component

        Private Sqlite As SqliteConnection
        Public Property ConnectionString As String = ""

        Public Sub New()
        End Sub

        Public Sub New(ByVal ConnectionString As String)
            Me.ConnectionString = ConnectionString
        End Sub

        ''' <summary>
        ''' The SQLite connection to the file named by Data Source, opened read-only.
        ''' </summary>
        Friend ReadOnly Property Connection As SqliteConnection
            Get
                If Sqlite Is Nothing Then
                    Dim Parts As New DbConnectionStringBuilder With {.ConnectionString = ConnectionString}
                    Dim File As String = CStr(Parts("Data Source")).Replace("\"c, "/"c)
                    Sqlite = New SqliteConnection("Data Source=" & File & ";FailIfMissing=True;Read Only=True")
                End If
                Return Sqlite
            End Get
        End Property

        ''' <summary>
        ''' SQLite opens any file, so the first read is made here: a file that is not a database
        ''' fails to open, as it does with Jet.
        ''' </summary>
        Public Sub Open()
            Connection.Open()
            Try
                Using Check As New SqliteCommand("SELECT count(*) FROM sqlite_master", Connection)
                    Check.ExecuteScalar()
                End Using
            Catch
                Close()
                Throw
            End Try
        End Sub

        Public Sub Close()
            If Sqlite IsNot Nothing Then Sqlite.Close()
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso Sqlite IsNot Nothing Then Sqlite.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public Class OleDbCommand
        Inherits Global.System.ComponentModel.Component

        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal CommandText As String, ByVal Connection As OleDbConnection)
            Me.CommandText = CommandText
            Me.Connection = Connection
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Inherits Global.System.ComponentModel.Component

        Public Property SelectCommand As OleDbCommand
        Public Property InsertCommand As OleDbCommand
        Public Property UpdateCommand As OleDbCommand
        Public Property DeleteCommand As OleDbCommand
        Public ReadOnly Property TableMappings As New DataTableMappingCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal SelectCommand As OleDbCommand)
            Me.SelectCommand = SelectCommand
        End Sub

        ''' <summary>
        ''' Runs the select command into a new table of the data set, opening and closing the
        ''' connection when it is closed.
        ''' </summary>
        Public Function Fill(ByVal DataSet As DataSet) As Integer
            Using Adapter As New SqliteDataAdapter(New SqliteCommand(SelectCommand.CommandText, SelectCommand.Connection.Connection))
                Return Adapter.Fill(DataSet)
            End Using
        End Function
    End Class

End Namespace
