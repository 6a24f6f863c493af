' Stand-in for the Jet OLE DB provider, which exists only on Windows (Mono's own OleDb is not
' implemented). It declares the System.Data.OleDb members that the forms call and hands the work
' on to SQLite through Mono.Data.Sqlite. The SQL runs as written: brackets and positional ?.
' Provider and Jet OLEDB:Database Password are not checked: the SQLite file has no password.
Imports Mono.Data.Sqlite

Namespace System.Data.OleDb

    Public Class OleDbConnection
        Public Property ConnectionString As String
        Friend Sqlite As SqliteConnection

        ''' <summary>
        ''' Opens the file named by Data Source as Windows would: a folder name's trailing dots are
        ''' dropped, so "bin./db.mdb" is "bin/db.mdb". A missing file is an error, as it is for Jet.
        ''' </summary>
        Public Sub Open()
            Dim source As String = ""
            For Each part As String In ConnectionString.Split(";"c)
                Dim pair() As String = part.Split(New Char() {"="c}, 2)
                If pair.Length = 2 AndAlso pair(0).Trim().ToLower() = "data source" Then source = pair(1).Trim()
            Next
            Dim folders() As String = source.Replace("\", "/").Split("/"c)
            For i As Integer = 0 To folders.Length - 2
                If folders(i) <> "." AndAlso folders(i) <> ".." Then folders(i) = folders(i).TrimEnd("."c)
            Next
            source = String.Join("/", folders)
            If Not IO.File.Exists(source) Then Throw New IO.FileNotFoundException("数据库文件不存在", source)
            Sqlite = New SqliteConnection("Data Source=" & source)
            Sqlite.Open()
        End Sub

        Public Sub Close()
            If Sqlite IsNot Nothing Then Sqlite.Close()
        End Sub
    End Class

    Public Class OleDbCommand
        Private ReadOnly Sql As String
        Private ReadOnly Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            Sql = cmdText
            Me.Connection = connection
        End Sub

        Private Function Command() As SqliteCommand
            Dim cmd As New SqliteCommand(Sql, Connection.Sqlite)
            ' Added without a name, each value fills the next ? in the statement.
            For Each value As Object In Parameters.Values
                cmd.Parameters.Add(New SqliteParameter With {.Value = value})
            Next
            Return cmd
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Command().ExecuteReader())
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return Command().ExecuteNonQuery()
        End Function
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New Collections.Generic.List(Of Object)

        ' OleDb binds parameters by position: the name is not used.
        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Values.Add(value)
        End Sub
    End Class

    Public Class OleDbDataReader
        Private ReadOnly Reader As SqliteDataReader

        Friend Sub New(ByVal reader As SqliteDataReader)
            Me.Reader = reader
        End Sub

        Public Function Read() As Boolean
            Return Reader.Read()
        End Function

        Public Sub Close()
            Reader.Close()
        End Sub

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return Reader(name)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return Reader(ordinal)
            End Get
        End Property
    End Class

End Namespace
