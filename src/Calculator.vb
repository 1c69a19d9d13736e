''' <summary>
''' Works a four-function calculator form through the Ekran display. Digit buttons build a number as
''' text in Ekran. An operator button parks the shown value in Operand1 and the operator in
''' funkcija, and = reads the display as Operand2 and shows the result. ObrisiEkran makes the next
''' digit replace the display instead of extending it, and UpisanOperand1 tells = whether an
''' operator has been chosen. The string-to-Double conversions and the result's ToString both use
''' the current culture. Gaining focus and Clear reset this state.
''' </summary>
Public Class Calculator

    Protected Operand1 As Double
    Protected Operand2 As Double
    ''' <summary>
    ''' Set by every operator key and cleared only by Clear and GotFocus, so after the first
    ''' operator each later = computes again.
    ''' </summary>
    Protected UpisanOperand1 As Boolean
    Protected ObrisiEkran As Boolean
    ''' <summary>
    ''' Holds "+", "-", "*", "/" or "" for no pending operation.
    ''' </summary>
    Protected funkcija As String


    Private Sub Ekran_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Ekran.KeyPress
        ' Chr(13) is Enter. Marking every other key handled swallows it, so typing cannot change
        ' the display and only the buttons edit it.
        If e.KeyChar <> Chr(13) Then
            e.Handled = True
        End If
    End Sub

    Private Sub Calculator_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.GotFocus
        ' The integer 0 becomes the text "0", which the digit handlers test for. Every regain of
        ' focus runs this, dropping any pending operation.
        Ekran.Text = 0
        UpisanOperand1 = False

        funkcija = ""
        ObrisiEkran = False

    End Sub

    Private Sub Tipka1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tipka1.Click
        ' A lone "0" is replaced, so pressing 1 on a fresh display gives "1" rather than "01". The
        ' other digit buttons repeat this pattern.
        If Ekran.Text = "0" Then Ekran.Text = ""
        If ObrisiEkran Then Ekran.Text = ""
        Ekran.Text &= "1"
        ' Cleared so the following digits append to the number just started.
        ObrisiEkran = False
    End Sub

    Private Sub Tipka2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tipka2.Click
        If Ekran.Text = "0" Then Ekran.Text = ""
        If ObrisiEkran Then Ekran.Text = ""
        Ekran.Text &= "2"
        ObrisiEkran = False
    End Sub

    Private Sub Tipka3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tipka3.Click
        If Ekran.Text = "0" Then Ekran.Text = ""
        If ObrisiEkran Then Ekran.Text = ""
        Ekran.Text &= "3"
        ObrisiEkran = False

    End Sub

    Private Sub Tipka4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tipka4.Click
        If Ekran.Text = "0" Then Ekran.Text = ""
        If ObrisiEkran Then Ekran.Text = ""
        Ekran.Text &= "4"
        ObrisiEkran = False
    End Sub

    Private Sub Tipka5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tipka5.Click
        If Ekran.Text = "0" Then Ekran.Text = ""
        If ObrisiEkran Then Ekran.Text = ""
        Ekran.Text &= "5"
        ObrisiEkran = False
    End Sub

    Private Sub Tipka6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tipka6.Click
        If Ekran.Text = "0" Then Ekran.Text = ""
        If ObrisiEkran Then Ekran.Text = ""
        Ekran.Text &= "6"
        ObrisiEkran = False
    End Sub

    Private Sub Tipka7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tipka7.Click
        If Ekran.Text = "0" Then Ekran.Text = ""
        If ObrisiEkran Then Ekran.Text = ""
        Ekran.Text &= "7"
        ObrisiEkran = False
    End Sub

    Private Sub Tipka8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tipka8.Click
        If Ekran.Text = "0" Then Ekran.Text = ""
        If ObrisiEkran Then Ekran.Text = ""
        Ekran.Text &= "8"
        ObrisiEkran = False
    End Sub

    Private Sub Tipka9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tipka9.Click
        If Ekran.Text = "0" Then Ekran.Text = ""
        If ObrisiEkran Then Ekran.Text = ""
        Ekran.Text &= "9"
        ObrisiEkran = False
    End Sub

    Private Sub Tipka0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tipka0.Click
        ' Pressing 0 on a display of "0" does nothing, so no leading zeros build up. When the
        ' shown result is 0, the flag also stays set.
        If Ekran.Text = "0" Then

        Else
            If ObrisiEkran Then Ekran.Text = ""
            Ekran.Text &= "0"
            ObrisiEkran = False
        End If
    End Sub

    Private Sub TipkaPlus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TipkaPlus.Click
        ObrisiEkran = True
        UpisanOperand1 = True
        ' Implicit conversion of the display text to Double. Pressing a second operator before =
        ' overwrites Operand1 instead of combining: 2 + 3 + 4 = leaves Operand1 at 3 and shows 7.
        Operand1 = Ekran.Text
        funkcija = "+"
    End Sub

    Private Sub TipkaTocka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TipkaTocka.Click
        ' InStr returns 0 when the separator is absent, so only one is ever added. It is the
        ' culture's own, as the display is read and shown in that culture.
        Dim tocka As String = Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator
        If InStr(Ekran.Text, tocka) = 0 Then Ekran.Text &= tocka
    End Sub

    Private Sub TipkaMinus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TipkaMinus.Click
        ObrisiEkran = True
        UpisanOperand1 = True
        Operand1 = Ekran.Text
        funkcija = "-"
    End Sub

    Private Sub TipkaPuta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TipkaPuta.Click
        ObrisiEkran = True
        UpisanOperand1 = True
        Operand1 = Ekran.Text
        funkcija = "*"
    End Sub

    Private Sub TipkaPodjeli_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TipkaPodjeli.Click
        ObrisiEkran = True
        UpisanOperand1 = True
        Operand1 = Ekran.Text
        funkcija = "/"
    End Sub

    Private Sub TipkaClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TipkaClear.Click
        ' Operand1 is not reset here. With UpisanOperand1 false, = shows 0 until an operator is
        ' pressed again.
        ObrisiEkran = False
        UpisanOperand1 = False
        funkcija = ""
        Ekran.Text = "0"
    End Sub

    ''' <summary>
    ''' With no pending operator, ResultVal stays 0 and the display shows 0. Operand1 and funkcija
    ''' are kept, so pressing = again repeats the operation on the shown value: 2 + 3 = shows 5,
    ''' then = shows 7. ObrisiEkran makes the next digit start a new number.
    ''' </summary>
    Private Sub TipkaJednako_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TipkaJednako.Click
        Dim ResultVal As Double
        If UpisanOperand1 Then
            ' The shown number becomes the right-hand operand. With repeated =, that is the
            ' previous result.
            Operand2 = Ekran.Text

            If funkcija = "*" Then ResultVal = Operand1 * Operand2
            ' A zero divisor skips the division, so ResultVal keeps its default and 5 / 0 = shows
            ' 0.
            If funkcija = "/" Then If Operand2 <> 0 Then ResultVal = Operand1 / Operand2
            If funkcija = "+" Then ResultVal = Operand1 + Operand2
            If funkcija = "-" Then ResultVal = Operand1 - Operand2
        End If
        ' Formatted in the current culture, matching the separator the point button adds. A large
        ' result such as 1E+20 appears in exponent form.
        Ekran.Text = ResultVal.ToString
        ObrisiEkran = True

    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        ' Closing the form ends this calculator window.
        Me.Close()
    End Sub

    Private Sub PromjenaPredznaka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PromjenaPredznaka.Click
        ' Only a leading minus is the sign; one after E belongs to the exponent.
        If InStr(Ekran.Text, "-") <> 1 Then
            ' Prefixing "0" gives "-0", which still converts to zero.
            Ekran.Text = "-" + Ekran.Text
        Else
            ' Mid from position 2 drops only the leading sign: "-12.5" becomes "12.5".
            Ekran.Text = Mid(Ekran.Text, 2)
        End If
    End Sub
End Class
