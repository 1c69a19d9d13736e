''' <summary>
''' Shows and saves the settings URL, Ucestalost and PrikazAlarma of the Postavke table.
''' </summary>
Public Class PodesenjePostavka

    Private Sub PodesenjePostavka_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        URLBox.Text = MainForm.Postavke.Dohvati("URL")
        UcestalostBox.Text = MainForm.Postavke.Dohvati("Ucestalost")
        PrikazAlarmaBox.Checked = (MainForm.Postavke.Dohvati("PrikazAlarma") = "1")
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        ' Ucestalost is whole seconds, passed through CI as the other number inputs are.
        MainForm.Postavke.Spremi("URL", URLBox.Text)
        MainForm.Postavke.Spremi("Ucestalost", MainForm.B.CI(UcestalostBox.Text))
        MainForm.Postavke.Spremi("PrikazAlarma", IIf(PrikazAlarmaBox.Checked, "1", "0"))
        Me.Close()
    End Sub
End Class
