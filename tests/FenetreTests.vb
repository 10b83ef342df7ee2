Imports Microsoft.Win32

''' <summary>
''' Drives the countdown, stopwatch, settings, autostart, tray menu and popup through their controls
''' on the test thread, waiting on the form's timers with Attendre.
''' </summary>
Public Class FenetreTests
    <Fact>
    Public Sub Compte_a_rebours_decompte_se_remet_a_zero_et_finit_par_une_notification()
        SurLeFil(Sub()
                     Dim f = Ouvrir()
                     ' Only the time of day is expected to count: 1:02:03 must read as 1 h 2 min 3
                     ' s, with two spaces between the parts.
                     f.DTP_CAR.Value = New Date(2012, 7, 10, 1, 2, 3)
                     f.BT_Compte_A_Rebours.PerformClick()
                     Assert.False(f.BT_Compte_A_Rebours.Enabled)
                     Assert.Equal("Temps restant 1 h  2 min  3 secondes", f.LB_Restant.Text)
                     ' Up to three seconds for the timer to take off one second.
                     Assert.True(Attendre(Function() f.LB_Restant.Text = "Temps restant 1 h  2 min  2 secondes", 3))
                     f.BT_CAR_RAZ.PerformClick()
                     Assert.False(f.Timer_compte_a_rebours.Enabled)
                     Assert.Equal("", f.LB_Restant.Text)
                     ' A zero duration must keep the start button disabled; one second enables it.
                     f.DTP_CAR.Value = New Date(2012, 7, 10, 0, 0, 0)
                     Assert.False(f.BT_Compte_A_Rebours.Enabled)
                     f.DTP_CAR.Value = New Date(2012, 7, 10, 0, 0, 1)
                     Assert.True(f.BT_Compte_A_Rebours.Enabled)
                     f.TBAR_CAR.Value = 0
                     ' Declencher calls the protected OnKeyUp, as a real Enter key press on the
                     ' picker does, and that press is expected to start the countdown.
                     Declencher(f.DTP_CAR, "OnKeyUp", New KeyEventArgs(Keys.Enter))
                     Assert.True(f.Timer_compte_a_rebours.Enabled)
                     ' With a delay of 0 and a one-second countdown, the closing popup is awaited
                     ' for up to 4 s, and the start button must be enabled again.
                     Assert.True(Attendre(Function() Popups().Any(), 4))
                     Assert.Equal("Compte à rebours terminé", Popups().Single().LB_Message.Text)
                     Assert.True(f.BT_Compte_A_Rebours.Enabled)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Chronometre_demarre_se_met_en_pause_reprend_et_se_remet_a_zero()
        SurLeFil(Sub()
                     Dim f = Ouvrir()
                     f.BT_Chrono.PerformClick()
                     Assert.Equal("Pause", f.BT_Chrono.Text)
                     Assert.True(Attendre(Function() f.LB_Chrono.Text = "Temps : 0 h  0 min  1 secondes", 3))
                     f.BT_Chrono.PerformClick()
                     Assert.Equal("Continuer", f.BT_Chrono.Text)
                     Assert.False(f.Timer_chrono.Enabled)
                     ' While the stopwatch is paused, setting the picker to 1:30 makes the next
                     ' click resume from that value, shown at once in the label.
                     f.DTP_Chrono.Value = New Date(2012, 7, 10, 0, 1, 30)
                     f.BT_Chrono.PerformClick()
                     Assert.Equal("Temps : 0 h  1 min  30 secondes", f.LB_Chrono.Text)
                     Assert.True(Attendre(Function() f.LB_Chrono.Text = "Temps : 0 h  1 min  31 secondes", 3))
                     ' Reset must restore the "Démarrer" text, stop the timer and set the picker's
                     ' time back to zero.
                     f.BT_Chrono_RAZ.PerformClick()
                     Assert.Equal("Démarrer", f.BT_Chrono.Text)
                     Assert.False(f.Timer_chrono.Enabled)
                     Assert.Equal(TimeSpan.Zero, f.DTP_Chrono.Value.TimeOfDay)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Delais_des_notifications_s_affichent_et_reviennent_par_defaut()
        SurLeFil(Sub()
                     Dim f = Ouvrir()
                     f.TabControl1.SelectedTab = f.TP_Reglages
                     f.TBAR_CAR.Value = 30
                     f.TBAR_Alertes.Value = 45
                     ' Each label shows its slider value followed by " Sec". Both default buttons
                     ' bring it back to 10.
                     Assert.Equal("30 Sec", f.LB_Temps_CAR.Text)
                     Assert.Equal("45 Sec", f.LB_Temps_Alertes.Text)
                     f.BT_Default_CAR.PerformClick()
                     f.BT_Default_Alertes.PerformClick()
                     Assert.Equal("10 Sec", f.LB_Temps_CAR.Text)
                     Assert.Equal("10 Sec", f.LB_Temps_Alertes.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Lancer_au_demarrage_ecrit_puis_retire_la_valeur_Run()
        Const cle = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run"
        SurLeFil(Sub()
                     Try
                         Dim f = Ouvrir()
                         f.CBX_Auto_Start.Checked = True
                         ' The HKCU Run key is where Windows looks for programs to launch at
                         ' logon. A new start must read the checkbox state back from that value.
                         Assert.NotNull(Registry.GetValue(cle, "LorsaVex Alert", Nothing))
                         f = Ouvrir()
                         Assert.True(f.CBX_Auto_Start.Checked)
                         f.CBX_Auto_Start.Checked = False
                         Assert.Null(Registry.GetValue(cle, "LorsaVex Alert", Nothing))
                     Finally
                         ' The Finally removes the value even when an assertion failed.
                         ' CreateSubKey opens the key or creates it, and False keeps DeleteValue
                         ' from throwing when the value is absent.
                         Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Run").DeleteValue("LorsaVex Alert", False)
                     End Try
                 End Sub)
    End Sub

    <Fact>
    Public Sub Menu_de_l_icone_affiche_la_fenetre_cachee_et_quitte()
        SurLeFil(Sub()
                     Dim f = Ouvrir()
                     f.BT_Cacher.PerformClick()
                     Assert.False(f.Visible)
                     ' With keepInvisible set, Visible = True must leave the form hidden, while
                     ' the tray menu's show item must still display it.
                     f.keepInvisible = True
                     f.Visible = True
                     Assert.False(f.Visible)
                     f.AfficherLaFenêtreToolStripMenuItem.PerformClick()
                     Assert.True(f.Visible)
                     f.QuitterToolStripMenuItem.PerformClick()
                     Assert.True(f.IsDisposed)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Notification_monte_puis_se_ferme_apres_son_delai_ou_par_sa_croix()
        SurLeFil(Sub()
                     Dim f = Ouvrir()
                     f.TBAR_CAR.Value = 1
                     f.DTP_CAR.Value = New Date(2012, 7, 10, 0, 0, 1)
                     f.BT_Compte_A_Rebours.PerformClick()
                     Assert.True(Attendre(Function() Popups().Any(), 4))
                     Dim p = Popups().Single()
                     Assert.True(p.IsHandleCreated)
                     ' haut is the Top at which the popup sits flush with the bottom of the
                     ' working area. It must rise there, within 2 px, before Timer_Cache starts,
                     ' with its right edge against the working area.
                     Dim haut = Screen.GetWorkingArea(p).Height - p.Height
                     Assert.True(Attendre(Function() p.Timer_Cache.Enabled, 15))
                     Assert.InRange(p.Top, haut, haut + 2)
                     Assert.Equal(Screen.GetWorkingArea(p).Width - p.Width, p.Left)
                     ' After its one-second delay the popup must close by itself. The 15 s waits
                     ' leave room for the slide.
                     Assert.True(Attendre(Function() p.IsDisposed, 15))
                     ' Going through 2 s and back to 1 s makes the picker report a change, so the
                     ' form takes the one-second duration afresh before the next start.
                     f.DTP_CAR.Value = New Date(2012, 7, 10, 0, 0, 2)
                     f.DTP_CAR.Value = New Date(2012, 7, 10, 0, 0, 1)
                     f.BT_Compte_A_Rebours.PerformClick()
                     Assert.True(Attendre(Function() Popups().Any(), 4))
                     p = Popups().Single()
                     ' OnClick on the cross must close the popup at once, without waiting for the
                     ' delay.
                     Declencher(p.PB_Exit, "OnClick", EventArgs.Empty)
                     Assert.True(p.IsDisposed)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Lien_du_site_ouvre_l_adresse()
        SurLeFil(Sub()
                     ' Four levels up from the test output folder is the folder named stubs.
                     ' Putting it first on PATH makes any program that the link starts be looked
                     ' up there first, and the test only requires that the click throws nothing.
                     Dim stubs = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs"))
                     Environment.SetEnvironmentVariable("PATH", stubs & IO.Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
                     Dim f = Ouvrir()
                     f.TSSLB_Website.PerformClick()
                 End Sub)
    End Sub
End Class
