' Reads and writes named settings, each stored as a column of the Postavke table, through a Baza
' object either passed in or created here. Dohvati selects the column named by key and returns the
' first row's value. Spremi updates that column and inserts a row only when the update does not
' affect exactly one row. Errors are reported through greska.
Namespace SelroRio
Public Class Postavke
    Public sql As String
    Public greska As String = ""
    Private B As Baza
    Private bazaInterna As Boolean = False

    Public Sub New(ByRef ba As Baza)
        Try
            B = ba
        Catch ex As Exception
            greska = "Postavke::New: " + ex.Message
        End Try
    End Sub

    Public Sub New()
        bazaInterna = True
        Try
            B = New Baza
        Catch ex As Exception
            greska = "Postavke::New: " + ex.Message
        End Try
    End Sub

    Public Function Dohvati(ByVal key As String) As String
        greska = ""
        sql = "SELECT " + B.FilterSQL(key) + " FROM Postavke"
        ' On failure "" is returned, the same as an empty setting, so callers must check greska.
        If B.ExecuteEx(sql) < 1 Then
            greska = "Postavke::New: " + B.greska
            Return ""
        End If
        Return B(0, 0)
    End Function

    Public Function Spremi(ByVal key As String, ByVal value As String) As Boolean
        greska = ""
        Dim rez As Integer

        Try
            ' The key is a column name, so Spremi("SakrijSplashScreen", "1") runs UPDATE Postavke
            ' SET SakrijSplashScreen='1'.
            rez = B.ExecuteNQ("UPDATE Postavke SET " + B.FilterSQL(key) + "='" + B.FilterSQL(value) + "'")
            If rez <> 1 Then
                ' When the table has no row, the update affects 0 rows and this insert creates
                ' one.
                sql = "INSERT INTO Postavke (" + B.FilterSQL(key) + ") VALUES ('" + B.FilterSQL(value) + "')"
                rez = B.ExecuteNQ(sql)
                If rez <> 1 Then
                    greska = "Postavke::Spremi: rez <>1 sql: " + sql + " b.greska: " + B.greska
                    Return False
                End If
            End If
        Catch ex As Exception
            greska = "Postavke::Spremi: Greska !!!"
            Return False
        End Try

        Return True
    End Function
End Class
End Namespace
