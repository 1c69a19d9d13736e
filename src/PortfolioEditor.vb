Imports SelroRio.SelroRio

''' <summary>
''' Adds, renames and removes portfolios through MainForm's own Portfolios, and the holdings of the
''' selected portfolio with their alarm limits.
''' </summary>
Public Class PortfolioEditor

    ''' <summary>
    ''' B and Portfolios are taken from the main form's default instance in Load, so every handler
    ''' below works on the same Baza and the same portfolio collection as the main window, and a
    ''' portfolio added, renamed or removed here is already in MainForm.Portfolios when the editor
    ''' closes.
    ''' </summary>
    Public B As Baza
    Public Portfolios As Portfolios

    Private Sub PortfolioEditor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Uses the main form's database object and portfolio collection.
        B = My.Forms.MainForm.B
        Portfolios = My.Forms.MainForm.Portfolios

        ' Setting SelectedIndex to 0 raises SelectedIndexChanged, which runs NapuniZapise, so the
        ' first portfolio's holdings are listed as soon as the form loads.
        ComboBox1.Items.Clear()
        Dim pc As portfolio
        For Each pc In Portfolios.kolekcija
            ComboBox1.Items.Add(pc.naziv)
        Next
        If ComboBox1.Items.Count > 0 Then ComboBox1.SelectedIndex = 0

        ComboBox2.Items.Clear()
        Dim i As Integer
        ' ExecuteEx returns the number of cells read (2 rows of 2 columns give 4) and a negative
        ' code on failure, so anything under 1 leaves the ticker list empty; only column 0, the
        ' ticker, is added.
        If B.ExecuteEx("SELECT tiker,PunoIme FROM DioniceSve ORDER BY tiker") < 1 Then Exit Sub
        For i = 0 To B.nizy - 1
            ComboBox2.Items.Add(B(0, i))
        Next

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        NapuniZapise()
    End Sub

    ''' <summary>
    ''' Rebuilds ListView1 from the PortfolioZapis rows of the portfolio named in ComboBox1, looked
    ''' up by name through KojiID; every change to holdings below ends by calling it, so the list
    ''' always mirrors the table.
    ''' </summary>
    Protected Sub NapuniZapise()

        ' Clearing first means an empty result, a failed query or an unknown name (KojiID gives
        ' -1) leaves an empty list rather than the previous portfolio's rows.
        ListView1.Items.Clear()
        If B.ExecuteEx("SELECT IDPortfolioZapis,Tiker,NabavnaCijena,Kolicina FROM PortfolioZapis WHERE IDPortfolio=@p0 ORDER BY Tiker", Portfolios.KojiID(ComboBox1.Text)) < 1 Then Exit Sub

        Dim i, j As Integer
        For i = 0 To B.nizy - 1
            Dim li As New ListViewItem
            Dim zapis As New ComboBoxItem
            zapis.name = B(1, i)
            zapis.id = CInt(B(0, i))
            li.Text = zapis.name
            ' The Tag carries the row's IDPortfolioZapis, which the remove and alarm handlers read
            ' back, so they act on exactly this row even when two rows share a ticker.
            li.Tag = zapis
            ' -1 marks an unset price or quantity, shown as an empty cell.
            For j = 2 To 3
                If B(j, i) = "-1" Then li.SubItems.Add("") Else li.SubItems.Add(B(j, i))
            Next
            ListView1.Items.Add(li)
        Next

    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click

        ' Dodaj portfolio
        If Not Portfolios.Dodaj(NazivBox.Text) Then
            MessageBox.Show(Portfolios.greska)
            Exit Sub
        End If
        ' Dodaj returns False with its reason in greska, e.g. "Dodaj: takav zapis vec postoji" for
        ' a repeated name; selecting the new entry reloads the list, which is empty for a new
        ' portfolio.
        ComboBox1.SelectedIndex = ComboBox1.Items.Add(B.FilterSQL(NazivBox.Text))

    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click

        ' Promjeni naziv portfolija
        If Not Portfolios.Promjeni(ComboBox1.Text, NazivBox.Text) Then
            MessageBox.Show(Portfolios.greska)
            Exit Sub
        End If
        ' The item is replaced at the same index, so the selection stays on the renamed portfolio.
        ComboBox1.Items(ComboBox1.SelectedIndex) = B.FilterSQL(NazivBox.Text)

    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click

        ' Ukloni portfolio i njegove dionice
        If Not Portfolios.Ukloni(ComboBox1.Text) Then
            MessageBox.Show(Portfolios.greska)
            Exit Sub
        End If
        ComboBox1.Items.RemoveAt(ComboBox1.SelectedIndex)
        ' With no portfolio left there is no selection to reload the list, so it is cleared here.
        If ComboBox1.Items.Count > 0 Then ComboBox1.SelectedIndex = 0 Else ListView1.Items.Clear()

    End Sub

    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9.Click
        Me.Close()
    End Sub

    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click

        ' Dodaj dionicu; prazna cijena ili kolicina upisuje se kao -1
        Dim cijena As String = "-1"
        Dim kolicina As String = "-1"

        ' A ticker and a portfolio that KojiID knows are both required; otherwise nothing is
        ' inserted.
        If ComboBox2.Text = "" Or Portfolios.KojiID(ComboBox1.Text) = -1 Then Exit Sub
        ' CD and CI turn text into stored form: CD("12,5") gives "12.5", CI gives "0" for anything
        ' but a plain integer such as "05" or "5.0", so only an empty box keeps the -1.
        If CijenaBox.Text <> "" Then cijena = B.CD(CijenaBox.Text)
        If KolicinaBox.Text <> "" Then kolicina = B.CI(KolicinaBox.Text)

        ' ExecuteNQ returns the affected row count or a negative error code, so anything but
        ' exactly one inserted row counts as a failure.
        If B.ExecuteNQ("INSERT INTO PortfolioZapis (IDPortfolio,Tiker,NabavnaCijena,Kolicina) VALUES (@p0,@p1,@p2,@p3)", _
                Portfolios.KojiID(ComboBox1.Text), ComboBox2.Text, cijena, kolicina) <> 1 Then
            MessageBox.Show(B.greska)
            Exit Sub
        End If
        NapuniZapise()

    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click

        ' Ukloni odabranu dionicu
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        ' Only a negative code is a failure here, so deleting a row that is already gone still
        ' refreshes the list.
        If B.ExecuteNQ("DELETE FROM PortfolioZapis WHERE IDPortfolioZapis=@p0", CType(ListView1.SelectedItems(0).Tag, ComboBoxItem).id) < 0 Then
            MessageBox.Show(B.greska)
            Exit Sub
        End If
        NapuniZapise()

    End Sub

    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click

        ' Alarmi za odabranu dionicu
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        ' The dialog gets the selected row's ID as text and is disposed by Using once ShowDialog
        ' returns.
        Using a As New Alarmi
            a.IDPortfolioZapis = CType(ListView1.SelectedItems(0).Tag, ComboBoxItem).id.ToString
            a.ShowDialog()
        End Using

    End Sub
End Class
