''' <summary>
''' Exercises PortfolioEditor through its default instance, shown beside a main window started with
''' Pokreni, so both work on the same Portfolios collection and database file. Each test clicks menu
''' items inside Dijalozi to collect any message box text, then checks the editor, the collection
''' and the Portfolio or PortfolioZapis tables. The alarm test hands the modal Alarmi dialog to a
''' callback that fills its six boxes and presses one of its two menu items.
''' </summary>
Public Class PortfolioEditorTest

    ''' <summary>
    ''' NovaBaza sets the default instance to Nothing, so each test gets a newly built editor.
    ''' </summary>
    Private Shared Function Editor() As PortfolioEditor
        Dim ed As PortfolioEditor = Global.SelroRio.My.MyProject.Forms.PortfolioEditor
        ed.Show()
        Return ed
    End Function

    <Fact>
    Public Sub DodajPromjeniUkloniPortfolio()
        Dim b As Baza = NovaBaza("INSERT INTO Portfolio (Naziv) VALUES ('Moj')")
        Dim f As MainForm = Pokreni()
        Dim ed As PortfolioEditor = Editor()
        ed.NazivBox.Text = "Drugi"
        ' Adding "Drugi" shows no message, selects it in the editor and puts it in the main form's
        ' collection; a second add is refused as a duplicate.
        Assert.Empty(Dijalozi(Sub() ed.MenuItem3.PerformClick()))
        Assert.Equal("Drugi", ed.ComboBox1.Text)
        Assert.NotEqual(-1, f.Portfolios.KojiID("Drugi"))
        Assert.Equal({"Dodaj: takav zapis vec postoji"}, Dijalozi(Sub() ed.MenuItem3.PerformClick()))

        ' Another portfolio's name is refused, and both stay.
        ed.NazivBox.Text = "Moj"
        ' Renaming to another portfolio's name is refused, and both portfolios are kept.
        Assert.Equal({"Promjeni: takav zapis vec postoji"}, Dijalozi(Sub() ed.MenuItem4.PerformClick()))
        Assert.NotEqual(-1, f.Portfolios.KojiID("Drugi"))
        Assert.Equal(1, b.ExecuteEx("SELECT ID FROM Portfolio WHERE Naziv='Moj'"))

        ed.NazivBox.Text = "Treci"
        Assert.Empty(Dijalozi(Sub() ed.MenuItem4.PerformClick()))
        ' A successful rename replaces the name in the collection and in the table.
        Assert.Equal(-1, f.Portfolios.KojiID("Drugi"))
        Assert.Equal(1, b.ExecuteEx("SELECT ID FROM Portfolio WHERE Naziv='Treci'"))

        ' Removal takes the selected "Treci" and leaves only "Moj".
        Assert.Empty(Dijalozi(Sub() ed.MenuItem5.PerformClick()))
        Assert.Equal(1, f.Portfolios.kolekcija.Count)
        Assert.Equal(1, b.ExecuteEx("SELECT Naziv FROM Portfolio"))
        Assert.Equal({"Moj"}, ed.ComboBox1.Items.Cast(Of String))

        ' The menu's editor, closed, leaves the main combo built from the same collection.
        ed.Close()
        ' The main form's MenuItem4 opens the editor, which Dijalozi closes, and the main combo is
        ' rebuilt from the collection.
        Dijalozi(Sub() f.MenuItem4.PerformClick())
        Assert.Equal({"Moj"}, f.ComboBox1.Items.Cast(Of String))
    End Sub

    <Fact>
    Public Sub DionicaKrozEditorUGlavnojListi()
        Dim b As Baza = NovaBaza("INSERT INTO Portfolio (Naziv) VALUES ('Moj'); INSERT INTO DioniceSve VALUES (1,'HT','Hrvatski Telekom'), (1,'INA','INA')")
        Dim f As MainForm = Pokreni()
        Dim ed As PortfolioEditor = Editor()
        ed.ComboBox2.SelectedItem = "HT"
        ' CD reads "28,5" as 28.5, the form it has in the table.
        ed.CijenaBox.Text = "28,5"
        ed.KolicinaBox.Text = "100"
        ed.MenuItem6.PerformClick()
        ed.ComboBox2.SelectedItem = "INA"
        ed.CijenaBox.Text = ""
        ed.KolicinaBox.Text = ""
        ed.MenuItem6.PerformClick()
        Assert.Equal(8, b.ExecuteEx("SELECT Tiker,NabavnaCijena,Kolicina,CijenaLow FROM PortfolioZapis ORDER BY Tiker"))
        ' b(i Mod 4, i \ 4) walks the 2 rows of 4 columns row by row; the empty boxes and the
        ' untouched CijenaLow are stored as -1.
        Assert.Equal({"HT", "28.5", "100", "-1", "INA", "-1", "-1", "-1"}, Enumerable.Range(0, 8).Select(Function(i) b(i Mod 4, i \ 4)))
        Assert.Equal(2, ed.ListView1.Items.Count)

        ' Listed in the main window once Dionice holds the ticker.
        b.ExecuteNQ("INSERT INTO Dionice VALUES (1,'HT','Hrvatski Telekom',30,30,1,30)")
        f.NapuniView(f.ListView1)
        Assert.Equal("HT", f.ListView1.Items(0).Text)
        ' HT is listed once Dionice holds it, with profit (30 − 28.5) × 100 = 150.
        Assert.Equal("150", f.ListView1.Items(0).SubItems(3).Text)

        ed.ListView1.Items(0).Selected = True
        ' The row is deleted by the ID in the selected item's Tag, leaving INA.
        ed.MenuItem7.PerformClick()
        Assert.Equal(1, b.ExecuteEx("SELECT Tiker FROM PortfolioZapis"))
        Assert.Equal("INA", b(0, 0))
    End Sub

    <Fact>
    Public Sub AlarmiSpremiIObrisi()
        Dim b As Baza = NovaBaza("INSERT INTO Portfolio (Naziv) VALUES ('Moj'); INSERT INTO PortfolioZapis (IDPortfolio,Tiker,NabavnaCijena,Kolicina) VALUES (1,'HT',10,100)")
        Pokreni()
        Dim ed As PortfolioEditor = Editor()
        ed.ListView1.Items(0).Selected = True
        ' Returns the six limits in table column order, joined by spaces.
        Dim granice = Function() As String
                          b.ExecuteEx("SELECT CijenaLow,CijenaHi,ProfitLow,ProfitHi,PromjeneLow,PromjeneHi FROM PortfolioZapis")
                          Return String.Join(" ", Enumerable.Range(0, 6).Select(Function(i) b(i, 0)))
                      End Function
        ' Builds a callback that fills the Alarmi boxes in the same order as granice and presses
        ' MenuItem1 when tipka is 1, otherwise MenuItem2.
        Dim unesi = Function(vrijednosti As String(), tipka As Integer) New Action(Of Form)(Sub(d)
                Dim a As Alarmi = CType(d, Alarmi)
                Dim polja As TextBox() = {a.CijenaLowBox, a.CijenaHiBox, a.ProfitLowBox, a.ProfitHiBox, a.PromjenaLowBox, a.PromjenaHiBox}
                For i As Integer = 0 To 5
                    polja(i).Text = vrijednosti(i)
                Next
                If tipka = 1 Then a.MenuItem1.PerformClick() Else a.MenuItem2.PerformClick()
                a.Close()
            End Sub)

        Assert.Empty(Dijalozi(Sub() ed.MenuItem8.PerformClick(), unesi({"5", "", "0", "1,5", "2", "10"}, 1)))
        ' An empty box and the "0" for ProfitLow are both stored as -1, and "1,5" as 1.5.
        Assert.Equal("5 -1 -1 1.5 2 10", granice())

        ' Low above high is refused and nothing is stored.
        Assert.Equal({"Cjenovni Alarm Low je veci od Hi sto nije dozvoljeno"}, Dijalozi(Sub() ed.MenuItem8.PerformClick(), unesi({"5", "3", "", "", "", ""}, 1)))
        Assert.Equal("5 -1 -1 1.5 2 10", granice())

        Assert.Empty(Dijalozi(Sub() ed.MenuItem8.PerformClick(), unesi({"", "", "", "", "", ""}, 2)))
        ' MenuItem2 with empty boxes leaves every limit at -1.
        Assert.Equal("-1 -1 -1 -1 -1 -1", granice())
    End Sub

End Class
