' Stand-in for the quote service that the URL setting names: an HttpListener on localhost at the
' port given on the command line, answering from the data file named after it, or else dionice.txt
' beside the program, one ticker a line: ticker|full name|buy|sell|change|last price. The file is
' read at each request.
'   <URL>lista   -> "TIKER|Full name" records joined by "-+-"
'   <URL>TIKER   -> six "|" fields, buy, sell, change and last price in fields 1, 2, 3 and 5
Imports System.IO
Imports System.Net
Imports System.Text

Public Module Burza

    Private datoteka As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "dionice.txt")

    Public Sub Main(ByVal args() As String)
        If args.Length > 1 Then datoteka = args(1)
        Dim slusatelj As New HttpListener
        slusatelj.Prefixes.Add("http://localhost:" & args(0) & "/")
        slusatelj.Start()
        Do
            Dim kontekst As HttpListenerContext = slusatelj.GetContext()
            Dim zahtjev As String = kontekst.Request.Url.AbsolutePath.TrimStart("/"c)
            Dim odgovor As String = Odgovori(zahtjev)
            If odgovor Is Nothing Then
                kontekst.Response.StatusCode = 404
                odgovor = ""
            End If
            Dim bajtovi() As Byte = Encoding.UTF8.GetBytes(odgovor)
            kontekst.Response.ContentType = "text/plain; charset=utf-8"
            kontekst.Response.OutputStream.Write(bajtovi, 0, bajtovi.Length)
            kontekst.Response.Close()
        Loop
    End Sub

    ' Nothing for an unknown ticker.
    Public Function Odgovori(ByVal zahtjev As String) As String
        Dim lista As New List(Of String)
        For Each linija As String In File.ReadAllLines(datoteka)
            Dim f() As String = linija.Split("|"c)
            If f.Length <> 6 Then Continue For
            lista.Add(f(0) & "|" & f(1))
            If String.Equals(f(0), zahtjev, StringComparison.OrdinalIgnoreCase) Then
                Return String.Join("|", f(0), f(2), f(3), f(4), f(1), f(5))
            End If
        Next
        If zahtjev = "lista" Then Return String.Join("-+-", lista)
        Return Nothing
    End Function

End Module
