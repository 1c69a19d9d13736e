''' <summary>
''' Drives the Calculator and PodesenjePostavka forms by their buttons and menu items with
''' PerformClick and checks the display text or the stored settings afterwards. Each calculator test
''' shows the form and pumps messages once with Application.DoEvents before the first click. The
''' settings test starts the main window with Pokreni on a fresh database, saves through the
''' settings form, and reads the values back through a separate Postavke over the same Baza.
''' </summary>
Public Class FormeTest

    ''' <summary>
    ''' Clicks the keys in the order given, as a person would type them.
    ''' </summary>
    Private Shared Sub Pritisni(ByVal ParamArray tipke() As Button)
        For Each t As Button In tipke
            t.PerformClick()
        Next
    End Sub

    <Fact>
    Public Sub KalkulatorRacunaIPonavljaJednako()
        Dim c As New Calculator
        c.Show()
        Application.DoEvents()
        ' Keys 1 and 2 build 12, so the sum shown is 12 + 3 = 15.
        Pritisni(c.Tipka1, c.Tipka2, c.TipkaPlus, c.Tipka3, c.TipkaJednako)
        Assert.Equal("15", c.Ekran.Text)
        ' A second = takes the shown value as the second operand again: 12 + 15.
        Pritisni(c.TipkaJednako)
        Assert.Equal("27", c.Ekran.Text)
        ' A digit after = starts a new number.
        Pritisni(c.Tipka4)
        Assert.Equal("4", c.Ekran.Text)
        ' Dividing 5 by 0 shows 0 rather than an error.
        Pritisni(c.TipkaClear, c.Tipka5, c.TipkaPodjeli, c.Tipka0, c.TipkaJednako)
        Assert.Equal("0", c.Ekran.Text)
        c.Close()
    End Sub

    <Fact>
    Public Sub KalkulatorTockaIPredznak()
        Dim c As New Calculator
        c.Show()
        Application.DoEvents()
        ' The second point is ignored, so the keys give 1.5, not 1..5.
        Pritisni(c.TipkaClear, c.Tipka1, c.TipkaTocka, c.TipkaTocka, c.Tipka5)
        Assert.Equal("1.5", c.Ekran.Text)
        Pritisni(c.PromjenaPredznaka)
        Assert.Equal("-1.5", c.Ekran.Text)
        Pritisni(c.PromjenaPredznaka)
        Assert.Equal("1.5", c.Ekran.Text)
        ' In a culture with a decimal comma the key adds a comma, which the sums read as such.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("hr-HR")
        Try
            ' Under hr-HR the keys give 1,5, and 1,5 + 1 shows as 2,5.
            Pritisni(c.TipkaClear, c.Tipka1, c.TipkaTocka, c.Tipka5, c.TipkaPlus, c.Tipka1, c.TipkaJednako)
            Assert.Equal("2,5", c.Ekran.Text)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.InvariantCulture
        End Try
        c.Close()
    End Sub

    <Fact>
    Public Sub PostavkeSeSpremajuKrozFormu()
        Dim b As Baza = NovaBaza("INSERT INTO Portfolio (Naziv) VALUES ('Moj')")
        Dim f As MainForm = Pokreni()
        Dim ps As New PodesenjePostavka
        ps.Show()
        ' These are the defaults in the fresh database's Postavke: the 8765 URL and PrikazAlarma
        ' set to "1".
        Assert.Equal("http://localhost:8765/", ps.URLBox.Text)
        Assert.True(ps.PrikazAlarmaBox.Checked)
        ps.URLBox.Text = "http://localhost:8792/"
        ps.UcestalostBox.Text = "120"
        ps.PrikazAlarmaBox.Checked = False
        ps.MenuItem1.PerformClick()
        ' Saving closes the form, so it is no longer visible.
        Assert.False(ps.Visible)
        ' A new Postavke over the same Baza sees what the form stored, the cleared check box as
        ' "0".
        Dim p As New Postavke(b)
        Assert.Equal("http://localhost:8792/", p.Dohvati("URL"))
        Assert.Equal("120", p.Dohvati("Ucestalost"))
        Assert.Equal("0", p.Dohvati("PrikazAlarma"))
    End Sub

End Class
