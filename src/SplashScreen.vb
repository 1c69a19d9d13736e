''' <summary>
''' Centres the splash form on the primary screen's working area when it loads, and again on each
''' resize. On resize, negative offsets are clamped to zero so that a form larger than the area
''' keeps its top-left corner on screen. The button closes the form, first saving SakrijSplashScreen
''' as "1" through MainForm.Postavke when the check box is ticked.
''' </summary>
Public Class SplashScreen

    Private Sub SplashScreen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'postavi formu u centar
        Me.Location = New Point((Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2, (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Stores "1" under SakrijSplashScreen before closing when "Ne prikaži više" is ticked.
        If CheckBox1.Checked Then MainForm.Postavke.Spremi("SakrijSplashScreen", "1")
        Me.Close()
    End Sub

    Private Sub SplashScreen_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Dim x As Integer = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
        If x < 0 Then x = 0
        Dim y As Integer = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2
        If y < 0 Then y = 0
        Me.Location = New Point(x, y)
    End Sub
End Class
