' Wraps one SQL Server Compact connection for running parameterised SQL and reading the results.
' Execute opens a data reader in the shared dr field. ExecuteEx calls Execute, then copies every
' row into a flat string list that the default property reads back by column and row. ExecuteNQ
' runs statements that return no rows. Each call records its failure text in greskaPR and clears
' it on success, so a caller checks greska after a call returns a negative code. CD and CI turn
' user-typed text into numeric strings before it reaches SQL.
Imports Microsoft.VisualBasic
Imports System.Data.SqlServerCe
Imports System.Globalization



Namespace SelroRio

Public Class Baza

    Protected conn As SqlCeConnection
    Protected cmd As SqlCeCommand
    ''' <summary>
    ''' Holds the reader from the last Execute and stays open so callers and ExecuteEx can read rows
    ''' from it.
    ''' </summary>
    Public dr As SqlCeDataReader
    Protected arr(0, 0) As String
    Protected niz_x As Integer
    Protected niz_y As Integer
    ''' <summary>
    ''' Row-major list of field values: niz_x values per row, niz_y rows.
    ''' </summary>
    Protected nizCollection As ArrayList

    Protected greskaPR As String = ""

    Protected IsDBConnected As Boolean


    Public ReadOnly Property greska() As String
        Get
            Return greskaPR
        End Get
    End Property

    ''' <summary>
    ''' Maps column x and row y to the flat index y * niz_x + x, so with 3 fields, column 1 of row 2
    ''' is item 7. An out-of-range index, a negative one, or no result loaded yet gives Nothing
    ''' rather than an exception.
    ''' </summary>
    Default Public ReadOnly Property niz(ByVal x As Integer, ByVal y As Integer) As String 'get element
        Get
            Try
                If niz_x <= x Or niz_y <= y Then
                    Return Nothing
                Else
                    Return nizCollection(y * niz_x + x).ToString  'prebaceno u obliku pogodnom za search (1 red), jer se ostvaruje bolja performansa
                End If

            Catch ex As Exception

                Return Nothing
            End Try

        End Get
        
    End Property

    Public ReadOnly Property nizx() As Integer 'get element
        Get

            Return niz_x


        End Get

    End Property

    Public ReadOnly Property nizy() As Integer 'get element
        Get

            Return niz_y

        End Get

    End Property

    Sub New()
        Try
            Me.conn = New SqlCeConnection
            Me.conn.ConnectionString = "Data Source=""\Program Files\SelroRio\DorroBexDB.sdf""; Password=""YOUR_DB_PASSWORD"";"
            conn.Open()
            IsDBConnected = True
        Catch ex As Exception
            greskaPR = "konstruktor: " & ex.Message
            IsDBConnected = False
        End Try
    End Sub

    ''' <summary>
    ''' Closes any connection that is already open, ignoring errors while closing, then opens
    ''' constr. Returns whether the new connection opened.
    ''' </summary>
    Public Function Open(ByVal constr As String) As Boolean
        Try
            If IsDBConnected = True Then
                Me.conn.Close()
                Me.conn = Nothing
            End If

        Catch ex As Exception
        End Try
        Try
            Me.conn = New SqlCeConnection
            Me.conn.ConnectionString = constr
            conn.Open()
            IsDBConnected = True
        Catch ex As Exception
            greskaPR = "Open: " & ex.Message
            IsDBConnected = False
        End Try
        Return IsDBConnected
    End Function


    'executeReader, vraca broj recorda u rekordseu
    Public Function Execute(ByVal sql As String, ByVal ParamArray vrijednosti() As Object) As Integer

        ' Returns -2 when there is no connection and -3 when the command fails. On success it
        ' returns the reader's RecordsAffected.
        If IsDBConnected = False Then
            greskaPR = "Execute: Baza nije otvorena"
            Return -2
        End If

        Try
            ' Closes the previous reader before dr is replaced.
            If Not dr Is Nothing Then dr.Close()
            dr = Nothing
            cmd = Nothing
            cmd = New SqlCeCommand(sql, conn)
            Parametri(vrijednosti)
            dr = cmd.ExecuteReader
            cmd.Dispose()
        Catch ex As Exception
            greskaPR = "Execute: sql: " & sql & " err:" & ex.Message
            Return -3
        End Try

        greskaPR = ""
        Return dr.RecordsAffected


    End Function

    'sucelje za citanje rekorset-a, upisuje ga u dvo-dimenzionalni niz, gdje je prvi elemenat broj fieldova 
    'a drugi je broj recordova
    Public Function ExecuteEx(ByVal sql As String, ByVal ParamArray vrijednosti() As Object) As Integer
        Me.Execute(sql, vrijednosti)
        ' Execute clears greskaPR only on success, so a non-empty value here means this query
        ' failed.
        If greskaPR <> "" Then
            Return -1
        End If
        Try

            nizCollection = Nothing
            nizCollection = New ArrayList
            niz_y = 0
            ' niz_y counts rows as they are read. The return value is the number of cells, rows
            ' times fields.
            niz_x = dr.FieldCount
            Dim i As Integer
            While (dr.Read())
                For i = 0 To dr.FieldCount - 1
                    nizCollection.Add(dr(i).ToString)
                Next
                niz_y += 1
            End While
        Catch ex As Exception
            greskaPR = "Execute: sql: " & sql & " err:" & ex.Message
            Return -2
        End Try

        greskaPR = ""
        If nizCollection Is Nothing Then
            Return -1
        End If
        Return niz_y * niz_x
    End Function

    'Execute No Response, vraca -1 ako ima error, vraca broj affected rows ako je OK
    Public Function ExecuteNQ(ByVal sql As String, ByVal ParamArray vrijednosti() As Object) As Integer
        ' Returns -1 when there is no connection and -2 when the statement throws. Otherwise it
        ' returns the affected row count.
        If IsDBConnected = False Then
            Me.greskaPR = "ExecuteNQ: baza nije otvorena"
            Return -1
        End If

        Try
            cmd = Nothing
            cmd = New SqlCeCommand(sql, conn)
            Parametri(vrijednosti)
            ExecuteNQ = cmd.ExecuteNonQuery
            cmd.Dispose()
        Catch ex As Exception
            Me.greskaPR = "ExecuteNQ: " & ex.Message & " SQL: " & sql
            ExecuteNQ = -2
            Exit Function
        End Try

        greskaPR = ""

    End Function


    'vrijednosti idu u naredbu kao parametri @p0, @p1, ...
    Protected Sub Parametri(ByVal vrijednosti() As Object)
        ' With no values passed, UBound is -1 and no parameter is added.
        For i As Integer = 0 To UBound(vrijednosti)
            cmd.Parameters.AddWithValue("@p" & i, vrijednosti(i))
        Next
    End Sub

    ''' <summary>
    ''' Strips every apostrophe so the text cannot close a quoted SQL literal.
    ''' </summary>
    Public Function FilterSQL(ByVal sql As String) As String
        Return Replace(sql, "'", "", 1, -1, CompareMethod.Binary)
    End Function


    Public Function CD(ByVal str As String) As String 'convert decimala (radi ispravne konverzije - string > DB)
        'filter
        Dim filtered As String = FilterSQL(str)
        'check ZNAK
        If NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "." Then
            ' When both separators appear, the one that is not the culture's decimal separator is
            ' taken as a grouping mark and removed. With "." as the separator, "1,234.5" becomes
            ' "1234.5".
            If InStr(str, ",", CompareMethod.Binary) > 0 And InStr(str, ".", CompareMethod.Binary) > 0 Then
                filtered = Replace(filtered, ",", "", 1, -1, CompareMethod.Binary)
            End If
            ' The remaining commas become dots, so the result always uses "." as its decimal mark.
            filtered = Replace(filtered, ",", ".", 1, -1, CompareMethod.Binary)
        Else
            ' With a comma as the decimal separator, "1.234,5" loses its dots and then becomes
            ' "1234.5" on the next line.
            If InStr(str, ",", CompareMethod.Binary) > 0 And InStr(str, ".", CompareMethod.Binary) > 0 Then
                filtered = Replace(filtered, ".", "", 1, -1, CompareMethod.Binary)
            End If
            filtered = Replace(filtered, ",", ".", 1, -1, CompareMethod.Binary)
        End If

        If IsNumeric(filtered) Then
            Return filtered
        End If

        'Ako nemoguca konverzija
        Return "0"

    End Function

    Public Function CI(ByVal str As String) As String 'convert integer (radi ispravne konverzije - string > DB)
        Try
            ' Parsing failure or overflow lands in the Catch block, and the method then returns
            ' "0".
            Dim i As Integer = CType(str, Integer)
            ' Accepts only text that round-trips exactly, so "007" parses to 7, fails the
            ' comparison and yields "0".
            If i.ToString = str Then
                Return i.ToString
            End If
        Catch ex As Exception
        End Try

        Return "0"

    End Function

End Class
End Namespace
