' Form for setting or clearing six alarm thresholds (price, profit and change, each with a low and
' a high) on one PortfolioZapis row. The caller must set IDPortfolioZapis before either menu item
' is used. Load takes the Baza instance from the main form. Both menu handlers build an UPDATE,
' run it through ExecuteNQ, and close the form only when the result is not negative. A value of -1
' stands for a threshold that is not set.
Imports SelroRio.SelroRio

Public Class Alarmi

    Public b As Baza
    ''' <summary>
    ''' Selects the row to update in both handlers' WHERE clause.
    ''' </summary>
    Public IDPortfolioZapis As String
    Public sql As String
    Public r As String

    Private Sub Alarmi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        B = My.Forms.MainForm.B

    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click


        Dim sCijenaHi, sCijenaLow, sProfitLow, sProfitHi, sPromjenaLow, sPromjenaHi As String


        '*****************Cijena

        If CijenaLowBox.Text = "" Or CijenaLowBox.Text = "0" Then


            ' An empty box and a literal "0" are both stored as -1, meaning the threshold is not
            ' set.
            sCijenaLow = "-1"

        Else

            sCijenaLow = B.CD(CijenaLowBox.Text)

            ' Only the price low maps a converted "0" to -1. The profit and change lows keep
            ' whatever B.CD returns.
            If sCijenaLow = "0" Then
                sCijenaLow = "-1"

            End If


        End If

        If CijenaHiBox.Text = "" Or CijenaHiBox.Text = "0" Then

            sCijenaHi = "-1"

        Else
            sCijenaHi = B.CD(CijenaHiBox.Text)

            ' The check runs only when a high value is given. For example, Low 10 and Hi 5 shows
            ' the message and saves nothing. An unset Low of -1 with Hi 5 passes.
            If CDbl(sCijenaLow) > CDbl(sCijenaHi) Then
                MessageBox.Show("Cjenovni Alarm Low je veci od Hi sto nije dozvoljeno")
                Exit Sub

            End If

        End If

        '************************Profit

        If ProfitLowBox.Text = "" Or ProfitLowBox.Text = "0" Then


            sProfitLow = "-1"

        Else

            sProfitLow = B.CD(ProfitLowBox.Text)

        End If

        If ProfitHiBox.Text = "" Or ProfitHiBox.Text = "0" Then


            sProfitHi = "-1"

        Else
            sProfitHi = B.CD(ProfitHiBox.Text)

            If CDbl(sProfitLow) > CDbl(sProfitHi) Then
                MessageBox.Show("Profitni Alarm Low je veci od Hi sto nije dozvoljeno")
                Exit Sub

            End If

        End If

        '***************Promjena
        If PromjenaLowBox.Text = "" Or PromjenaLowBox.Text = "0" Then

            sPromjenaLow = "-1"

        Else

            sPromjenaLow = B.CD(PromjenaLowBox.Text)

        End If

        If PromjenaHiBox.Text = "" Or PromjenaHiBox.Text = "0" Then

            sPromjenaHi = "-1"

        Else

            sPromjenaHi = B.CD(PromjenaHiBox.Text)

            If CDbl(sPromjenaLow) > CDbl(sPromjenaHi) Then
                MessageBox.Show("Postotni Alarm Low je veci od Hi sto nije dozvoljeno")
                Exit Sub

            End If

        End If

        sql = "UPDATE PortfolioZapis SET CijenaLow='" & sCijenaLow & "',CijenaHi='" & sCijenaHi & "',ProfitLow='" & sProfitLow & "',ProfitHi='" & sProfitHi & "',PromjeneLow='" & sPromjenaLow & "',PromjeneHi='" & sPromjenaHi & "' WHERE IDPortfolioZapis=" & B.FilterSQL(IDPortfolioZapis)
        r = B.ExecuteNQ(sql)

        ' A negative result counts as failure, and the form stays open.
        If r < 0 Then

            MessageBox.Show("Greska Prilikom komunikacije s bazom 1")
            Exit Sub
        End If

        Me.Close()

    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click

        ' The boxes are blanked before the update runs, so they stay empty even if it fails.
        CijenaLowBox.Text = ""
        CijenaHiBox.Text = ""
        ProfitLowBox.Text = ""
        ProfitHiBox.Text = ""
        PromjenaLowBox.Text = ""
        PromjenaHiBox.Text = ""

        ' Sets all six thresholds to unset for this row.
        sql = "UPDATE PortfolioZapis SET CijenaLow=-1,CijenaHi=-1,ProfitLow=-1,ProfitHi=-1,PromjeneLow=-1,PromjeneHi=-1 WHERE IDPortfolioZapis=" & B.FilterSQL(IDPortfolioZapis)
        r = B.ExecuteNQ(sql)

        If r < 0 Then

            MessageBox.Show("Greska Prilikom komunikacije s bazom 2")
            Exit Sub
        End If

        Me.Close()

    End Sub
End Class
