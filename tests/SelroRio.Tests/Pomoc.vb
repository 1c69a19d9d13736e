Imports System.IO
Imports System.Reflection
Imports System.Threading

' The forms share default instances and one database file: the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module Pomoc

    Public ReadOnly Mapa As String = AppDomain.CurrentDomain.BaseDirectory
    Public Const URL As String = "http://localhost:8791/"
    Private burza As Thread

    ' A fresh DorroBexDB.sdf from the shipped schema, and no forms left from an earlier test.
    Public Function NovaBaza(Optional ByVal sql As String = Nothing) As Baza
        Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.InvariantCulture
        Global.SelroRio.My.MyProject.Forms.MainForm = Nothing
        Global.SelroRio.My.MyProject.Forms.PortfolioEditor = Nothing
        File.Delete(Path.Combine(Mapa, "DorroBexDB.sdf"))
        File.WriteAllBytes(Path.Combine(Mapa, "DorroBexDB.sdf"), New Byte() {})
        Dim b As New Baza
        b.ExecuteNQ(File.ReadAllText(Path.Combine(Mapa, "DorroBexDB.sql")))
        b.ExecuteNQ("UPDATE Postavke SET SakrijSplashScreen='1'")
        If sql IsNot Nothing Then b.ExecuteNQ(sql)
        Return b
    End Function

    ' The quote stand-in on this machine, and the URL setting pointed at it.
    Public Sub PokreniBurzu(ByVal b As Baza)
        If burza Is Nothing Then
            burza = New Thread(Sub() Tecaj.Burza.Main({"8791"}))
            burza.IsBackground = True
            burza.Start()
            Thread.Sleep(500)
        End If
        b.ExecuteNQ("UPDATE Postavke SET URL='" & URL & "'")
    End Sub

    ' Starts the program's main window as the compiler's Main does, through its default instance.
    Public Function Pokreni(Optional ByVal odgovor As Action(Of Form) = Nothing, Optional ByVal poruke As List(Of String) = Nothing) As MainForm
        Dim f As MainForm = Global.SelroRio.My.MyProject.Forms.MainForm
        Dim p As List(Of String) = Dijalozi(Sub() f.Show(), odgovor)
        If poruke IsNot Nothing Then poruke.AddRange(p)
        Return f
    End Function

    ' Runs akcija while a timer hands each shown modal form to odgovor (or closes it) and closes each
    ' message box, whose texts are returned: no test waits on a person.
    Public Function Dijalozi(ByVal akcija As Action, Optional ByVal odgovor As Action(Of Form) = Nothing) As List(Of String)
        Dim poruke As New List(Of String)
        Dim uOdgovoru As Boolean = False
        Dim t As New System.Windows.Forms.Timer
        t.Interval = 50
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If f.GetType().Name = "MessageBoxForm" Then
                                       poruke.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                                       f.Close()
                                   ElseIf f.Modal And f.Visible And Not uOdgovoru Then
                                       ' Run outside the tick, so that the timer closes a message box odgovor opens.
                                       uOdgovoru = True
                                       f.BeginInvoke(New Action(Sub()
                                                                    If odgovor Is Nothing Then f.Close() Else odgovor(f)
                                                                    uOdgovoru = False
                                                                End Sub))
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            akcija()
        Finally
            t.Dispose()
        End Try
        Application.DoEvents()
        Return poruke
    End Function

End Module
