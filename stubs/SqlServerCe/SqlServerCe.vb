' Stand-in for SQL Server CE (System.Data.SqlServerCe), a Windows-only engine: the members that
' Baza and the editors call, handing the work on to SQLite through Mono.Data.Sqlite.
' The database file is the one named by Data Source, taken from the running program's folder
' (on the handheld \Program Files\SelroRio is that folder); the password is ignored.
Imports System.Data.Common
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace System.Data.SqlServerCe

    Public Class SqlCeConnection
        Public ConnectionString As String
        Friend Veza As SqliteConnection

        Public Sub Open()
            Dim postavke As New DbConnectionStringBuilder
            postavke.ConnectionString = ConnectionString
            Dim ime As String = CStr(postavke("Data Source")).Replace("\", "/")
            Dim put As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, Path.GetFileName(ime))
            If Not File.Exists(put) Then
                Throw New FileNotFoundException("The database file cannot be found: " & put)
            End If
            Veza = New SqliteConnection("Data Source=" & put)
            Veza.Open()
        End Sub

        Public Sub Close()
            If Veza IsNot Nothing Then Veza.Close()
        End Sub
    End Class

    Public Class SqlCeCommand
        Implements IDisposable

        Private naredba As SqliteCommand

        Public Sub New(ByVal sql As String, ByVal conn As SqlCeConnection)
            ' SQL CE finds a bare ORDER BY name in the select list ("SELECT p.Tiker ... ORDER BY
            ' Tiker"), where SQLite calls it ambiguous: the name takes the select list's qualifier.
            Dim poredak As Match = Regex.Match(sql, "ORDER BY (\w+)\s*$", RegexOptions.IgnoreCase)
            Dim od As Integer = sql.IndexOf(" FROM ", StringComparison.OrdinalIgnoreCase)
            If poredak.Success And od > 0 Then
                Dim stupac As Match = Regex.Match(sql.Substring(0, od), "(\w+)\." & poredak.Groups(1).Value & "\b", RegexOptions.IgnoreCase)
                If stupac.Success Then sql = sql.Substring(0, poredak.Groups(1).Index) & stupac.Value
            End If
            naredba = New SqliteCommand(sql, conn.Veza)
        End Sub

        Public ReadOnly Property Parameters() As SqlCeParameterCollection
            Get
                Return New SqlCeParameterCollection With {.naredba = naredba}
            End Get
        End Property

        ' The rows are read at once, so no SQLite statement stays open behind the reader.
        Public Function ExecuteReader() As SqlCeDataReader
            Dim dr As New SqlCeDataReader
            Using r As SqliteDataReader = naredba.ExecuteReader()
                dr.FieldCount = r.FieldCount
                While r.Read()
                    Dim red(r.FieldCount - 1) As Object
                    r.GetValues(red)
                    dr.redovi.Add(red)
                End While
                dr.RecordsAffected = r.RecordsAffected
            End Using
            Return dr
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return naredba.ExecuteNonQuery()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            naredba.Dispose()
        End Sub
    End Class

    Public Class SqlCeParameterCollection
        Friend naredba As SqliteCommand

        Public Sub AddWithValue(ByVal ime As String, ByVal vrijednost As Object)
            naredba.Parameters.AddWithValue(ime, vrijednost)
        End Sub
    End Class

    Public Class SqlCeDataReader
        Friend redovi As New List(Of Object())
        Private trenutni As Integer = -1
        Public FieldCount As Integer
        Public RecordsAffected As Integer

        Public Function Read() As Boolean
            trenutni += 1
            Return trenutni < redovi.Count
        End Function

        Default Public ReadOnly Property Item(ByVal i As Integer) As Object
            Get
                Return redovi(trenutni)(i)
            End Get
        End Property

        Public Sub Close()
            redovi.Clear()
        End Sub
    End Class

End Namespace
