Imports System.IO

Public Class BazaTest

    <Fact>
    Public Sub PostavkeSpremiPaDohvati()
        Dim b As Baza = NovaBaza()
        Dim p As New Postavke(b)
        ' A database from NovaBaza starts with Ucestalost at 60.
        Assert.Equal("60", p.Dohvati("Ucestalost"))
        Assert.True(p.Spremi("Ucestalost", "90"))
        ' Postavke with its own Baza reads the same file.
        Assert.Equal("90", New Postavke().Dohvati("Ucestalost"))
        ' Dohvati gives "" both for a setting with no value and for an unknown name; the unknown
        ' name also leaves a message in greska.
        Assert.Equal("", p.Dohvati("zadnjiPortfolioID"))
        Assert.Equal("", p.Dohvati("Nema"))
        Assert.NotEqual("", p.greska)
    End Sub

    <Fact>
    Public Sub ExecuteExBrojiCelije()
        Dim b As Baza = NovaBaza("INSERT INTO Portfolio (Naziv) VALUES ('A'); INSERT INTO Portfolio (Naziv) VALUES ('B')")
        ' ExecuteEx counts cells, 2 rows of 2 columns giving 4, and the indexer is (column, row),
        ' so b(1, 1) is the Naziv of the second row, "B".
        Assert.Equal(4, b.ExecuteEx("SELECT ID,Naziv FROM Portfolio ORDER BY Naziv"))
        Assert.Equal("B", b(1, 1))
        ' An index past either bound, or below zero, gives Nothing instead of throwing.
        Assert.Null(b(2, 0))
        Assert.Null(b(0, 2))
        Assert.Null(b(-1, 0))
        ' A query with no rows returns 0 but still records the 2 columns in nizx.
        Assert.Equal(0, b.ExecuteEx("SELECT ID,Naziv FROM Portfolio WHERE Naziv='C'"))
        Assert.Equal(2, b.nizx)
    End Sub

    <Fact>
    Public Sub PretvorbeBrojeva()
        Dim b As Baza = NovaBaza()
        ' In a culture with a decimal point the comma is the thousands mark.
        Assert.Equal("1234.5", b.CD("1,234.5"))
        Assert.Equal("12.5", b.CD("12,5"))
        Assert.Equal("0", b.CD("abc"))
        Assert.Equal("OHara", b.FilterSQL("O'Hara"))
        Assert.Equal("5", b.CI("5"))
        ' CI rejects a leading zero, a space, a decimal point, a value past Integer range and
        ' letters alike, each giving "0".
        For Each s As String In {"05", " 5", "5.0", "99999999999", "x"}
            Assert.Equal("0", b.CI(s))
        Next
        Dim f As New MainForm
        ' MainForm.CD reads the other way round: a point is the thousands mark and a comma the
        ' decimal mark, so "12.5" becomes 125.
        Assert.Equal("1234.56", f.CD("1.234,56"))
        Assert.Equal("125", f.CD("12.5"))
        Assert.Equal("0", f.CD("~"))
        Assert.Equal("0.50", f.dbl2str(0.5))
    End Sub

    <Fact>
    Public Sub GreskeDajuNegativneKodove()
        Dim b As Baza = NovaBaza()
        ' The same failed SQL gives a different code from each method: ExecuteNQ -2, Execute -3,
        ' ExecuteEx -1, with greska prefixed by the method name.
        Assert.Equal(-2, b.ExecuteNQ("INSERT INTO Nema VALUES (1)"))
        Assert.StartsWith("ExecuteNQ: ", b.greska)
        Assert.Equal(-3, b.Execute("SELECT x FROM Nema"))
        Assert.Equal(-1, b.ExecuteEx("SELECT x FROM Nema"))
        Assert.StartsWith("Execute: sql: SELECT x FROM Nema", b.greska)
        Assert.True(b.Open("Data Source=DorroBexDB.sdf"))
        ' A database that can't be opened.
        File.Delete(Path.Combine(Mapa, "DorroBexDB.sdf"))
        ' The connection's Open throws FileNotFoundException for a missing file, which Baza.Open
        ' reports as False.
        Assert.False(b.Open("Data Source=DorroBexDB.sdf"))
        ' A Baza built with no database file keeps a "konstruktor: " error, and its calls then
        ' fail with -2 from Execute and -1 from ExecuteNQ.
        Dim z As New Baza
        Assert.StartsWith("konstruktor: ", z.greska)
        Assert.Equal(-2, z.Execute("SELECT 1"))
        Assert.Equal(-1, z.ExecuteNQ("SELECT 1"))
    End Sub

    <Fact>
    Public Sub ParametriIduUNaredbu()
        Dim b As Baza = NovaBaza()
        ' The value is bound as @p0, so O'Hara is stored with its apostrophe and found again by a
        ' parameter, unlike text passed through FilterSQL.
        Assert.Equal(1, b.ExecuteNQ("INSERT INTO Portfolio (Naziv) VALUES (@p0)", "O'Hara"))
        Assert.Equal(1, b.ExecuteEx("SELECT COUNT(*) FROM Portfolio WHERE Naziv=@p0", "O'Hara"))
        Assert.Equal("1", b(0, 0))
    End Sub

End Class
