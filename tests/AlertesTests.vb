Imports System.Threading

''' <summary>
''' Each test runs its body through SurLeFil, so every form lives on the one STA thread. Ouvrir
''' disposes the open forms and builds a new default Form1, so calling it twice on the same dossier
''' acts as a restart of the program over the same data.
''' </summary>
Public Class AlertesTests
    <Fact>
    Public Sub Premier_demarrage_cree_le_profil_de_l_utilisateur_puis_le_reprend_ou_signale_l_echec_une_fois()
        SurLeFil(Sub()
                     Dim dossier = NouveauDossier()
                     Dim f = Ouvrir(dossier)
                     ' Boites holds the titles of the message boxes closed by the watcher timer
                     ' since the last Ouvrir, which empties it.
                     Assert.Contains("Nouveau profil créé", Boites)
                     Assert.Equal(Environment.UserName, f.LB_User.Text)
                     Assert.Equal("Profils (1)", f.TP_Profils.Text)
                     Assert.Equal(Environment.UserName, f.LV_Liste_Profils.Items(0).SubItems(1).Text)
                     f = Ouvrir(dossier)
                     ' On the second start the profile row already exists, so no box may appear.
                     Assert.Empty(Boites)
                     Assert.Equal("Profils (1)", f.TP_Profils.Text)
                     ' Emptying profils makes the next start try the creation again. The trigger
                     ' aborts every insert into that table, so the creation fails, and Single
                     ' checks that only one box reports it.
                     Base(dossier, "DELETE FROM profils; CREATE TRIGGER refus BEFORE INSERT ON profils BEGIN SELECT RAISE(ABORT, 'lecture seule'); END")
                     f = Ouvrir(dossier)
                     Assert.Equal("Nouveau profil non créé", Boites.Single())
                 End Sub)
    End Sub

    <Fact>
    Public Sub Reglages_enregistres_dans_le_profil_reviennent_au_demarrage_suivant()
        SurLeFil(Sub()
                     Dim dossier = NouveauDossier()
                     Dim f = Ouvrir(dossier)
                     Assert.True(f.CBX_Sound.Checked)
                     f.TabControl1.SelectedTab = f.TP_Reglages
                     f.TBAR_Alertes.Value = 20
                     f.TBAR_CAR.Value = 30
                     f.BT_Save_Reglages.PerformClick()
                     Assert.Contains("Paramètres sauvegardés", Boites)
                     ' Unchecking the sound box is expected to save on its own, which is why the
                     ' title must now appear twice.
                     f.CBX_Sound.Checked = False
                     Assert.Equal(2, Boites.Where(Function(titre) titre = "Paramètres sauvegardés").Count())
                     ' The new start reads the settings back from the profile, and no box is
                     ' expected because the profile exists.
                     f = Ouvrir(dossier)
                     Assert.Empty(Boites)
                     Assert.Equal(20, f.TBAR_Alertes.Value)
                     Assert.Equal(30, f.TBAR_CAR.Value)
                     Assert.False(f.CBX_Sound.Checked)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Ajouter_une_alerte_la_liste_dans_les_alertes_actives()
        SurLeFil(Sub()
                     ' Without a dossier, Ouvrir uses a fresh temporary folder, so no alert is
                     ' left over from another test.
                     Dim f = Ouvrir()
                     ' An hour ahead keeps the alert active while the assertions run.
                     Ajouter(f, Now.AddHours(1), "Réunion")
                     Assert.Contains("Alerte ajoutée", Boites)
                     Assert.Equal("Alertes actives (1)", f.TP_Liste_Actif.Text)
                     Assert.Equal("Réunion", f.LV_Liste_Alertes.Items(0).SubItems(3).Text)
                     Assert.Equal("", f.TB_Message.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Ajouter_refuse_une_heure_passee_un_message_vide_ou_une_base_qui_refuse_sans_rien_ecrire()
        SurLeFil(Sub()
                     Dim dossier = NouveauDossier()
                     Dim f = Ouvrir(dossier)
                     ' A time one minute in the past is rejected, and the typed message must stay
                     ' in the box.
                     Ajouter(f, Now.AddMinutes(-1), "Trop tard")
                     Assert.Contains("Erreur date incorrect", Boites)
                     Assert.Equal("Trop tard", f.TB_Message.Text)
                     Ajouter(f, Now.AddHours(1), "")
                     Assert.Contains("Message vide", Boites)
                     ' From here on, the trigger makes every insert into alertes abort.
                     Base(dossier, "CREATE TRIGGER refus BEFORE INSERT ON alertes BEGIN SELECT RAISE(ABORT, 'lecture seule'); END")
                     Ajouter(f, Now.AddHours(1), "Refusée")
                     ' DoesNotContain on a list compares whole titles, so only a box titled
                     ' exactly "Erreur" fails this. The restart below shows zero in both lists,
                     ' which proves that none of the three attempts wrote a row.
                     Assert.DoesNotContain("Erreur", Boites)
                     f = Ouvrir(dossier)
                     Assert.Equal("Alertes actives (0)", f.TP_Liste_Actif.Text)
                     Assert.Equal("Alertes expirées (0)", f.TP_Liste_Expire.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Editer_une_alerte_expiree_la_rend_active_et_Annuler_ne_change_rien()
        SurLeFil(Sub()
                     Dim f = Ouvrir()
                     ' Two seconds ahead, then Attendre pumps messages so the form's timers run
                     ' until the alert moves to the expired list (default wait 5 s).
                     Ajouter(f, Now.AddSeconds(2), "Avant")
                     Assert.True(Attendre(Function() f.LV_Liste_Alertes_Expirer.Items.Count = 1))
                     ' Tab index 2 is the expired list. The edit menu is expected to act on the
                     ' focused item and to switch back to tab 0, where the fields are.
                     f.TabControl1.SelectedIndex = 2
                     f.LV_Liste_Alertes_Expirer.Items(0).Focused = True
                     f.EditerToolStripMenuItem.PerformClick()
                     Assert.Equal(0, f.TabControl1.SelectedIndex)
                     Assert.Equal("Avant", f.TB_Message.Text)
                     Dim demain = Now.AddDays(1)
                     ' Only the date moves to tomorrow; DTP_heure keeps the old time, so the
                     ' edited alert falls in the future and must count as active again.
                     f.DTP_date.Value = demain.Date
                     f.TB_Message.Text = "Après"
                     f.BT_Modif_Alert.PerformClick()
                     Assert.Contains("Alerte modifiée", Boites)
                     Assert.Equal("Alertes actives (1)", f.TP_Liste_Actif.Text)
                     Assert.Equal("Alertes expirées (0)", f.TP_Liste_Expire.Text)
                     Assert.Equal("Après", f.LV_Liste_Alertes.Items(0).SubItems(3).Text)
                     Assert.Equal(demain.Date, Date.Parse(f.LV_Liste_Alertes.Items(0).SubItems(1).Text))
                     ' Editing the now active alert from tab 1 and then cancelling must swap the
                     ' buttons back, clear the message and leave the stored text unchanged.
                     f.TabControl1.SelectedIndex = 1
                     f.LV_Liste_Alertes.Items(0).Focused = True
                     f.EditerToolStripMenuItem.PerformClick()
                     Assert.True(f.BT_Annuler_modif.Visible)
                     f.BT_Annuler_modif.PerformClick()
                     Assert.True(f.BT_Add_Alert.Visible)
                     Assert.False(f.BT_Modif_Alert.Visible)
                     Assert.Equal("", f.TB_Message.Text)
                     Assert.Equal("Après", f.LV_Liste_Alertes.Items(0).SubItems(3).Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Supprimer_retire_l_alerte_seulement_apres_confirmation()
        SurLeFil(Sub()
                     Dim f = Ouvrir()
                     Ajouter(f, Now.AddHours(1), "A effacer")
                     f.TabControl1.SelectedIndex = 1
                     f.LV_Liste_Alertes.Items(0).Focused = True
                     ' Reponse is the answer the watcher gives to every message box, so No turns
                     ' down the delete confirmation and the item must stay.
                     Reponse = DialogResult.No
                     f.SupprimerToolStripMenuItem.PerformClick()
                     Assert.Equal(1, f.LV_Liste_Alertes.Items.Count)
                     Reponse = DialogResult.Yes
                     f.SupprimerToolStripMenuItem.PerformClick()
                     Assert.Contains("Suppresion effectuée", Boites)
                     Assert.Empty(f.LV_Liste_Alertes.Items)
                     Assert.Equal("Alertes actives (0)", f.TP_Liste_Actif.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Alerte_arrivee_a_son_heure_s_affiche_et_devient_finie()
        SurLeFil(Sub()
                     Dim f = Ouvrir()
                     ' A slider value of 20 is expected to give the popup a Timer_Cache interval
                     ' of 20000 ms, that is, seconds times 1000.
                     f.TBAR_Alertes.Value = 20
                     Ajouter(f, Now.AddSeconds(2), "Appeler")
                     Assert.True(Attendre(Function() f.LV_Liste_Alertes_Expirer.Items.Count = 1))
                     Assert.Empty(f.LV_Liste_Alertes.Items)
                     Assert.Equal("Finie", f.LV_Liste_Alertes_Expirer.Items(0).SubItems(4).Text)
                     Dim p = Popups().Single()
                     Assert.Equal("Alerte - Notification", p.LB_Titre.Text)
                     Assert.Equal("Appeler", p.LB_Message.Text)
                     Assert.Equal(20000, p.Timer_Cache.Interval)
                     ' With a delay of 0 the second alert must still fall due and reach the
                     ' expired list.
                     f.TBAR_Alertes.Value = 0
                     Ajouter(f, Now.AddSeconds(2), "Rappeler")
                     Assert.True(Attendre(Function() f.LV_Liste_Alertes_Expirer.Items.Count = 2))
                 End Sub)
    End Sub

    <Fact>
    Public Sub Alerte_passee_programme_ferme_est_ratee_au_demarrage_et_les_comptes_suivent_les_listes()
        SurLeFil(Sub()
                     Dim dossier = NouveauDossier()
                     Dim f = Ouvrir(dossier)
                     Ajouter(f, Now.AddSeconds(2), "Ratée")
                     Ajouter(f, Now.AddDays(1), "Demain")
                     ' Disposing the form stops its timers before the two-second alert is due. The
                     ' 2.5 s sleep then puts that alert in the past, as if the program had been
                     ' closed.
                     f.Dispose()
                     Thread.Sleep(2500)
                     ' With updates on alertes refused, the test expects no missed-alert popup on
                     ' this start.
                     Base(dossier, "CREATE TRIGGER refus BEFORE UPDATE ON alertes BEGIN SELECT RAISE(ABORT, 'lecture seule'); END")
                     f = Ouvrir(dossier)
                     Assert.Empty(Popups())
                     ' Once the trigger is dropped, the next start is expected to file the missed
                     ' alert under expired and show one popup titled as missed.
                     Base(dossier, "DROP TRIGGER refus")
                     f = Ouvrir(dossier)
                     Assert.Equal("Alertes actives (1)", f.TP_Liste_Actif.Text)
                     Assert.Equal("Alertes expirées (1)", f.TP_Liste_Expire.Text)
                     Assert.Equal("Demain", f.LV_Liste_Alertes.Items(0).SubItems(3).Text)
                     Assert.Equal("Ratée", f.LV_Liste_Alertes_Expirer.Items(0).SubItems(4).Text)
                     Assert.Equal("Alerte ratée - Notification", Popups().Single().LB_Titre.Text)
                 End Sub)
    End Sub
End Class
