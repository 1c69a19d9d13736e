' Tracks stock portfolios: it downloads a ticker list and per-ticker quotes from a URL kept in the
' settings, stores them in database tables, and shows the selected portfolio's holdings with their
' profit in a list view. Load builds the database object, settings, downloader and portfolio
' collection first, and every other method relies on them. A timer then repeats the cycle of
' updating quotes, redrawing the list and checking alert limits. The shared flag DozvoliOsvjezenje
' gates that timer: it is cleared while dialogs and message boxes are open, so a tick never starts
' a refresh on top of one.
Imports System.Globalization
Imports SelroRio.SelroRio

Public Class MainForm

    Public B As SelroRio.Baza
    ''' <summary>
    ''' Error text set by NapuniDioniceSve when it returns False.
    ''' </summary>
    Public greska As String
    ''' <summary>
    ''' Holds the most recently built SQL text; AzuriranjeDionica assigns it both as sql and as
    ''' Me.sql, which name this same field.
    ''' </summary>
    Public sql As String
    ''' <summary>
    ''' True only when the "PrikazAlarma" setting is exactly "1"; OdradiAlerte does nothing while it
    ''' is False.
    ''' </summary>
    Public PrikazAlarma As Boolean
    Public Postavke As Postavke
    Public D As DohvatiURL
    Public Portfolios As Portfolios
    ''' <summary>
    ''' Refresh period in seconds, read from the "Ucestalost" setting; 0 turns the timer off and
    ''' values below 60 are raised to 60.
    ''' </summary>
    Public VrijemeOsvjezenja As Integer
    ''' <summary>
    ''' Timer1_Tick runs only while this is True. Code that opens a dialog or message box clears it
    ''' first, then either restores the saved value or sets it to True afterwards.
    ''' </summary>
    Public DozvoliOsvjezenje As Boolean
    ''' <summary>
    ''' Last known working-area width, so Resize lays the controls out again only when the width
    ''' actually changes.
    ''' </summary>
    Protected SirinaEkrana As Integer

    ''' <summary>
    ''' Setup order matters: the database, the settings, the tickers and at least one portfolio must
    ''' exist before the combo is filled and the timer is started. Each early Exit Sub leaves Timer1
    ''' disabled.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim P As New PortfolioEditor
        Dim postavka As String
        Dim zadnjiPortfolioID As String
        Dim frmSplash As SplashScreen
        Dim zadnjiID As Integer

        Me.DozvoliOsvjezenje = False
        ' Keeps the timer off until every setup step has succeeded; only the "Ucestalost" branch
        ' turns it back on.
        Timer1.Enabled = False
        ' Starting width; a later Resize re-lays out the controls only when the real width differs
        ' from 240.
        Me.SirinaEkrana = 240

        Me.B = New SelroRio.Baza
        ' A database error stops the load before anything else is built, so the other fields stay
        ' Nothing.
        If Not Me.B.greska = "" Then
            Me.DozvoliOsvjezenje = False
            MessageBox.Show("Greska: " & Me.B.greska)
            Exit Sub
        End If

        Me.D = New DohvatiURL
        Me.Postavke = New Postavke(Me.B)
        Me.Portfolios = New SelroRio.Portfolios

        ' Prikazi sliku
        postavka = Me.Postavke.dohvati("SakrijSplashScreen")
        ' The splash is shown unless the setting is exactly "1"; a missing setting still shows it.
        If postavka <> "1" Then
            DozvoliOsvjezenje=false
            frmSplash = New SplashScreen
            frmSplash.ShowDialog()
        End If

        ' Provjeri postojanje tabela
        Me.B.ExecuteEx("SELECT COUNT(*) FROM DioniceSve")
        ' This fails when the DioniceSve table cannot be queried. The flag ends True, but Timer1
        ' stays disabled because the load stops here.
        If Not B.greska = "" Then
            Me.DozvoliOsvjezenje = False
            MessageBox.Show("greska: sql: SELECT COUNT(*) FROM DioniceSve")
            Me.DozvoliOsvjezenje = True
            Exit Sub
        End If

        ' Ako nisi napunio DioniceSve vec, napuni je
        If Me.B(0,0) = 0 Then
            Me.NapuniDioniceSve()
        End If

        ' Ako nemas baze, prikazi editor

        Do While Me.Portfolios.kolekcija.Count = 0
            Me.DozvoliOsvjezenje = False
            P.ShowDialog()
            Me.DozvoliOsvjezenje = True
        Loop

        ' Napuni combo i poziciju

        zadnjiPortfolioID = Me.Postavke.dohvati("zadnjiPortfolioID")
        ' Vrati zadnji ID portfolio-a iz baze
        If Not Me.Postavke.greska="" then
            Me.DozvoliOsvjezenje=false
            MessageBox.Show("greska: Dohvacanje postavka neuspjelo (zadnjiPortfolioID)")
            Me.DozvoliOsvjezenje=true
        Else
            ' No saved portfolio yet: take the one named in the editor's combo, or else the item
            ' at index 1 of the collection. The choice is saved so the next start finds it.
            if zadnjiPortfolioID="" then
                if p.ComboBox1.Text<>"" then
                    zadnjiID=Me.Portfolios.KojiID(p.ComboBox1.Text)
                    zadnjiPortfolioID=zadnjiID.ToString
                else
                    zadnjiPortfolioID=(ctype(Me.Portfolios.kolekcija.Item(1),Portfolio)).id.ToString
                end if
                Me.Postavke.spremi("zadnjiPortfolioID",zadnjiPortfolioID)
            end if

            ' The setting text is converted implicitly to Integer. For example, "30" becomes 30,
            ' is raised to 60 and gives an Interval of 60000 ms; "0" disables the timer.
            Me.VrijemeOsvjezenja=me.Postavke.dohvati("Ucestalost")
            if me.VrijemeOsvjezenja=0 then
                me.Timer1.Enabled = False
            else
                'Pazi da me duzina osvjezenja ne "uspori" rad aplikacije
                if me.VrijemeOsvjezenja<60 then me.VrijemeOsvjezenja=60
                me.Timer1.Interval=me.VrijemeOsvjezenja*1000
                me.Timer1.Enabled = True
            end If
        End If

        ' Pripazi na sansu da ti postavke prikaza alarma nije pokvarena
        postavka=Me.Postavke.dohvati("PrikazAlarma")
        ' Any value other than "1", including an empty string, leaves alarms off.
        if postavka="1" Then
            Me.PrikazAlarma=True
        Else
            Me.PrikazAlarma=False
        End If

        ' Napuni combo sa nazivima portfolija i postavi indeks
        Me.AzurirajComboBox(Me.ComboBox1,CInt(Val(zadnjiPortfolioID)))

        ' Refresh is allowed only at the end of a full load; the error exits above leave the timer
        ' off.
        Me.DozvoliOsvjezenje=True
    End Sub

    ''' <summary>
    ''' Setting SelectedIndex in AzurirajComboBox also raises this event. NapuniView redraws the
    ''' list and saves the chosen portfolio as zadnjiPortfolioID.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Odaberi drugi portfolio
        Me.NapuniView(Me.ListView1)
    End Sub

    ''' <summary>
    ''' Clearing the flag for the whole cycle keeps a slow network fetch from overlapping with the
    ''' next tick or with a dialog. Quotes are updated first, so the redraw and the alert checks
    ''' both see the new values.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Dim zadnjiIdPortfolio As String

        If Not Me.DozvoliOsvjezenje Then
            Exit Sub
        End If

        Me.DozvoliOsvjezenje=False

        zadnjiIdPortfolio = Me.Portfolios.KojiID(Me.ComboBox1.Text)
        ' When no id is found for the combo text, this tick is skipped and refresh is allowed
        ' again.
        if zadnjiIdPortfolio="" then
            Me.DozvoliOsvjezenje=True
            Exit Sub
        End If
        ' Verbose is False, so network and database failures show no message here; the status bar
        ' keeps its last text.
        Me.AzuriranjeDionica(CInt(zadnjiIdPortfolio), Me.ListView1,False)
        Me.NapuniView(Me.ListView1)
        ' Alerti
        Me.OdradiAlerte(CInt(zadnjiIdPortfolio))

        Me.DozvoliOsvjezenje=True

    End Sub

    ''' <summary>
    ''' Manual refresh: the same three steps as a timer tick, but it neither checks nor changes
    ''' DozvoliOsvjezenje.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem3.Click

        Dim zadnjiIdPortfolio As String

        zadnjiIdPortfolio = Me.Portfolios.KojiID(Me.ComboBox1.Text)
        if zadnjiIdPortfolio="" then
            Exit Sub
        End If

        Me.AzuriranjeDionica(CInt(zadnjiIdPortfolio), Me.ListView1,False)

        Me.NapuniView(Me.ListView1)
        Me.OdradiAlerte(CInt(zadnjiIdPortfolio))

    End Sub

    Private Sub MenuItem4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem4.Click

        ' This local has the same name as the field. It keeps the field's previous value so
        ' refresh returns to that state after the editor closes.
        Dim DozvoliOsvjezenje As Boolean
        Dim postavka As String
        Dim ZadnjiPortfolioID As Integer

        DozvoliOsvjezenje = Me.DozvoliOsvjezenje
        Me.DozvoliOsvjezenje = False

        ' Uses the form's default instance. The editor may add, remove or rename portfolios, so
        ' the combo is rebuilt afterwards.
        PortfolioEditor.ShowDialog

        postavka = Me.Postavke.Dohvati("zadnjiPortfolioID")
        ' With no saved id the combo keeps its old items. CInt throws if the setting holds
        ' non-numeric text.
        If Not postavka = "" Then
            ZadnjiPortfolioID = CInt(postavka)
            Me.AzurirajComboBox(Me.ComboBox1,ZadnjiPortfolioID)
        End If

        Me.DozvoliOsvjezenje = DozvoliOsvjezenje

    End Sub

    Private Sub MenuItem5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem5.Click

        ' Podesi novu postavku
        Me.DozvoliOsvjezenje = False
        Dim ps As New PodesenjePostavka
        ps.ShowDialog
        Me.DozvoliOsvjezenje = True

    End Sub

    Private Sub MenuItem6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem6.Click

        ' Prikazi PDA-kalkulator
        Me.DozvoliOsvjezenje = False
        Dim cal As New Calculator
        cal.ShowDialog
        Me.DozvoliOsvjezenje = True

    End Sub

    ''' <summary>
    ''' Normalizes a number string for CDbl in the current culture. Every dot is removed as a
    ''' thousands separator, and a comma becomes a dot when the culture's decimal separator is not a
    ''' comma. For example, "1.234,5" becomes "1234,5", and then "1234.5" under a culture that uses
    ''' a dot. "~" and any non-numeric text give "0", so the result always converts.
    ''' </summary>
    Public Function CD(ByVal broj As String) As String

        ' CD=Clean Dots
        Dim Ocisceno As String
        Ocisceno = Replace(broj, ".", "")

        If NumberFormatInfo.CurrentInfo.NumberDecimalSeparator <> "," Then
            Ocisceno = Replace(Ocisceno, ",", ".")
        End If

        ' Ako je uneseno samo "~", to je isto kao 0
        If Ocisceno = "~" Then
            Ocisceno = "0"
        End If

        Try
            If Not IsNumeric(Ocisceno) Then
                Ocisceno = "0"
            End If
        Catch ex As Exception
            Ocisceno = "0"
        End Try
        Return Ocisceno

    End Function

    ''' <summary>
    ''' Rebuilds the ticker list. The table is emptied first, then the text at URL &amp; "lista" is
    ''' downloaded. It is split into records on "-+-" and each record into fields on "|". For
    ''' example, "AAA|Name A-+-BBB|Name B" inserts two rows with IDBurza 1.
    ''' </summary>
    Protected Function NapuniDioniceSve() As Boolean

        ' Dohvati tikere sa interneta

        Dim S() As String
        Dim S2() As String
        Dim Linija As String
        Dim sql As String

        sql = "DELETE FROM DioniceSve"
        Me.B.ExecuteNQ(sql)

        Dim URL As String
        URL = Me.Postavke.dohvati("URL")
        ' Returns before any download when the URL setting is missing or empty, with the table
        ' already emptied.
        If Not Me.Postavke.greska = "" Or URL = "" Then
            Me.greska = "NapuniDioniceSve: nije se dohvatio URL iz baze"
            Return False
        End If
        URL &= "lista"

        Dim Podatak As String
        Podatak = Me.D.Dohvati(URL)
        ' An empty download counts as failure and leaves DioniceSve empty.
        If Not Me.Postavke.greska = "" Or Podatak = "" Then
            Me.greska = "NapuniDioniceSve: nije se dohvatio URL sa interneta, url: " & URL
            Return False
        End If

        ' Razmontiraj sve
        S = Split(Podatak, "-+-")

        ' Obradi linije jednu po jednu
        For Each Linija In S

            S2 = Split(Linija, "|")
            ' Only records with exactly two fields (UBound 1) are inserted; empty or malformed
            ' records are skipped silently.
            If UBound(S2, 1) = 1 Then
                sql = "INSERT INTO DioniceSve (IDBurza,tiker,PunoIme) VALUES (1,'" _
                    & Me.B.FilterSQL(S2(0)) & "','" _
                    & Me.B.FilterSQL(S2(1)) & "')"
                Me.B.ExecuteNQ(sql)
            End If

        Next

        Return True

    End Function

    ''' <summary>
    ''' Fills the list view for the portfolio named in ComboBox1. Each row shows the ticker, last
    ''' value, quantity, profit and change.
    ''' </summary>
    Public Function NapuniView(ByVal L As ListView) As Boolean

        ' Iscitaj podatke iz baze i napuni ListView

        L.Items.Clear()

        ' Iscitaj trenutni/sljedeci Portfolio ID iz baze

        Dim curID As String
        Dim pr As Integer
        Dim linija As Integer
        If Not Me.ComboBox1.Text = "" Then
            ' The id is saved as zadnjiPortfolioID before the empty check, so each redraw records
            ' the current selection.
            curID = Me.Portfolios.KojiID(Me.ComboBox1.Text).ToString
            Me.Postavke.spremi("zadnjiPortfolioID",curID)
            If curID = "" Then
                Return False
            End If
        Else
            Return False
        End If

        ' Column order used below: 0 Tiker, 1 NabavnaCijena, 2 Kolicina, 3 PromjenaVrijednosti, 4
        ' ZadnjaVrijednost. Holdings with no matching Dionice row are left out by the join.
        Me.sql = "SELECT p.Tiker,p.NabavnaCijena,p.Kolicina" _
            & ",d.PromjenaVrijednosti,d.ZadnjaVrijednost" _
            & " FROM PortfolioZapis p, Dionice d" _
            & " WHERE d.Tiker=p.tiker AND p.IDPortfolio=" & curID _
            & " ORDER BY Tiker"
        pr = Me.B.ExecuteEx(Me.sql)

        Dim Profit As Double
        If pr > 0 Then
            For linija = 0 To B.nizy - 1
                ' When both the last value and the change are "0", no quote is stored yet, so the
                ' profit is shown as 0.
                If Me.B(4, linija) = "0" And Me.B(3, linija) = "0" Then
                    Profit = 0
                Else
                    ' Profit is (last − purchase price) × quantity. For example, last 12.5,
                    ' purchase 10 and quantity 100 give 1250 − 1000 = 250.
                    Profit = Me.B(4, linija) * CInt(Me.B(2, linija)) - CDbl(Me.B(1, linija)) * CInt(Me.B(2, linija))
                End If
                Dim li As New ListViewItem
                li.Text = Me.B(0, linija)
                ' A value of "-1" marks a purchase price or quantity as unset; the profit is then
                ' forced to 0.
                if Me.B(1,linija)="-1" or Me.B(2,Linija)="-1" then
                    profit=0
                End If
                li.SubItems.Add(Me.dbl2str(CDbl(Me.B(4, linija))))
                if Me.B(2,linija)="-1" then
                    li.SubItems.Add("")
                   else
                    li.SubItems.Add(Me.B(2, linija))
                End If
                ' CLng rounds the profit to a whole number for display.
                li.SubItems.add(CStr(CLng(Profit)))
                li.SubItems.Add(Me.dbl2str(CDbl(Me.B(3, linija))))
                L.Items.Add(li)
            Next
        ElseIf pr < 0 Then
            Dim DozvoliOsvjezenje As Boolean
            DozvoliOsvjezenje = Me.DozvoliOsvjezenje
            Me.DozvoliOsvjezenje = False
            MessageBox.Show("NapuniView: greska u komunikaciji s bazom " & Me.B.greska)
            Me.DozvoliOsvjezenje = DozvoliOsvjezenje
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Rebuilds the combo in collection order and selects the entry whose id matches. For example,
    ''' ids 3, 7 and 9 with ZadnjiPortfolioID 7 select index 1; no match selects index 0.
    ''' </summary>
    Private Function AzurirajComboBox(ByRef Combo As ComboBox,ByRef ZadnjiPortfolioID As Integer) As Boolean

        Combo.Items.Clear()

        Dim ZadnjiPortfolioNaziv As String

        ' With no portfolios the combo is left empty and no selection is made.
        If Me.Portfolios.kolekcija.Count = 0 Then
            Return False
        End If

        ZadnjiPortfolioNaziv = Me.Portfolios.KojiNaziv(ZadnjiPortfolioID)

        Dim Indeks As integer = 0
        Dim ComboIndeks As integer = -1

        Dim pc As portfolio
        For each pc in Me.Portfolios.kolekcija
            ComboIndeks = ComboIndeks + 1
            Combo.Items.Add(pc.naziv)
            If ZadnjiPortfolioID = pc.id Then
                Indeks = ComboIndeks
            End If
        Next

        Combo.SelectedIndex = Indeks

    End Function

    ''' <summary>
    ''' Downloads a quote for each ticker held and writes it to Dionice, updating the row or
    ''' inserting a new one. Any failure stops the whole loop, so tickers already processed keep
    ''' their new values. Messages appear only when Verbose is True.
    ''' </summary>
    Private Function AzuriranjeDionica(ByVal IDPortfolio As Integer, ByVal L As ListView, Optional ByVal Verbose As Boolean = false) As Boolean

        ' Za svaku dionicu koja se ondje pojavljuje dohvati nove informacije s internet-a

        Dim linija As Integer
        Dim DozvoliOsvjezenje As Boolean

        Dim LijepaPromjena As String
        Dim LijepaKupnja As String
        Dim LijepaProdaja As String
        Dim LijepaZadnjaVrijednost As String

        LijepaPromjena = ""
        LijepaKupnja = ""
        LijepaProdaja = ""
        LijepaZadnjaVrijednost = ""

        Me.StatusBar.text = "Spajam se na internet ..."

        ' Dohvati URL iz baze
        Dim URL As String
        URL=Me.Postavke.dohvati("URL")
        If URL = "" Then
            Me.DozvoliOsvjezenje = false
            if Verbose then
                MessageBox.Show("AzuriranjeDionica: greska u komunikaciji s internetom (0)")
            End If
            Me.DozvoliOsvjezenje = True
            Return false
        End If

        ' Zapamti linije dionica koje trebas održavati
        sql = "SELECT d.Tiker,d.PunoIme" _
            & " FROM dionicesve d, PortfolioZapis p" _
            & " WHERE p.tiker=d.tiker"
        linija = Me.B.ExecuteEx(sql)

        Dim Tiker As String
        Dim PunoIme As String
        If linija < 0 Then
            DozvoliOsvjezenje = Me.DozvoliOsvjezenje
            Me.DozvoliOsvjezenje = False
            if Verbose then
                MessageBox.Show("AzuriranjeDionica: greska u komunikaciji s bazom")
            End If
            Me.DozvoliOsvjezenje = DozvoliOsvjezenje
            Return False
        End If
        ' No holdings is not an error; only the status text changes.
        If linija = 0 Then
            Me.StatusBar.text = "Nema niti jedan simbol sa podacima"
            Return True
        End If

        Dim S() As String
        Dim JedanDio As String

        Dim NovaKupnja As Double
        Dim NovaProdaja As Double
        Dim NovaPromjenaVrijednosti As Double
        Dim NovaZadnjaVrijednost As Double
        Dim Rezultat As Integer

        For linija = 0 To Me.B.nizy - 1

            Tiker = Me.B.FilterSQL(Me.B(0, linija))
            PunoIme = Me.B.FilterSQL(Me.B(1, linija))
            ' Each quote comes from the settings URL with the ticker appended; an empty response
            ' aborts the update.
            JedanDio=Me.D.Dohvati(URL & Tiker)
            If JedanDio = "" Then
                DozvoliOsvjezenje = Me.DozvoliOsvjezenje
                Me.DozvoliOsvjezenje = false
                if Verbose then
                    MessageBox.Show("AzuriranjeDionica: greska u komunikaciji s internetom (1)")
                End If
                Me.DozvoliOsvjezenje = DozvoliOsvjezenje
                Return false
            End If

            ' Provjeri da greska nije nastala u komunikaciji sa internetom
            S=Split(JedanDio,"|")
            ' A valid response has exactly six "|" fields (UBound 5). Fields 1, 2, 3 and 5 are
            ' read as buy price, sell price, change and last value.
            if Ubound(S,1)<>5 then
                DozvoliOsvjezenje = Me.DozvoliOsvjezenje
                Me.DozvoliOsvjezenje = false
                if Verbose then
                    MessageBox.Show("AzuriranjeDionica: greska u komunikaciji s internetom (2)")
                End If
                Me.DozvoliOsvjezenje = DozvoliOsvjezenje
                Return false
            End if

            Try
                NovaKupnja = CDbl(CD(S(1)))
                ' Turning commas into dots stores the value with a dot decimal whatever the
                ' culture. For example, 12,5 under a comma culture becomes "12.5".
                LijepaKupnja = Replace(NovaKupnja.ToString, ",", ".")
            Catch ex As Exception
                NovaKupnja=0
            End Try
            Try
                NovaProdaja = CDbl(CD(S(2)))
                LijepaProdaja = Replace(NovaProdaja.ToString, ",", ".")
            Catch ex As Exception
                NovaProdaja=0
            End Try
            Try
                NovaPromjenaVrijednosti = CDbl(CD(S(3)))
                LijepaPromjena = Replace(NovaPromjenaVrijednosti.ToString, ",", ".")
            Catch ex As Exception
                NovaPromjenaVrijednosti=0
            End Try
            Try
                NovaZadnjaVrijednost = CDbl(CD(S(5)))
                LijepaZadnjaVrijednost = Replace(NovaZadnjaVrijednost.ToString, ",", ".")
            Catch ex As Exception
                NovaZadnjaVrijednost=0
            End Try
            Me.StatusBar.Text = "Dohvaćam novu cijenu za " & Tiker & " ..."

            ' Update dionice
            Me.sql = "UPDATE Dionice SET " _
                & "Kupnja='" & LijepaKupnja & "'," _
                & "Prodaja='" & LijepaProdaja & "'," _
                & "PromjenaVrijednosti='" & LijepaPromjena & "'," _
                & "ZadnjaVrijednost='" & LijepaZadnjaVrijednost & "'" _
                & " WHERE Tiker='" & Tiker & "'" _
                & " AND IDBurza=1"
            ' The update comes first; zero affected rows means the ticker has no Dionice row yet,
            ' so the insert below adds one.
            Rezultat = Me.B.ExecuteNQ(sql)

            If Rezultat < 0 Then
                DozvoliOsvjezenje = Me.DozvoliOsvjezenje
                Me.DozvoliOsvjezenje = False
                if Verbose then
                    MessageBox.Show("AzuriranjeDionica: greska u komunikaciji s internetom (3)")
                End If
                Me.DozvoliOsvjezenje = DozvoliOsvjezenje
                Return false
            End If

            If Rezultat = 0 Then
                Me.sql = "INSERT INTO Dionice " _
                            & "(IDBurza,Tiker,PunoIme,Kupnja,Prodaja,PromjenaVrijednosti,ZadnjaVrijednost) VALUES (" _
                            & "1,'" & Tiker & "','" & PunoIme & "','" & LijepaKupnja & "','" _
                            & LijepaProdaja & "','" & LijepaPromjena & "','" _
                            & LijepaZadnjaVrijednost & "')"
                Rezultat = Me.B.ExecuteNQ(sql)
                ' The insert must affect exactly one row; anything else aborts the update.
                If Not Rezultat = 1 Then
                    DozvoliOsvjezenje = Me.DozvoliOsvjezenje
                    Me.DozvoliOsvjezenje = False
                    if Verbose then
                        MessageBox.Show("AzuriranjeDionica: greska u komunikaciji s internetom (4)")
                    End If
                    Me.DozvoliOsvjezenje = DozvoliOsvjezenje
                    Return false
                End If
            End If

        Next

        Dim vrijeme As Date = DateTime.Now()
        Dim Dan As String
        Dim Mjesec As String
        Dim Godina As String
        Dim Sat As String
        Dim Minuta As String
        Dim Sekunda As String
        Dan = vrijeme.Day.ToString
        Mjesec = vrijeme.Month.ToString
        Godina = vrijeme.Year.ToString
        Sat = vrijeme.Hour.ToString
        Minuta = vrijeme.Minute.ToString
        Sekunda = vrijeme.Second.ToString
        ' The parts are not zero-padded, so a time of 9:07:05 appears as "9:7:5".
        Me.StatusBar.Text = "Osvježeno " & Dan & "." & Mjesec & "." & Godina & " " & Sat & ":" & Minuta & ":" & Sekunda
        Return True

    End Function

    ''' <summary>
    ''' Checks each holding of the portfolio against its stored limits. For each ticker, one message
    ''' box lists all the alerts that fired. Returns True at once when alarms are off or the
    ''' portfolio has no quoted holdings.
    ''' </summary>
    Public Function OdradiAlerte(ByVal IDPortfolio As Integer) As Boolean

        Dim cijenaniska As Double
        Dim cijenavisoka As Double
        Dim zadnjavrijednost As Double
        Dim profitniski As Double
        Dim profitvisoki As Double
        Dim promjeniski As Double
        Dim promjenivisoki As Double
        Dim profittekuci As Double
        Dim promjenavrijednosti As Double
        Dim pr As Integer
        Dim i As Integer
        Dim DozvoliOsvjezenje As Boolean
        Dim alert As String

        If Not Me.PrikazAlarma Then
            Return True
        End If

        ' Column order: 0 Tiker, 1 NabavnaCijena, 2 Kolicina, 3–8 the low/high limits for price,
        ' profit and change, 9 PunoIme, 10 Kupnja, 11 Prodaja, 12 PromjenaVrijednosti, 13
        ' ZadnjaVrijednost.
        Me.sql = "SELECT p.Tiker,p.NabavnaCijena,p.Kolicina" _
            & ",p.CijenaLow,p.CijenaHi,p.ProfitLow,p.ProfitHi,p.PromjeneLow,p.PromjeneHi" _
            & ",d.PunoIme,d.Kupnja,d.Prodaja,d.PromjenaVrijednosti,d.ZadnjaVrijednost" _
            & " FROM PortfolioZapis p,dionice d" _
            & " WHERE p.tiker=d.tiker" _
            & " AND p.IDPortfolio=" & IDPortfolio.ToString _
            & " ORDER BY Tiker"

        pr = Me.B.ExecuteEx(Me.sql)

        If pr = 0 Then
            Return true
        ElseIf pr < 0 Then
            Return False
        End If

            ' Provjeri za postojanje alerta

            For i = 0 To Me.B.nizy - 1
                alert = ""
                Try
                    ' Any value that fails to convert aborts the whole check with a message, even
                    ' for later tickers.
                    cijenaniska = CDbl(Me.B(3, i))
                    cijenavisoka = CDbl(Me.B(4, i))
                    profitniski = Me.B(5, i)
                    profitvisoki = Me.B(6, i)
                    promjeniski = Me.B(7, i)
                    promjenivisoki = Me.B(8, i)
                    ' Current profit is quantity × last value − quantity × purchase price, the
                    ' same figure NapuniView displays.
                    profittekuci = CInt(Me.B(2, i)) * CDbl(Me.B(13, i)) - CInt(Me.B(2, i)) * CDbl(Me.B(1, i))
                    promjenavrijednosti = CDbl(Me.B(12, i))
                Catch ex As Exception
                    Me.DozvoliOsvjezenje = False
                    MessageBox.Show("OdradiAlerte: greska u dohvacanju podataka iz baze")
                    Me.DozvoliOsvjezenje = True
                    Return False
                End Try

                Try
                    ' An unreadable last value falls back to 0, which turns off both price checks
                    ' below.
                    zadnjavrijednost = CDbl(Me.B(13, i))
                Catch ex As Exception
                    zadnjavrijednost = 0
                End Try

                ' A limit of -1 means unset. Price limits are skipped while the last value is 0.
                ' For example, a low limit of 10 and a last value of 9.5 fire the low-price alert.
                If Not cijenaniska = -1 And cijenaniska > zadnjavrijednost And Not zadnjavrijednost = 0 Then
                    alert = alert & "Cijena pre niska" & vbCrLf & vbCrLf
                End If
                If Not cijenavisoka = -1 And cijenavisoka < zadnjavrijednost And Not zadnjavrijednost = 0 Then
                    alert = alert & "Cijena visoka" & vbCrLf & vbCrLf
                End If
                If Not profitniski = -1 And profittekuci < profitniski Then
                    alert = alert & "Zarada je ispod postavljene granice" & vbCrLf & vbCrLf
                End If
                If Not profitvisoki = -1 And profittekuci > profitvisoki Then
                    alert = alert & "Zarada je premasila postavljenu granicu" & vbCrLf & vbCrLf
                End If
                If Not promjeniski = -1 And promjenavrijednosti < promjeniski Then
                    alert = alert & "Promjena cijene je ispod postavljene granice" & vbCrLf & vbCrLf
                End If
                If Not promjenivisoki = -1 And promjenavrijednosti > promjenivisoki Then
                    alert = alert & "Promjena cijene je premasila postavljenu granicu" & vbCrLf & vbCrLf
                End If
                ' Refresh is paused while the alert box is open; the ticker is shown at the top of
                ' the message.
                If Not alert = "" Then
                    DozvoliOsvjezenje = Me.DozvoliOsvjezenje
                    Me.DozvoliOsvjezenje = False
                    alert = "Dionica " & Me.B(0, i) & vbCrLf & vbCrLf & alert
                    MessageBox.Show(alert)
                    Me.DozvoliOsvjezenje = DozvoliOsvjezenje
                End If
            Next
    End Function

    ''' <summary>
    ''' Always two decimals and at least one integer digit: 0.5 gives "0.50" and 1234.567 gives
    ''' "1234.57". The separator follows the current culture.
    ''' </summary>
    Public Function dbl2str(ByVal broj As Double) As String
        Return Format(broj, "#0.00")
    End Function

    Private Sub MainForm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize

        ' Lays the controls out again only when the working-area width has changed and both widths
        ' are positive; height changes alone do nothing.
        If Not Screen.PrimaryScreen.WorkingArea.Width = Me.SirinaEkrana And Screen.PrimaryScreen.WorkingArea.Width > 0 And Me.SirinaEkrana > 0 then
            Me.SirinaEkrana = Screen.PrimaryScreen.WorkingArea.Width
            Me.PromjeniPolozajElemenataNaFormi
        end If

    End Sub

    ''' <summary>
    ''' Sizes the combo and the list to the working-area width minus 15, minus another 10 when the
    ''' height is under 290. For example, a 320×214 area gives 295.
    ''' </summary>
    Protected Sub PromjeniPolozajElemenataNaFormi

        Dim Sirina As Integer
        Sirina=Screen.PrimaryScreen.WorkingArea.Width
        if Screen.PrimaryScreen.WorkingArea.Height<290 then
            Sirina=Sirina-10
        end if
        Me.ComboBox1.Width=Sirina-15
        Me.ListView1.Width=Sirina-15

    End Sub

End Class
