Imports System.IO

Public Class MainFormTest

    <Fact>
    Public Sub StartBezBazeIliTabela()
        NovaBaza()
        File.Delete(Path.Combine(Mapa, "DorroBexDB.sdf"))
        Dim poruke As New List(Of String)
        ' With the database file deleted, startup shows exactly one message: Baza's constructor
        ' error after a "Greska: " prefix.
        Pokreni(, poruke)
        Assert.Single(poruke)
        Assert.StartsWith("Greska: konstruktor: ", poruke(0))

        NovaBaza()
        File.WriteAllBytes(Path.Combine(Mapa, "DorroBexDB.sdf"), New Byte() {})
        poruke.Clear()
        ' Clearing the default instance makes Pokreni build a new MainForm instead of reusing the
        ' one started above.
        Global.SelroRio.My.MyProject.Forms.MainForm = Nothing
        Pokreni(, poruke)
        ' A zero-byte file opens but holds no tables, so the first startup query, the count of
        ' DioniceSve, fails and its error is the only message.
        Assert.Equal({"greska: sql: SELECT COUNT(*) FROM DioniceSve"}, poruke)
    End Sub

    <Fact>
    Public Sub PrviPortfolioIzEditora()
        Dim b As Baza = NovaBaza("INSERT INTO DioniceSve VALUES (1,'HT','Hrvatski Telekom'); UPDATE Postavke SET Ucestalost='30'")
        Dim prikazan As Integer = 0
        ' The callback sees each modal editor: the first one closes with no portfolio and the main
        ' form shows the editor again; the second adds "Moj" before closing, so prikazan ends at
        ' 2.
        Dim f As MainForm = Pokreni(Sub(d)
                                        Dim ed As PortfolioEditor = CType(d, PortfolioEditor)
                                        prikazan += 1
                                        ' Closed with no portfolio, the editor opens again.
                                        If prikazan = 2 Then
                                            ed.NazivBox.Text = "Moj"
                                            ed.MenuItem3.PerformClick()
                                        End If
                                        ed.Close()
                                    End Sub)
        Assert.Equal(2, prikazan)
        Assert.Equal("Moj", f.ComboBox1.Text)
        ' Startup stores the chosen portfolio's ID as zadnjiPortfolioID.
        Assert.Equal(f.Portfolios.KojiID("Moj").ToString, New Postavke(b).Dohvati("zadnjiPortfolioID"))
        ' Ucestalost under 60 is raised to 60 seconds.
        Assert.True(f.Timer1.Enabled)
        ' Ucestalost was set to 30, which is raised to 60 seconds, and the interval is in
        ' milliseconds: 60 × 1000 = 60000.
        Assert.Equal(60000, f.Timer1.Interval)
    End Sub

    <Fact>
    Public Sub SplashIKvacica()
        ' NovaBaza hides the splash screen, so SakrijSplashScreen is set back to '0' here to show
        ' it.
        Dim b As Baza = NovaBaza("INSERT INTO Portfolio (Naziv) VALUES ('Moj'); UPDATE Postavke SET SakrijSplashScreen='0'")
        Dim splash As Integer = 0
        Dim nastavi = Function(kvacica As Boolean) New Action(Of Form)(Sub(d)
                                                                           Dim s As SplashScreen = CType(d, SplashScreen)
                                                                           splash += 1
                                                                           s.CheckBox1.Checked = kvacica
                                                                           s.Button1.PerformClick()
                                                                       End Sub)
        ' Closing with the box unticked keeps "0"; ticking it stores "1", so the third start skips
        ' the splash and the count stays at 2.
        Pokreni(nastavi(False))
        Assert.Equal(1, splash)
        Assert.Equal("0", New Postavke(b).Dohvati("SakrijSplashScreen"))
        Global.SelroRio.My.MyProject.Forms.MainForm = Nothing
        Pokreni(nastavi(True))
        Assert.Equal(2, splash)
        Assert.Equal("1", New Postavke(b).Dohvati("SakrijSplashScreen"))
        Global.SelroRio.My.MyProject.Forms.MainForm = Nothing
        Pokreni(nastavi(True))
        Assert.Equal(2, splash)
    End Sub

    <Fact>
    Public Sub ListaDionicaIZarada()
        ' Portfolio 1 gets three holdings and portfolio 2 one, and zadnjiPortfolioID chooses
        ' portfolio 1 at startup.
        NovaBaza("INSERT INTO Portfolio (Naziv) VALUES ('Moj'); INSERT INTO Portfolio (Naziv) VALUES ('Drugi');" _
            & "INSERT INTO PortfolioZapis (IDPortfolio,Tiker,NabavnaCijena,Kolicina) VALUES (1,'HT',10,100), (1,'INA',500,-1), (1,'KOEI',100,5), (2,'ADRS',1,1);" _
            & "INSERT INTO Dionice VALUES (1,'HT','Hrvatski Telekom',12,13,0.5,12.5), (1,'INA','INA',1,1,1,510), (1,'KOEI','Koncar',0,0,0,0), (1,'ADRS','Adris',1,1,1,1); UPDATE Postavke SET zadnjiPortfolioID='1'")
        Dim f As MainForm = Pokreni()
        Dim redovi = f.ListView1.Items.Cast(Of ListViewItem).Select(Function(li) String.Join(" ", li.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))).ToList()
        ' Columns are ticker, last price to two decimals, quantity, profit and change; HT's profit
        ' is (12.5 − 10) × 100 = 250, and INA's quantity of -1 shows as an empty cell with profit
        ' 0.
        Assert.Equal({"HT 12.50 100 250 0.50", "INA 510.00  0 1.00", "KOEI 0.00 5 0 0.00"}, redovi)
        ' Choosing the other portfolio reloads the list with its one holding.
        f.ComboBox1.SelectedItem = "Drugi"
        Assert.Equal(1, f.ListView1.Items.Count)
        Assert.Equal("ADRS", f.ListView1.Items(0).Text)
    End Sub

    <Fact>
    Public Sub SirinaPratiEkran()
        NovaBaza("INSERT INTO Portfolio (Naziv) VALUES ('Moj')")
        Dim f As MainForm = Pokreni()
        ' After a resize both controls take the screen's working width less 15, not the form's
        ' width.
        f.Width += 10
        ' The test screen is taller than 290 px.
        Assert.Equal(Screen.PrimaryScreen.WorkingArea.Width - 15, f.ComboBox1.Width)
        Assert.Equal(Screen.PrimaryScreen.WorkingArea.Width - 15, f.ListView1.Width)
    End Sub

    <Fact>
    Public Sub OsvjezavanjeSBurze()
        Dim b As Baza = NovaBaza("INSERT INTO Portfolio (Naziv) VALUES ('Moj');" _
            & "INSERT INTO PortfolioZapis (IDPortfolio,Tiker,NabavnaCijena,Kolicina) VALUES (1,'HT',28.5,100), (1,'INA',500,2);" _
            & "INSERT INTO Dionice VALUES (1,'HT','Hrvatski Telekom',1,1,1,1)")
        ' The quote server is started once, on port 8791, and URL points at it before the main
        ' form starts, so startup can read the ticker list.
        PokreniBurzu(b)
        Dim f As MainForm = Pokreni()
        ' DioniceSve was empty: the start filled it from the stand-in's list.
        Assert.Equal(5, b.ExecuteEx("SELECT Tiker FROM DioniceSve"))
        Dim d As New Dionice
        Assert.True(d.UcitajSve())
        Assert.Equal(5, d.BrojDionica)
        Assert.Equal("Podravka", CType(d.dionice(3), Dionica).PunoIme)

        f.MenuItem3.PerformClick()
        Assert.StartsWith("Osvježeno ", f.StatusBar.Text)
        ' 8 cells are 2 rows of 4 columns: the refresh updated HT and added the INA row that
        ' Dionice lacked.
        Assert.Equal(8, b.ExecuteEx("SELECT Tiker,Kupnja,PromjenaVrijednosti,ZadnjaVrijednost FROM Dionice ORDER BY Tiker"))
        Assert.Equal({"HT", "30.1", "0.5", "30.15", "INA", "520", "-1.2", "522"}, {b(0, 0), b(1, 0), b(2, 0), b(3, 0), b(0, 1), b(1, 1), b(2, 1), b(3, 1)})
        ' HT's profit is now (30.15 − 28.5) × 100 = 165.
        Assert.Equal("165", f.ListView1.Items(0).SubItems(3).Text)

        ' A ticker the service doesn't know ends the refresh before the time is shown.
        b.ExecuteNQ("INSERT INTO DioniceSve VALUES (1,'NEPO','Nepoznata'); INSERT INTO PortfolioZapis (IDPortfolio,Tiker,NabavnaCijena,Kolicina) VALUES (1,'NEPO',1,1)")
        f.MenuItem3.PerformClick()
        Assert.StartsWith("Dohvaćam novu cijenu za ", f.StatusBar.Text)
    End Sub

    <Fact>
    Public Sub AlarmiPromjeneICijene()
        Dim b As Baza = NovaBaza("INSERT INTO Portfolio (Naziv) VALUES ('Moj');" _
            & "INSERT INTO PortfolioZapis (IDPortfolio,Tiker,NabavnaCijena,Kolicina,PromjeneLow,PromjeneHi) VALUES (1,'HT',10,100,2,10);" _
            & "INSERT INTO Dionice VALUES (1,'HT','Hrvatski Telekom',12,13,5,12.5)")
        Dim f As MainForm = Pokreni()
        ' A change of 5 lies within PromjeneLow 2 and PromjeneHi 10, so no message box appears.
        Assert.Empty(Dijalozi(Sub() f.OdradiAlerte(1)))
        b.ExecuteNQ("UPDATE Dionice SET PromjenaVrijednosti=12")
        ' A change of 12 exceeds PromjeneHi 10 and gives one message.
        Dim poruke As List(Of String) = Dijalozi(Sub() f.OdradiAlerte(1))
        Assert.Single(poruke)
        Assert.Contains("Promjena cijene je premasila postavljenu granicu", poruke(0))
        Assert.DoesNotContain("ispod", poruke(0))
        ' With the change back at 5, CijenaLow 13 is above every price in Dionice (12, 13 and
        ' 12.5), so only the low price message is shown.
        b.ExecuteNQ("UPDATE Dionice SET PromjenaVrijednosti=5; UPDATE PortfolioZapis SET CijenaLow=13")
        poruke = Dijalozi(Sub() f.OdradiAlerte(1))
        Assert.Equal({"Dionica HT" & vbCrLf & vbCrLf & "Cijena pre niska" & vbCrLf & vbCrLf}, poruke)
    End Sub

End Class
