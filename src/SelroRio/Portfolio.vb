' Loads every portfolio row (ID, Naziv) into a Collection keyed by name, using the Baza object
' held by MainForm, and keeps that collection in step with the inserts, deletes and renames it
' sends to the database. Each changing method clears greska, runs its SQL through b, checks the
' affected or returned count, and only then updates kolekcija. Failures set greska and return
' False instead of throwing. Because the name is the key, KojiID looks up by key while KojiNaziv
' has to scan.
Imports System.Data.SqlServerCe
Namespace SelroRio
Public Class Portfolios


    ''' <summary>
    ''' Last error text from the constructor or a changing method; each changing method empties it
    ''' first.
    ''' </summary>
    Public greska As String = ""
    Protected sql As String

    ''' <summary>
    ''' Taken from MainForm.B when the instance is created, so it is the same Baza object MainForm
    ''' holds.
    ''' </summary>
    Protected b As Baza = MainForm.B

    ''' <summary>
    ''' Holds portfolio objects keyed by naziv; adding an existing key throws.
    ''' </summary>
    Public kolekcija As New Collection

    Public Sub New()
        Try

            sql = "SELECT ID,Naziv FROM portfolio ORDER BY Naziv"

            b.Execute(sql)
            ' A query error is recorded, but reading still goes ahead; any exception from the
            ' reader lands in greska through the Catch.
            If b.greska <> "" Then
                greska = b.greska 
            End If


            Dim p As portfolio
            While b.dr.Read()
                p = New portfolio
                p.id = b.dr(0)
                p.naziv = b.dr(1).ToString()
                ' Two rows with the same Naziv would make Add throw here, so loading stops at the
                ' second one.
                kolekcija.Add(p, b.dr(1).ToString())
            End While
        Catch ex As Exception
            greska = ex.Message
        End Try
    End Sub

    Public Function Dodaj(ByVal naziv As String) As Boolean
        greska = ""
        ' The filtered name is used in the SQL and also becomes the collection key and the stored
        ' naziv.
        naziv = b.FilterSQL(naziv)
        sql = "SELECT COUNT(*) FROM Portfolio WHERE Naziv='" + naziv + "'"
        ' A result below 1 counts as a failed query; the count itself is then read from b(0, 0).
        If b.ExecuteEx(sql) < 1 Then
            greska = "Dodaj: Greska u komunikacijom s bazom"
            Return False
        End If
        If b(0, 0) = "1" Then
            greska = "Dodaj: takav zapis vec postoji"
            Return False
        End If
        sql = "INSERT INTO Portfolio (naziv) VALUES ('" + naziv + "')"
        If b.ExecuteNQ(sql) <> 1 Then
            greska = "greska prilikom upisa u bazu"
            Return False
        End If

        'sad iscitaj njegov ID
        sql = "SELECT MAX(ID) FROM Portfolio"
        ' The new row's ID is taken as MAX(ID), so this relies on the insert having produced the
        ' largest ID.
        b.Execute(sql)
        Try
            b.dr.Read()
            Dim p As New portfolio
            p.id = b.dr(0)
            p.naziv = naziv
            ' If this throws, the row is already in the database but not in the collection, and
            ' False is returned.
            kolekcija.Add(p, naziv)
        Catch ex As Exception
            greska = ex.Message
            Return False
        End Try
        Return True
    End Function

    Public Function Ukloni(ByVal naziv As String) As Boolean
        greska = ""
        naziv = b.FilterSQL(naziv)
        'nadji id
        sql = "SELECT ID FROM Portfolio WHERE naziv='" + naziv + "'"
        ' Exactly one row must match; its ID, left in b(0, 0), keys the child delete below.
        If b.ExecuteEx(sql) <> 1 Then
            greska = "Nije se iz baze obrisao zapis (1)"
            Return False
        End If

        'brisi sve zapise vezane za taj projekt
        sql = "DELETE FROM PortfolioZapis WHERE IDPortfolio=" & b(0, 0)
        ' Child rows go first, and zero deleted rows is accepted because a portfolio may have no
        ' entries.
        If b.ExecuteNQ(sql) < 0 Then
            greska = "Nije se iz baze obrisao zapis (2)"
            Return False
        End If

        'brisi projekt
        sql = "DELETE FROM Portfolio WHERE naziv='" + naziv + "'"
        If b.ExecuteNQ(sql) <> 1 Then
            greska = "Nije se iz baze obrisao zapis (3)"
            Return False
        End If

        Try
            ' At this point the database rows are already gone, so a failure here leaves the
            ' collection out of step.
            kolekcija.Remove(naziv)
        Catch ex As Exception
            greska = "Izbrisano iz baze ali ostalo u collectionu"
            Return False
        End Try
        Return True
    End Function

    Public Function Promjeni(ByVal StariNaziv As String, ByVal NoviNaziv As String) As Boolean
        greska = ""
        StariNaziv = b.FilterSQL(StariNaziv)
        NoviNaziv = b.FilterSQL(NoviNaziv)

        ' A name that is empty after filtering returns False without setting greska.
        If NoviNaziv = "" Or StariNaziv = "" Then
            Return False
        End If

        ' A name another portfolio already has is refused, as in Dodaj, since the name is the
        ' collection key.
        If KojiID(NoviNaziv) <> -1 And KojiID(NoviNaziv) <> KojiID(StariNaziv) Then
            greska = "Promjeni: takav zapis vec postoji"
            Return False
        End If

        sql = "UPDATE Portfolio SET naziv='" + NoviNaziv + "' WHERE naziv='" + StariNaziv + "'"
        If b.ExecuteNQ(sql) <> 1 Then
            greska = "Nije se zapis promjenio u bazi"
            Return False
        End If

        Dim PStari As portfolio
        Dim PNovi As portfolio

        Try
            ' A Collection key cannot be changed, so a new object with the same id is added under
            ' the new name. For example, renaming "A" (id 5) to "B" removes key "A" and adds id 5
            ' under "B".
            PStari = CType(kolekcija(StariNaziv), portfolio)
            PNovi = New portfolio
            PNovi.id = PStari.id
            PNovi.naziv = NoviNaziv
            kolekcija.Remove(StariNaziv)
            kolekcija.Add(PNovi, NoviNaziv)
        Catch ex As Exception
            greska = "Promjenjeno u baze ali ostalo u collectionu"
            Return False
        End Try

        Return True
    End Function

    Public Function KojiID(ByVal naziv As String) As Integer
        Try
            Dim p As portfolio = CType(kolekcija(naziv), portfolio)
            Return p.id
        Catch ex As Exception
            ' A missing key makes the Collection lookup throw, which is turned into -1.
            Return -1 'nema takvog kojega u kolekciji
        End Try
    End Function

    Public Function KojiNaziv(ByVal id As Integer) As String
        Dim i As Integer
        ' The Collection is indexed from 1, and the first item with a matching id wins.
        For i = 1 To kolekcija.Count
            If (CType(kolekcija(i), portfolio).id = id) Then
                Return (CType(kolekcija(i), portfolio).naziv)
            End If
        Next
        Return ""
    End Function


End Class

''' <summary>
''' One portfolio: its database ID and its name.
''' </summary>
Public Class portfolio
    Public id As Integer
    Public naziv As String
End Class
End Namespace
