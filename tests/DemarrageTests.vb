''' <summary>
''' Checks the main form right after Ouvrir starts it: it must be visible with five tabs and a tray
''' icon that has an image, and within three seconds its status-bar clock must replace "Horloge"
''' with the current time.
''' </summary>
Public Class DemarrageTests
    <Fact>
    Public Sub Demarrage_ouvre_les_cinq_onglets_et_l_icone()
        SurLeFil(Sub()
                     Dim f = Ouvrir()
                     Assert.True(f.Visible)
                     Assert.Equal(5, f.TabControl1.TabPages.Count)
                     Assert.True(f.NotifyIcon1.Visible)
                     Assert.NotNull(f.NotifyIcon1.Icon)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Horloge_affiche_l_heure_a_chaque_seconde()
        SurLeFil(Sub()
                     Dim f = Ouvrir()
                     Assert.True(Attendre(Function() f.TSSLB_Horloge.Text <> "Horloge", 3))
                     Assert.InRange(Date.Parse(f.TSSLB_Horloge.Text), Now.AddSeconds(-3), Now)
                 End Sub)
    End Sub
End Class
