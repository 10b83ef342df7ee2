' Stand-in for the Access (Jet) engine's OleDb classes, which do not exist under Mono: compiled into the
' program off Windows, it hands the work on to SQLite (Mono.Data.Sqlite). Only the members Form1 calls.
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Public Property ConnectionString As String
        Friend sqlite As SqliteConnection

        ''' <summary>As OleDb does, Open throws while the connection is open, and Close on a closed one does nothing.</summary>
        Public Sub Open()
            If sqlite IsNot Nothing AndAlso sqlite.State = ConnectionState.Open Then Throw New InvalidOperationException("The connection is already open.")
            sqlite = New SqliteConnection("Data Source=" & Regex.Match(ConnectionString, "Data Source=([^;]*)").Groups(1).Value)
            sqlite.Open()
        End Sub

        Public Sub Close()
            If sqlite IsNot Nothing Then sqlite.Close()
        End Sub

        ''' <summary>
        ''' Access date literals become SQLite text dates: #M/D/YYYY# is read month first, and a time alone
        ''' (#9:5:0#) falls on 30/12/1899, as Access stores it.
        ''' </summary>
        Friend Shared Function Sql_Access(sql As String) As String
            sql = Regex.Replace(sql, "#(\d+)/(\d+)/(\d+)#", Function(m) String.Format("'{0:0000}-{1:00}-{2:00} 00:00:00'", CInt(m.Groups(3).Value), CInt(m.Groups(1).Value), CInt(m.Groups(2).Value)))
            Return Regex.Replace(sql, "#(\d+):(\d+):(\d+)#", Function(m) String.Format("'1899-12-30 {0:00}:{1:00}:{2:00}'", CInt(m.Groups(1).Value), CInt(m.Groups(2).Value), CInt(m.Groups(3).Value)))
        End Function
    End Class

    Public Class OleDbCommand
        Private ReadOnly commande As SqliteCommand
        Public Property Connection As OleDbConnection

        Public Sub New(sql As String, connection As OleDbConnection)
            commande = New SqliteCommand(OleDbConnection.Sql_Access(sql))
            Me.Connection = connection
        End Sub

        ''' <summary>SQLite binds each ? by position, whatever name the parameter is added under, as OleDb does.</summary>
        Public ReadOnly Property Parameters As SqliteParameterCollection
            Get
                Return commande.Parameters
            End Get
        End Property

        Public Function ExecuteNonQuery() As Integer
            commande.Connection = Connection.sqlite
            Return commande.ExecuteNonQuery()
        End Function
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly sql As String
        Private ReadOnly connection As OleDbConnection

        Public Sub New(sql As String, connection As OleDbConnection)
            Me.sql = OleDbConnection.Sql_Access(sql)
            Me.connection = connection
        End Sub

        Public Function Fill(dataSet As DataSet, srcTable As String) As Integer
            Using adaptateur As New SqliteDataAdapter(sql, connection.sqlite)
                Return adaptateur.Fill(dataSet, srcTable)
            End Using
        End Function
    End Class
End Namespace
