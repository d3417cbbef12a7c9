' Stand-in for the maker's licence library Pssw (class Pssw.Psw), which can't be had. It holds only the members that
' AnaFrm_Load calls, and it always refuses: it accepts no uid code, so DemoBoolean stays False and the program runs
' as DEMO. No key, file or date makes it accept one.
Namespace Pssw

    Public Class Psw

        Public TarihHatalı As Boolean = True
        Public LsnTarih As Double = 0
        Public SonKulTarih As Double = 0

        ''' <summary>No uid code is ever accepted, whatever the file holds.</summary>
        Public Function UidKodAl(ByVal yol As String) As String
            Return ""
        End Function

        Public Sub BaşTarihAl(ByVal uid As String)
            TarihHatalı = True
        End Sub

        Public Sub SonKullanımKaydet(ByVal yol As String)
        End Sub

        Public Function Lisans1Al(ByVal yol As String) As String
            Return ""
        End Function

        ''' <summary>The expected codes never match what Lisans1Al returns.</summary>
        Public Function DogrulamaKrm(ByVal kod As String, ByVal anahtar As String) As String
            Return "-"
        End Function

        Public Function DogrulamaPrg(ByVal kod As String, ByVal anahtar As String) As String
            Return "-"
        End Function

        Public Sub LisansSil(ByVal yol As String)
            If IO.File.Exists(yol) Then IO.File.Delete(yol)
        End Sub

    End Class

End Namespace
