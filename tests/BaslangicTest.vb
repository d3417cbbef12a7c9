Imports lorvabex

Public Class BaslangicTest

    <Fact>
    Public Sub ProgramAcilir_TablolarKurulur_LisansReddedilir_DemoGosterilir()
        Dim ana = AnaForm()
        Assert.True(File.Exists(mdbYolu))
        For Each tablo In {"kurum", "kurumamirleri", "Ögrenciler", "Ögretmenler", "otoders", "ÖgretmenGörevleri", "Tarihler",
                           "SınavProgramı", "salonlar", "MüdürYardımcıları", "yıllıkgörev", "programaçıklama"}
            TabloKontrol(tablo)
            Assert.True(TblKontrol, tablo)
        Next
        Assert.False(merlifmodülPssw.DemoBoolean)
        Assert.Equal("", UidKodu)
        Assert.True(ana.LBLdemo.Visible)
        Assert.Equal("DEMO", ana.LBLdemo.Text)
    End Sub

End Class
