Imports System.Net

Namespace SelroRio



    Public Class Dionica

        Public Tiker As String

        Public Kupnja, Prodaja, RazlikaUCijeni As Double

        Public PunoIme As String

        Public ZadnjaCijena As Double

    End Class 'Dionica

    Public Class Dionice

        'Spremanje podataka u bazu podataka
        Protected b As Baza

        'Ako je baza podataka kreirana interno u klasi ili joj je data izvana (po ref)
        Dim bazaInterna As Boolean = False

        Public greska As String = ""

        Public dionice As New Collection

        Public ReadOnly Property BrojDionica() As Integer
            Get
                Return dionice.Count
            End Get
        End Property

        Public Sub New()

        End Sub

        Public Sub New(ByRef ba As Baza)
            bazaInterna = False
            b = ba
        End Sub

        Public Function UcitajSve() As Boolean
            'Cita HTML sa web servera, pretvara ga u dionice i ubacuje ih u bazu

            Dim nizDionica, dionica As String
            Dim arrDionice(), arrTmp() As String

            'Dohvati zadani URL (lista svih podataka)

            Dim daje As New DohvatiURL
            Dim s As New Postavke
            Dim d As Dionica
            ' The setting is joined directly with "lista", so it must already end with the path
            ' separator.
            Dim URL As String = s.Dohvati("URL") & "lista"

            nizDionica = daje.Dohvati(URL)

            ' An empty result means either a failed fetch or an empty page. Returning here skips
            ' the Clear, so entries from the previous load stay in the collection.
            If nizDionica = "" Then
                greska = "UcitajSve: nista nisam dobio s URLa: " & URL
                Return False
            End If

            'Razdvoji rezultate

            dionice.Clear()

            ' A separator at the end yields an empty record, which the two-field check below
            ' drops.
            arrDionice = Split(nizDionica, "-+-")
            For Each dionica In arrDionice

                arrTmp = Split(dionica, "|")

                ' Exactly two fields are required. "ABC|Name" is kept, while "ABC" or "A|B|C" are
                ' skipped silently.
                If UBound(arrTmp) = 1 Then  'OK, primio sam sve sto treba
                    d = New Dionica
                    d.Tiker = arrTmp(0)
                    d.PunoIme = arrTmp(1)
                    dionice.Add(d)
                End If

            Next

            ' True even when no record parsed, so BrojDionica can be 0.
            Return True

        End Function

    End Class 'Dionice

    Public Class DohvatiURL
        'Cita proizvoljni HTML sa web servera i vraca ga

        Public greska As String = ""

        Public Function Dohvati(ByVal url As String) As String
            'Dohvati sve na tom URL-u

            Try

                Dim zahtjev As HttpWebRequest
                Dim odg As HttpWebResponse

                zahtjev = CType(WebRequest.Create(url), HttpWebRequest)
                zahtjev.Method = "GET"
                odg = CType(zahtjev.GetResponse, HttpWebResponse)
                Dim sr As New System.IO.StreamReader(odg.GetResponseStream)
                Dohvati = sr.ReadToEnd
                sr.Close()
                odg.Close()
                zahtjev.Abort()
                greska = ""
            Catch ex As Exception
                ' Any exception becomes an empty string, and the text is kept in greska.
                Dohvati = ""
                greska = "DohvatiHTML: " & ex.Message
            End Try

        End Function

    End Class 'DohvatiURL

End Namespace
