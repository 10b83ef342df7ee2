' Runs a desktop reminder tool for the signed-in Windows user, with alerts and profile settings
' kept in a Jet database, plus a countdown, a stopwatch and a start-with-Windows option.
' Form1_Load copies the database into place and sets the connection string. liste_profils then
' finds or creates the user's profile, which sets profil_id, and only after that does
' MAJ_liste_alertes load that profile's alerts. On each tick of Timer_Verif_date, due alerts are
' shown in notif windows, and desactiver_alerte records their new status and reloads the lists.
' Every database method shares the one connection con and the dataset ds, opening con just around
' its own command and closing it again, including in its Catch.
Imports Microsoft.Win32
Imports System.Data.OleDb
Imports System.Media

Public Class Form1
    ''' <summary>
    ''' Set to True only at the end of Form1_Load. BT_Save_Reglages_Click writes nothing while it is
    ''' False, so the sound box that liste_profils ticks during loading does not trigger a save
    ''' through CBX_Sound_CheckedChanged.
    ''' </summary>
    Dim config_charger As Boolean
    ''' <summary>
    ''' Reference time for every "is it due" test. It is refreshed on each verification tick and
    ''' once in Form1_Load. MAJ_liste_alertes and the add and modify checks compare against this
    ''' stored value, not against Now.
    ''' </summary>
    Dim maintenant As Date
    Dim bdd_mdp As String
    ''' <summary>
    ''' The one connection used by all queries. Each user of it opens it and closes it around a
    ''' single command, and every Catch closes it, so the next Open does not fail on a connection
    ''' left open.
    ''' </summary>
    Dim con As OleDbConnection
    Dim connection_String_bdd As String
    ''' <summary>
    ''' Shared dataset; each query fills its own named table. ds.Clear empties the rows of every
    ''' table before a refill, because Fill on an existing table adds its rows to the ones already
    ''' there.
    ''' </summary>
    Dim ds As DataSet
    Dim da As OleDbDataAdapter
    Dim sql As String
    ''' <summary>
    ''' Row index for the loop in MAJ_liste_alertes. liste_profils resets it but walks with its own
    ''' counter.
    ''' </summary>
    Dim compteur As Integer
    Dim nbr_lignes As Integer
    Dim date_actuelle_Jour As Integer
    Dim date_actuelle_Mois As Integer
    Dim date_actuelle_Annee As Integer
    Dim date_actuelle_Heure As Integer
    Dim date_actuelle_Minute As Integer
    Dim date_actuelle_Seconde As Integer
    ''' <summary>
    ''' Set to True by liste_profils when a profile name matches the user. It is never set back to
    ''' False in this form, so once a profile is found no further profile is created.
    ''' </summary>
    Dim profil_trouver As Boolean

    ''' <summary>
    ''' Grows by one slot for each missed-alert window, which keeps a reference to every such window
    ''' that has been shown. compteur_ratee is both the count and the next free index.
    ''' </summary>
    Dim notifications() As notif
    Dim notif_compteur
    ''' <summary>
    ''' Text of the countdown's starting duration, such as "1 h 2 min 5 sec". It is built at start
    ''' and reused in the end notification after the numbers have been reset.
    ''' </summary>
    Dim temps_defini
    Dim compteur_ratee As Integer
    Dim reatrd_Signaler As Object
    ''' <summary>
    ''' Parts of the date and time pickers, cached by their ValueChanged handlers. Adding and
    ''' modifying build the alert's moment from these values, not from the pickers directly.
    ''' </summary>
    Dim date_select_jour As Integer
    Dim date_select_mois As Integer
    Dim date_select_annee As Integer
    Dim date_select_Heure As Integer
    Dim date_select_minute As Integer
    Dim date_select_seconde As Integer
    ''' <summary>
    ''' Id of the alert picked for editing or deletion, read from the focused list item's Tag. The
    ''' modify UPDATE uses it in its WHERE clause, and it is set back to Nothing (0) on cancel.
    ''' </summary>
    Dim alerte_selectionnee As Integer
    ''' <summary>
    ''' Id of the current user's profile. Every alert query filters on it, and it stays 0 until
    ''' liste_profils finds the matching row.
    ''' </summary>
    Dim profil_id As Integer
    ''' <summary>
    ''' Number of active alerts counted by the last complete list rebuild.
    ''' </summary>
    Dim nbr_alertes As Integer

    Dim reste
    ''' <summary>
    ''' Seconds left on the countdown. It is decremented once per tick and split into hours, minutes
    ''' and seconds for display.
    ''' </summary>
    Dim temps_restant As Integer
    ''' <summary>
    ''' These three hold seconds, not counts: 2 h gives 7200 and 3 min gives 180. They are summed
    ''' into temps_restant.
    ''' </summary>
    Dim temps_Heures As Integer
    Dim temps_Minutes As Integer
    Dim temps_Secondes As Integer
    Dim restant_h As Integer
    Dim restant_m As Integer
    Dim restant_s As Integer

    Dim chrono_reste
    ''' <summary>
    ''' Elapsed stopwatch seconds. BT_Chrono_Click reads the value back from the picker, and each
    ''' tick adds one.
    ''' </summary>
    Dim temps_chrono As Integer
    Dim chrono_temps_Heures As Integer
    Dim chrono_temps_Minutes As Integer
    Dim chrono_temps_Secondes As Integer


    ''' <summary>
    ''' While True, SetVisibleCore turns every request to show the form into a hide. The tray menu
    ''' items clear it before showing the window.
    ''' </summary>
    Public keepInvisible As Boolean

    ''' <summary>
    ''' The verification timer's handler has no Handles clause, so it is wired here. Adding Handles
    ''' as well would make it run twice per tick.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler Timer_Verif_date.Tick, AddressOf Timer_Verif_date_Tick
    End Sub

    ''' <summary>
    ''' Runs every second: refreshes maintenant and the clock, then shows the first active alert
    ''' whose time has come and marks it as finished. desactiver_alerte rebuilds the list, so the
    ''' loop stops there.
    ''' </summary>
    Private Sub Timer_Verif_date_Tick(sender As Object, e As EventArgs)
        maintenant = Now
        date_actuelle_Jour = maintenant.Day
        date_actuelle_Mois = maintenant.Month
        date_actuelle_Annee = maintenant.Year
        date_actuelle_Heure = maintenant.Hour
        date_actuelle_Minute = maintenant.Minute
        date_actuelle_Seconde = maintenant.Second
        TSSLB_Horloge.Text = maintenant.ToString()
        For Each alerte As ListViewItem In LV_Liste_Alertes.Items
            ' Columns 1 and 2 hold the alert's date and time as text, as MAJ_liste_alertes read
            ' them from the database. They are parsed back with the current culture.
            Dim date_alerte As Date = Date.Parse(alerte.SubItems(1).Text)
            Dim heure_alerte As Date = Date.Parse(alerte.SubItems(2).Text)
            ' The result combines the date part of the date column with only the time of day of
            ' the time column. For example, a time of 14:30:00 on the alert's day fires on the
            ' first tick at or after 14:30:00 that day.
            If System.DateTime.Compare(maintenant, date_alerte.Date + heure_alerte.TimeOfDay) >= 0 Then
                Dim notifier As New notif
                ' TBAR_Alertes is in seconds while Interval is in milliseconds. A value of 5 gives
                ' 5000, and 0 is raised to 1 because Interval must be above 0.
                notifier.Timer_Cache.Interval = Math.Max(TBAR_Alertes.Value * 1000, 1)
                notifier.LB_Date.Text = alerte.SubItems(1).Text
                notifier.LB_Heure.Text = alerte.SubItems(2).Text
                notifier.LB_Message.Text = alerte.SubItems(3).Text
                notifier.Show()
                ' Status 0 makes the alert appear as "Finie" in the expired list after the reload.
                ' The item's Tag holds the id as text, which is converted to Integer by the call.
                ' One alert fires per tick, and others that are due wait for the following ticks.
                desactiver_alerte(0, alerte.Tag, date_alerte, heure_alerte, alerte.SubItems(3).Text)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Only hides the window. The form and its timers keep running, and the tray menu can show it
    ''' again.
    ''' </summary>
    Private Sub BT_Cacher_Click(sender As Object, e As EventArgs) Handles BT_Cacher.Click
        Me.Hide()
    End Sub
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MaximizeBox = False
        ' Makes the box match the registry. If this changes the box's state,
        ' CBX_Auto_Start_CheckedChanged runs and writes or deletes the Run value again.
        If Detect_run_Reg_Key() = True Then
            CBX_Auto_Start.Checked = True
        Else
            CBX_Auto_Start.Checked = False
        End If
        ' The empty database shipped in the resources is copied to the user's data folder on first start.
        Dim dossier_bdd As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), My.Application.Info.AssemblyName)
        Dim fichier_bdd As String = IO.Path.Combine(dossier_bdd, "alertes.mdb")
        If Not IO.File.Exists(fichier_bdd) Then
            IO.Directory.CreateDirectory(dossier_bdd)
            IO.File.WriteAllBytes(fichier_bdd, My.Resources.alertes)
        End If
        ' Jet 4.0 provider for the .mdb file in the user's application data folder. Every method
        ' sets or reuses this string before opening con.
        connection_String_bdd = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & fichier_bdd
        con = New OleDbConnection
        ds = New DataSet
        ' Must come before MAJ_liste_alertes, which compares every active alert with this value to
        ' decide between active and missed.
        maintenant = Now
        ' Profiles are loaded before alerts because the alert query filters on profil_id, which
        ' liste_profils sets. config_charger is raised only afterwards, so the settings applied
        ' here are not saved back.
        liste_profils()
        MAJ_liste_alertes()
        config_charger = True
        ' These calls seed date_select_* from the pickers' initial values, which have not gone
        ' through a change event yet. Without them an immediate add would build its date from
        ' zeros and fail.
        DTP_date_ValueChanged(Nothing, Nothing)
        DTP_heure_ValueChanged(Nothing, Nothing)
    End Sub
#Region "Onglet 1"
    ''' <summary>
    ''' Enter in the picker starts the countdown just like the button does.
    ''' </summary>
    Private Sub DTP_CAR_KeyUp(sender As Object, e As KeyEventArgs) Handles DTP_CAR.KeyUp
        If e.KeyCode = Keys.Enter Then
            BT_Compte_A_Rebours_Click(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' The picker's time becomes a number of seconds: 1 h 2 min 5 s gives 3600 + 120 + 5 = 3725.
    ''' The picker and the button are disabled so the duration cannot change while the countdown
    ''' runs, and the end branch or BT_RAZ_Click enables them again.
    ''' </summary>
    Private Sub BT_Compte_A_Rebours_Click(sender As Object, e As EventArgs) Handles BT_Compte_A_Rebours.Click
        DTP_CAR.Enabled = False
        BT_Compte_A_Rebours.Enabled = False
        temps_Heures = TimeSpan.FromHours(DTP_CAR.Value.Hour).TotalSeconds
        temps_Minutes = TimeSpan.FromMinutes(DTP_CAR.Value.Minute).TotalSeconds
        temps_Secondes = DTP_CAR.Value.Second

        temps_defini = DTP_CAR.Value.Hour & " h " & DTP_CAR.Value.Minute & " min " & DTP_CAR.Value.Second & " sec"
        temps_restant = temps_Heures + temps_Minutes + temps_Secondes
        LB_Restant.Text = "Temps restant " & DTP_CAR.Value.Hour & " h  " & DTP_CAR.Value.Minute & " min  " & temps_Secondes & " secondes"
        LB_Restant.Visible = True
        Timer_compte_a_rebours.Enabled = True
    End Sub

    ''' <summary>
    ''' Each tick removes one second and splits the rest. For example, 3725 becomes 3724, which is 1
    ''' h, then 124 \ 60 = 2 min, and 4 s remain. With a zero duration the first tick goes straight
    ''' to the end branch.
    ''' </summary>
    Private Sub Timer_compte_a_rebours_Tick(sender As Object, e As EventArgs) Handles Timer_compte_a_rebours.Tick
        If temps_restant >= 1 Then
            restant_h = 0
            restant_m = 0
            restant_s = 0
            reste = 0
            temps_restant = temps_restant - 1
            restant_h = temps_restant \ 3600
            reste = temps_restant Mod 3600
            restant_m = reste \ 60
            reste = reste Mod 60
            restant_s = reste
            ' The fixed date is irrelevant because the picker shows only the time. Setting Value
            ' fires DTP_CAR_ValueChanged, which leaves the start button disabled while this timer
            ' is enabled.
            DTP_CAR.Value = New Date(2012, 7, 10, restant_h, restant_m, restant_s)
            LB_Restant.Text = "Temps restant " & restant_h & " h  " & restant_m & " min  " & restant_s & " secondes"
        Else


            ' The countdown has reached zero. Everything is reset, but temps_defini still holds
            ' the starting text used in the notification below.
            Timer_compte_a_rebours.Enabled = False
            DTP_CAR.Enabled = True
            BT_Compte_A_Rebours.Enabled = True
            reste = 0
            temps_restant = 0
            temps_Heures = 0
            temps_Minutes = 0
            temps_Secondes = 0
            restant_h = 0
            restant_m = 0
            restant_s = 0
            LB_Restant.Text = Nothing

            Dim notifier As New notif
            ' TBAR_CAR is in seconds (0–60 in the designer) and Interval is in milliseconds, so
            ' the default 10 gives 10000. Interval must be above 0, so 0 s gives 1 ms.
            notifier.Timer_Cache.Interval = Math.Max(TBAR_CAR.Value * 1000, 1)
            notifier.LB_Titre.Text = "Compte à rebours - Notification"
            ' The notif window is reused without its date line. The time title carries the elapsed
            ' duration, and the message says the countdown ended.
            notifier.LB_Date.Visible = False
            notifier.LB_Date_Titre.Visible = False
            notifier.LB_Heure.Visible = False
            notifier.LB_Heure_Titre.Text = "Temps écoulé : " & temps_defini
            notifier.LB_Message.Text = "Compte à rebours terminé"
            notifier.Show()
        End If
    End Sub

    ''' <summary>
    ''' Stops the countdown early. The picker keeps the remaining time it last showed, so starting
    ''' again resumes from that value.
    ''' </summary>
    Private Sub BT_RAZ_Click(sender As Object, e As EventArgs) Handles BT_CAR_RAZ.Click
        Timer_compte_a_rebours.Enabled = False
        DTP_CAR.Enabled = True
        reste = 0
        temps_restant = 0
        temps_Heures = 0
        temps_Minutes = 0
        temps_Secondes = 0
        restant_h = 0
        restant_m = 0
        restant_s = 0
        LB_Restant.Text = Nothing
        ' The start button comes back as it does when the picker changes.
        DTP_CAR_ValueChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' A zero duration disables the start button. A non-zero one enables it only when no countdown
    ''' is running, because each tick changes Value and fires this handler.
    ''' </summary>
    Private Sub DTP_CAR_ValueChanged(sender As Object, e As EventArgs) Handles DTP_CAR.ValueChanged
        If DTP_CAR.Value.Hour = 0 And DTP_CAR.Value.Minute = 0 And DTP_CAR.Value.Second = 0 Then
            BT_Compte_A_Rebours.Enabled = False
        Else
            If Not Timer_compte_a_rebours.Enabled Then
                BT_Compte_A_Rebours.Enabled = True
            End If
        End If
    End Sub


    ''' <summary>
    ''' A left click shows the remaining countdown text in a balloon with a 2000 ms timeout, and
    ''' only while the countdown is running.
    ''' </summary>
    Private Sub NotifyIcon1_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If Timer_compte_a_rebours.Enabled Then
                NotifyIcon1.BalloonTipText = LB_Restant.Text
                NotifyIcon1.ShowBalloonTip(2000)
            End If
        End If
    End Sub

    Private Sub AfficherLaFenêtreToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AfficherLaFenêtreToolStripMenuItem.Click
        ' Cleared first, otherwise SetVisibleCore would keep forcing the window hidden.
        keepInvisible = False
        Me.Visible = True
    End Sub

    Private Sub QuitterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QuitterToolStripMenuItem.Click
        ' Clears keepInvisible and shows the window in the same way before closing it.
        keepInvisible = False
        Me.Visible = True
        Me.Close()
    End Sub
#End Region

#Region "Onglet 2"
    ''' <summary>
    ''' Puts the pickers on the current date and time. Setting Value fires the ValueChanged
    ''' handlers, which refresh date_select_*. It returns Nothing and is used as a procedure.
    ''' </summary>
    Function aujourdhui()
        DTP_date.Value = New Date(Today.Year, Today.Month, Today.Day)
        DTP_heure.Value = New Date(Today.Year, Today.Month, Today.Day, TimeOfDay.Hour, TimeOfDay.Minute, TimeOfDay.Second)
        Return Nothing
    End Function

    Private Sub PB_MAJ_Date_Click(sender As Object, e As EventArgs) Handles PB_MAJ_Date.Click
        aujourdhui()
    End Sub
    ''' <summary>
    ''' Empties the add and modify form after an add, modify, delete or cancel.
    ''' </summary>
    Function RAZ_Form_Ajout_Modif()
        aujourdhui()
        TB_Message.Text = Nothing
        Return Nothing
    End Function
    ''' <summary>
    ''' Keeps the day, month and year that add and modify read.
    ''' </summary>
    Private Sub DTP_date_ValueChanged(sender As Object, e As EventArgs) Handles DTP_date.ValueChanged
        date_select_jour = DTP_date.Value.Day
        date_select_mois = DTP_date.Value.Month
        date_select_annee = DTP_date.Value.Year
    End Sub

    ''' <summary>
    ''' Keeps the hour, minute and second that add and modify read.
    ''' </summary>
    Private Sub DTP_heure_ValueChanged(sender As Object, e As EventArgs) Handles DTP_heure.ValueChanged
        date_select_Heure = DTP_heure.Value.Hour
        date_select_minute = DTP_heure.Value.Minute
        date_select_seconde = DTP_heure.Value.Second
    End Sub

#End Region

#Region "Onglet 3"
    Private Sub BT_MAJ_Liste_Click(sender As Object, e As EventArgs) Handles BT_MAJ_Liste.Click
        MAJ_liste_alertes()
    End Sub
    Private Sub BT_MAJ_Liste_Expirer_Click(sender As Object, e As EventArgs) Handles BT_MAJ_Liste_Expirer.Click
        MAJ_liste_alertes()
    End Sub

    ''' <summary>
    ''' Rebuilds both alert lists from every alert row of the current profile, ordered by id. An
    ''' active alert (status 1) still in the future goes to the active list. An active one already
    ''' past maintenant is handed to desactiver_alerte as missed. Every other status goes to the
    ''' expired list with a text label. The tab titles then show the counts, with expired taken as
    ''' total rows minus active.
    ''' </summary>
    Function MAJ_liste_alertes()
        Try
            compteur = 0
            nbr_lignes = 0
            LV_Liste_Alertes.Items.Clear()
            LV_Liste_Alertes_Expirer.Items.Clear()
            ' Removes rows left from earlier fills before this table is filled again.
            ds.Clear()
            con.ConnectionString = connection_String_bdd
            con.Open()
            ' The WHERE clause on a profils column keeps only alerts whose profile row exists and
            ' is the current one.
            sql = "SELECT * FROM (alertes LEFT JOIN profils ON profils.profils_id = alertes.alertes_profil) WHERE profils.profils_id=" & profil_id & " ORDER BY alertes.alertes_id ASC"
            da = New OleDbDataAdapter(sql, con)
            da.Fill(ds, "Liste alertes")
            con.Close()
            nbr_lignes = ds.Tables("Liste alertes").Rows.Count
            ' ligne has five slots and ligne_expire six, but only the first four or five are
            ' filled. The ListViewItem takes them as its column texts, and both arrays are fresh
            ' for each row.
            Dim ligne(4) As String
            Dim ligne_expire(5) As String
            Dim compteur_actif As Integer = 0
            Dim id
            Dim date_alerte
            Dim heure_alerte
            Dim msg_alerte
            Dim Status
            Dim profil


            Do While compteur < nbr_lignes
                'On boucle sur les alertes du profil connecté
                id = Trim(ds.Tables("Liste alertes").Rows(compteur)("alertes_id"))
                date_alerte = Trim(ds.Tables("Liste alertes").Rows(compteur)("alertes_date"))
                heure_alerte = Trim(ds.Tables("Liste alertes").Rows(compteur)("alertes_heure"))
                msg_alerte = Trim(ds.Tables("Liste alertes").Rows(compteur)("alertes_msg"))
                Status = Trim(ds.Tables("Liste alertes").Rows(compteur)("alertes_status"))
                profil = Trim(ds.Tables("Liste alertes").Rows(compteur)("alertes_profil"))
                ' Status 1 is active, and add and modify always write 1. Status 0 is finished, and
                ' 2 is missed.
                If Status = 1 Then
                    Dim date_convertie As Date = Date.Parse(date_alerte)
                    Dim heure_convertie As Date = Date.Parse(heure_alerte)
                    ' Date from the date column plus time from the time column. For example, a
                    ' time of 08:15:00 becomes 08:15:00 on the alert's own day.
                    Dim date_combine As Date = New Date(date_convertie.Year, date_convertie.Month, date_convertie.Day, heure_convertie.Hour, heure_convertie.Minute, heure_convertie.Second)
                    'Comparaison entre la date actuelle et la date de l'alerte.
                    Dim compare As Integer
                    compare = System.DateTime.Compare(maintenant, date_combine)
                    ' Only a moment strictly after maintenant stays active. One equal to it counts
                    ' as past, just as the tick's ">= 0" test treats it as due.
                    If compare < 0 Then
                        ligne(0) = id
                        ligne(1) = date_alerte
                        ligne(2) = heure_alerte
                        ligne(3) = msg_alerte
                        Dim Elements_Ligne As New ListViewItem(ligne)
                        Elements_Ligne.Tag = id
                        LV_Liste_Alertes.Items.Add(Elements_Ligne)
                        compteur_actif = compteur_actif + 1
                    Else
                        ' Cleared before the nested reload, which sets it again from its own
                        ' count.
                        nbr_alertes = 0
                        ' Status 2 marks the alert as missed. desactiver_alerte then calls
                        ' MAJ_liste_alertes again, which rebuilds both lists and the counts from
                        ' all rows, so this pass stops here.
                        desactiver_alerte(2, id, date_convertie, heure_convertie, msg_alerte)
                        Return Nothing
                    End If
                Else
                    'Gestion liste d'alertes expirer
                    ligne_expire(0) = id
                    ligne_expire(1) = date_alerte
                    ligne_expire(2) = heure_alerte
                    ligne_expire(3) = msg_alerte
                    If Status = 0 Then
                        ligne_expire(4) = "Finie"
                    ElseIf Status = 2 Then
                        ligne_expire(4) = "Ratée"
                    Else
                        ligne_expire(4) = "Inconnu"
                    End If
                    Dim Elements_Ligne_Expire As New ListViewItem(ligne_expire)
                    Elements_Ligne_Expire.Tag = id
                    LV_Liste_Alertes_Expirer.Items.Add(Elements_Ligne_Expire)
                End If
                ReDim ligne(4)
                ReDim ligne_expire(5)
                compteur = compteur + 1
            Loop
            ' Reached only when no missed alert cut the pass short.
            nbr_alertes = compteur_actif
            Me.TP_Liste_Actif.Text = "Alertes actives (" & compteur_actif & ")"
            Me.TP_Liste_Expire.Text = "Alertes expirées (" & nbr_lignes - compteur_actif & ")"
        Catch ex As Exception
            con.Close()
            MsgBox("Erreur lors de la mise à jour de la liste des alertes", MsgBoxStyle.Critical, "Erreur")
        End Try
        ' Shows the part of the Windows account name after the backslash, which is the same text
        ' liste_profils matches profiles against. It runs even after an error.
        LB_User.Text = My.User.Name.Split("\")(1)
        Return Nothing
    End Function

    ''' <summary>
    ''' Adds an alert for the current profile from date_select_* and the message box. A moment
    ''' before maintenant or an empty message stops with a warning. Exit Sub inside the Try also
    ''' skips the form reset and reload after it, so the user's input stays in place.
    ''' </summary>
    Private Sub BT_Add_alertes_Click(sender As Object, e As EventArgs) Handles BT_Add_Alert.Click
        Try
            Dim maReq As String
            maReq = ""
            Dim date_alerte As Date
            Dim heure_alerte As String
            Dim message_alerte As String
            date_alerte = New Date(date_select_annee, date_select_mois, date_select_jour)
            heure_alerte = date_select_Heure & ":" & date_select_minute & ":" & date_select_seconde
            message_alerte = TB_Message.Text
            Dim Pour_Test_Date_Dans_Le_Futur As Date
            Pour_Test_Date_Dans_Le_Futur = New Date(date_select_annee, date_select_mois, date_select_jour, date_select_Heure, date_select_minute, date_select_seconde)
            ' maintenant is the time of the last tick or of loading, so the test is against that
            ' moment rather than the exact current time.
            If System.DateTime.Compare(maintenant, Pour_Test_Date_Dans_Le_Futur) > 0 Then
                MsgBox("La date ou l'heure sélectionnée est antérieur à la date et heure actuelle.", MsgBoxStyle.Exclamation, "Erreur date incorrect")
                Exit Sub
            End If
            If TB_Message.Text = "" Then
                MsgBox("Veuillez entrer un message à afficher dans l'alerte.", MsgBoxStyle.Exclamation, "Message vide")
                Exit Sub
            End If
            maReq = "INSERT INTO alertes (alertes_date,alertes_heure,alertes_msg,alertes_status,alertes_profil) " & _
                            " VALUES (" & "#" & date_alerte.Month & "/" & date_alerte.Day & "/" & date_alerte.Year & "#" & "," & "#" & heure_alerte & "#" & "," & "?" & ",1," & profil_id & ")"
            Dim cmd As New OleDbCommand(maReq, con)
            cmd.Parameters.AddWithValue("@message", message_alerte)
            Dim lignes As Integer
            cmd.Connection.Open()
            lignes = cmd.ExecuteNonQuery
            cmd.Connection.Close()

            MsgBox("L'alerte a bien été ajoutée.", MsgBoxStyle.Information, "Alerte ajoutée")
            ' The list reload after the Try refills ds with fresh rows.
            ds.Clear()

            'Si la MAJ se fait en automatique dans le code ci-dessous, inutile de la faire depuis un bouton!

        Catch ex As Exception
            con.Close()
            MsgBox("Erreur lors de l'ajout de l'alerte", MsgBoxStyle.Critical)
        End Try
        RAZ_Form_Ajout_Modif()
        MAJ_liste_alertes()
    End Sub


    ''' <summary>
    ''' With tab 1 selected the alert comes from the active list, otherwise from the expired list.
    ''' With no focused item, FocusedItem is Nothing and the error message is shown.
    ''' </summary>
    Private Sub EditerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditerToolStripMenuItem.Click

        Try
            Dim reponse
            If TabControl1.SelectedIndex = 1 Then
                alerte_selectionnee = CInt(LV_Liste_Alertes.FocusedItem.Tag)
            Else
                alerte_selectionnee = CInt(LV_Liste_Alertes_Expirer.FocusedItem.Tag)
            End If

            reponse = MsgBox("Voulez vous vraiment editer l'alerte n°" & alerte_selectionnee & " ?", MsgBoxStyle.YesNo, "Edition d'alerte")
            If reponse = MsgBoxResult.Yes Then
                ' Switches to the form tab in modify mode, where the add button is hidden and
                ' modify and cancel are shown.
                TabControl1.SelectedIndex = 0
                BT_Add_Alert.Visible = False
                BT_Modif_Alert.Visible = True
                BT_Annuler_modif.Visible = True
                nbr_lignes = 0
                ds.Clear()
                con.Open()
                ' Reads the chosen alert only if it belongs to the current profile. With no such
                ' row, Rows(0) throws and the error message is shown.
                sql = "SELECT * FROM (alertes LEFT JOIN profils ON profils.profils_id = alertes.alertes_profil) WHERE alertes.alertes_id=" & alerte_selectionnee & " AND profils.profils_id=" & profil_id
                da = New OleDbDataAdapter(sql, con)
                da.Fill(ds, "Alerte a modifier")
                con.Close()
                nbr_lignes = ds.Tables("Alerte a modifier").Rows.Count
                Dim alerte_id
                Dim alerte_date
                Dim alerte_heure
                Dim alerte_msg
                Dim alerte_profil
                alerte_id = Trim(ds.Tables("Alerte a modifier").Rows(0)("alertes_id"))
                alerte_date = Trim(ds.Tables("Alerte a modifier").Rows(0)("alertes_date"))
                alerte_heure = Trim(ds.Tables("Alerte a modifier").Rows(0)("alertes_heure"))
                alerte_msg = Trim(ds.Tables("Alerte a modifier").Rows(0)("alertes_msg"))
                alerte_profil = Trim(ds.Tables("Alerte a modifier").Rows(0)("alertes_profil"))

                Dim date_convertie As Date = Date.Parse(alerte_date)
                ' Setting the pickers fires their ValueChanged handlers, so date_select_* now hold
                ' the alert's moment. The time picker is also given the alert's date.
                DTP_date.Value = New Date(date_convertie.Year, date_convertie.Month, date_convertie.Day)
                Dim heure_convertie As Date = Date.Parse(alerte_heure)
                DTP_heure.Value = New Date(date_convertie.Year, date_convertie.Month, date_convertie.Day, heure_convertie.Hour, heure_convertie.Minute, heure_convertie.Second)
                TB_Message.Text = alerte_msg
            Else
                Exit Sub
            End If
        Catch ex As Exception
            con.Close()
            MsgBox("Erreur lors de la récuparation des donnée de l'alerte a modifier.", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Leaves modify mode and brings back the add button and an empty form.
    ''' </summary>
    Private Sub BT_Annuler_modif_Click(sender As Object, e As EventArgs) Handles BT_Annuler_modif.Click
        BT_Modif_Alert.Visible = False
        BT_Annuler_modif.Visible = False
        BT_Add_Alert.Visible = True
        alerte_selectionnee = Nothing
        RAZ_Form_Ajout_Modif()
    End Sub

    ''' <summary>
    ''' Writes the form back to alert alerte_selectionnee with the same checks and literal formats
    ''' as adding. The status goes back to 1, so an expired alert given a future time returns to the
    ''' active list. A failed check exits before the code after the Try, so modify mode and the form
    ''' stay as they were.
    ''' </summary>
    Private Sub BT_Modif_alertes_Click(sender As Object, e As EventArgs) Handles BT_Modif_Alert.Click
        Try
            nbr_lignes = 0
            ds.Clear()
            Dim maReq As String
            maReq = ""
            Dim date_alerte As Date
            Dim heure_alerte As String
            Dim message_alerte As String
            Dim statut_actualiser As Integer
            date_alerte = New Date(date_select_annee, date_select_mois, date_select_jour)
            heure_alerte = date_select_Heure & ":" & date_select_minute & ":" & date_select_seconde
            message_alerte = TB_Message.Text
            statut_actualiser = 1
            Dim Pour_Test_Date_Dans_Le_Futur As Date
            Pour_Test_Date_Dans_Le_Futur = New Date(date_select_annee, date_select_mois, date_select_jour, date_select_Heure, date_select_minute, date_select_seconde)
            If System.DateTime.Compare(maintenant, Pour_Test_Date_Dans_Le_Futur) > 0 Then
                MsgBox("La date ou l'heure sélectionnée est antérieur à la date et heure actuelle.", MsgBoxStyle.Exclamation, "Erreur date incorrect")
                Exit Sub
            End If
            If TB_Message.Text = "" Then
                MsgBox("Veuillez entrer un message à afficher dans l'alerte.", MsgBoxStyle.Exclamation, "Message vide")
                Exit Sub
            End If
            maReq = "UPDATE alertes SET alertes_date=" & "#" & date_alerte.Month & "/" & date_alerte.Day & "/" & date_alerte.Year & "#" & ", alertes_heure=" _
            & "#" & heure_alerte & "#" & ",alertes_msg=" & "?" & ", alertes_status=" & statut_actualiser _
            & " WHERE alertes_id=" & alerte_selectionnee & " AND alertes_profil=" & profil_id
            Dim cmd As New OleDbCommand(maReq, con)
            cmd.Parameters.AddWithValue("@message", message_alerte)
            Dim lignes As Integer
            cmd.Connection.Open()
            lignes = cmd.ExecuteNonQuery
            cmd.Connection.Close()
            MsgBox("L'alerte a bien été modifiée.", MsgBoxStyle.Information, "Alerte modifiée")
        Catch ex As Exception
            con.Close()
            MsgBox("Erreur lors de la modification de l'alerte", MsgBoxStyle.Critical)
        End Try
        ds.Clear()
        BT_Modif_Alert.Visible = False
        BT_Annuler_modif.Visible = False
        BT_Add_Alert.Visible = True
        RAZ_Form_Ajout_Modif()
        MAJ_liste_alertes()
    End Sub

    ''' <summary>
    ''' Deletes the focused alert after a Yes. The empty Yes branch falls through to the DELETE, and
    ''' No leaves before anything changes. The WHERE clause also requires the current profile.
    ''' </summary>
    Private Sub SupprimerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SupprimerToolStripMenuItem.Click
        Try
            Dim reponse
            If TabControl1.SelectedIndex = 1 Then
                alerte_selectionnee = CInt(LV_Liste_Alertes.FocusedItem.Tag)
            Else
                alerte_selectionnee = CInt(LV_Liste_Alertes_Expirer.FocusedItem.Tag)
            End If
            reponse = MsgBox("Voulez vous vraiment supprimer l'alerte n°" & alerte_selectionnee & " ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation, "Suppresssion d'alerte")
            If reponse = MsgBoxResult.Yes Then

            Else
                Exit Sub
            End If

            Dim maReq As String
            maReq = ""
            maReq = "DELETE FROM alertes WHERE alertes_id=" & alerte_selectionnee & " AND alertes_profil=" & profil_id
            Dim cmd As New OleDbCommand(maReq, con)
            Dim lignes As Integer
            cmd.Connection.Open()
            lignes = cmd.ExecuteNonQuery
            cmd.Connection.Close()
            MsgBox("L'alerte a bien été supprimée.", MsgBoxStyle.Information, "Suppresion effectuée")
        Catch ex As Exception
            con.Close()
            MsgBox("Erreur lors de la suppression de l'alerte", MsgBoxStyle.Critical)
        End Try
        ds.Clear()
        RAZ_Form_Ajout_Modif()
        MAJ_liste_alertes()
    End Sub

    ''' <summary>
    ''' Writes the given status to one alert of the current profile and then reloads the lists. The
    ''' tick calls it with 0 after showing the alert. MAJ_liste_alertes calls it with 2, and the
    ''' reload then meets the next past alert, so n missed alerts give n nested reloads, each with
    ''' one UPDATE and one red window.
    ''' </summary>
    Public Function desactiver_alerte(status As Integer, alerte_id As Integer, alerte_date As Date, alerte_heure As Date, alerte_msg As String)
        Try
            Dim maReq As String
            maReq = ""
            maReq = "UPDATE alertes SET alertes_status=" & status & " WHERE alertes_id=" & alerte_id & " AND alertes_profil=" & profil_id
            Dim cmd As New OleDbCommand(maReq, con)
            Dim lignes As Integer
            cmd.Connection.Open()
            lignes = cmd.ExecuteNonQuery
            cmd.Connection.Close()
            If status = 2 Then
                ' ReDim Preserve with upper bound compteur_ratee adds one slot and keeps the
                ' windows already stored. The first call makes a one-slot array.
                ReDim Preserve notifications(0 To compteur_ratee)
                notifications(compteur_ratee) = New notif
                notifications(compteur_ratee).LB_Titre.Text = "Alerte ratée - Notification"
                notifications(compteur_ratee).BackgroundImage = My.Resources.notif_3D_red_150pix
                notifications(compteur_ratee).LB_Date_Titre.Text = "Date : " & alerte_date
                notifications(compteur_ratee).LB_Date.Visible = False
                ' The time is shown without padding, so 9:05:00 appears as 9:5:0.
                notifications(compteur_ratee).LB_Heure_Titre.Text = "Heure : " & alerte_heure.Hour & ":" & alerte_heure.Minute & ":" & alerte_heure.Second
                notifications(compteur_ratee).LB_Heure.Visible = False
                notifications(compteur_ratee).LB_Message.Text = alerte_msg
                notifications(compteur_ratee).Show()
                compteur_ratee = compteur_ratee + 1


            Else

            End If
        Catch ex As Exception
            con.Close()
            ' A missed alert keeps status 1, so a reload would find it again and call this function
            ' back without end.
            If status = 2 Then Return Nothing
        End Try
        ' Runs after a status 0 failure as well, which re-lists the alert as still active.
        MAJ_liste_alertes()
        Return Nothing
    End Function
#End Region

    ''' <summary>
    ''' Any request to show the window, including the first show when the form is started, becomes a
    ''' hide while keepInvisible is True. Otherwise the requested visibility passes through
    ''' unchanged.
    ''' </summary>
    Protected Overrides Sub SetVisibleCore(ByVal value As Boolean)
        If keepInvisible Then
            MyBase.SetVisibleCore(False)
        Else
            MyBase.SetVisibleCore(value)
        End If
    End Sub

#Region "Onglet 4"
    ''' <summary>
    ''' Ticked, the box stores the executable's path under the current user's Run key with a fixed
    ''' value name. Unticked, it deletes that value, and a missing value is not an error. On failure
    ''' the box is set back, which runs this handler again for the opposite state: a failed write
    ''' unticks it, and that then attempts the delete.
    ''' </summary>
    Private Sub CBX_Auto_Start_CheckedChanged(sender As Object, e As EventArgs) Handles CBX_Auto_Start.CheckedChanged
        Dim key As Microsoft.Win32.RegistryKey
        key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Run")
        If CBX_Auto_Start.Checked = True Then
            Try
                With key
                    .SetValue("LorsaVex Alert", My.Application.Info.DirectoryPath & "\" & My.Application.Info.AssemblyName & ".exe")
                    .Close()
                End With
            Catch ex As Exception
                MsgBox("Impossible d'ajouter LorsaVex Alert au démarrage. Vérifiez que vous disposez bien des droits administrateur." & vbCr & _
                       "Sinon, créé un raccourci vers ce logiciel dans le dossier ""Démarrage"" du menu démarrer.", MsgBoxStyle.Exclamation, "Impossible de configurer le démarrage automatique")
                CBX_Auto_Start.Checked = False
            End Try
        Else
            Try
                With key
                    .DeleteValue("LorsaVex Alert", False)
                    .Close()
                End With
            Catch ex As Exception
                MsgBox("Impossible de supprimer LorsaVex Alert du démarrage. Vérifiez que vous disposez bien des droits administrateur.", MsgBoxStyle.Exclamation, "Impossible de supprimer LorsaVex Alert du démarrage")
                CBX_Auto_Start.Checked = True
            End Try
        End If
    End Sub
    Private Sub TBAR_CAR_ValueChanged(sender As Object, e As EventArgs) Handles TBAR_CAR.ValueChanged
        ' Shows the chosen notification duration in seconds.
        LB_Temps_CAR.Text = TBAR_CAR.Value & " Sec"
    End Sub
    Private Sub TBAR_Alertes_ValueChanged(sender As Object, e As EventArgs) Handles TBAR_Alertes.ValueChanged
        LB_Temps_Alertes.Text = TBAR_Alertes.Value & " Sec"
    End Sub
    Private Sub BT_Default_CAR_Click(sender As Object, e As EventArgs) Handles BT_Default_CAR.Click
        ' Resets to 10 s, the same default written for a new profile.
        TBAR_CAR.Value = 10
    End Sub
    Private Sub BT_Default_Alertes_Click(sender As Object, e As EventArgs) Handles BT_Default_Alertes.Click
        TBAR_Alertes.Value = 10
    End Sub
    ''' <summary>
    ''' Registry.GetValue returns the default "erreur" when the value name is absent, which is read
    ''' as not registered. Any exception also counts as not registered.
    ''' </summary>
    Function Detect_run_Reg_Key() As Boolean
        Try
            Dim Reg_Key_Path As String
            Dim Value_Name As String
            Dim Value As String
            Reg_Key_Path = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run"
            Value_Name = "LorsaVex Alert"
            Value = Microsoft.Win32.Registry.GetValue(Reg_Key_Path, Value_Name, "erreur")
            If Value = "erreur" Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Saves both notification delays and the sound flag (1 or 0) to the current profile. Sound
    ''' changes save straight away through CBX_Sound_CheckedChanged, while the trackbars are saved
    ''' only by this button.
    ''' </summary>
    Private Sub BT_Save_Reglages_Click(sender As Object, e As EventArgs) Handles BT_Save_Reglages.Click
        If config_charger = True Then
            Try
                Dim maReq As String
                maReq = ""
                Dim valeur_son As Integer
                valeur_son = 0
                If CBX_Sound.Checked = True Then
                    valeur_son = 1
                Else
                    valeur_son = 0
                End If
                maReq = "UPDATE profils SET profils_delai_alertes=" & TBAR_Alertes.Value & ", profils_delai_car=" & TBAR_CAR.Value _
                & ", profils_son=" & valeur_son _
                            & " WHERE profils_id=" & profil_id
                Dim cmd As New OleDbCommand(maReq, con)
                Dim lignes As Integer
                cmd.Connection.Open()
                lignes = cmd.ExecuteNonQuery
                cmd.Connection.Close()
                MsgBox("Les paramètres ont été sauvegardés dans votre profil nommé """ & LB_User.Text & """.", MsgBoxStyle.Information, "Paramètres sauvegardés")
            Catch ex As Exception
                con.Close()
                MsgBox("Erreur lors de la sauvagerde des paramètres dans votre profil nommé """ & LB_User.Text & """", MsgBoxStyle.Critical, "Impossible de sauvegarder les paramètres")
            End Try
        End If
    End Sub
    Private Sub CBX_Sound_CheckedChanged(sender As Object, e As EventArgs) Handles CBX_Sound.CheckedChanged
        BT_Save_Reglages_Click(Nothing, Nothing)
    End Sub
#End Region
#Region "Chronomètre"
    ''' <summary>
    ''' The button's text holds the state. "Démarrer" or "Continuer" starts the stopwatch, and any
    ''' other text pauses it. On each start the elapsed seconds are read back from the picker, so a
    ''' value edited during a pause is where counting resumes; for example, 0 h 1 min 30 s gives 90.
    ''' </summary>
    Private Sub BT_Chrono_Click(sender As Object, e As EventArgs) Handles BT_Chrono.Click
        If BT_Chrono.Text = "Démarrer" Or BT_Chrono.Text = "Continuer" Then
            DTP_Chrono.Enabled = False
            Timer_chrono.Enabled = True
            BT_Chrono.Text = "Pause"
        Else
            DTP_Chrono.Enabled = True
            Timer_chrono.Enabled = False
            BT_Chrono.Text = "Continuer"
            Exit Sub
        End If
        chrono_temps_Heures = TimeSpan.FromHours(DTP_Chrono.Value.Hour).TotalSeconds
        chrono_temps_Minutes = TimeSpan.FromMinutes(DTP_Chrono.Value.Minute).TotalSeconds
        chrono_temps_Secondes = DTP_Chrono.Value.Second
        temps_chrono = chrono_temps_Heures + chrono_temps_Minutes + chrono_temps_Secondes
        LB_Chrono.Text = "Temps : " & DTP_Chrono.Value.Hour & " h  " & DTP_Chrono.Value.Minute & " min  " & chrono_temps_Secondes & " secondes"
        LB_Chrono.Visible = True
        Timer_chrono.Enabled = True
    End Sub

    ''' <summary>
    ''' Adds one second and splits the total. For example, 3599 becomes 3600, which is 1 h 0 min 0
    ''' s, shown in both the picker and the label.
    ''' </summary>
    Private Sub Timer_chrono_Tick(sender As Object, e As EventArgs) Handles Timer_chrono.Tick
        chrono_temps_Heures = 0
        chrono_temps_Minutes = 0
        chrono_temps_Secondes = 0
        chrono_reste = 0
        temps_chrono = temps_chrono + 1
        chrono_temps_Heures = temps_chrono \ 3600
        chrono_reste = temps_chrono Mod 3600
        chrono_temps_Minutes = chrono_reste \ 60
        chrono_reste = chrono_reste Mod 60
        chrono_temps_Secondes = chrono_reste
        DTP_Chrono.Value = New Date(2012, 7, 10, chrono_temps_Heures, chrono_temps_Minutes, chrono_temps_Secondes)
        LB_Chrono.Text = "Temps : " & chrono_temps_Heures & " h  " & chrono_temps_Minutes & " min  " & chrono_temps_Secondes & " secondes"
    End Sub

    ''' <summary>
    ''' Stops the stopwatch, sets the picker to 00:00:00 and puts the button back to "Démarrer".
    ''' </summary>
    Private Sub BT_Chrono_RAZ_Click(sender As Object, e As EventArgs) Handles BT_Chrono_RAZ.Click
        Timer_chrono.Enabled = False
        DTP_Chrono.Enabled = True
        DTP_Chrono.Value = New Date(Today.Year, Today.Month, Today.Day, 0, 0, 0)
        chrono_reste = 0
        temps_chrono = 0
        chrono_temps_Heures = 0
        chrono_temps_Minutes = 0
        chrono_temps_Secondes = 0
        BT_Chrono.Text = "Démarrer"
        LB_Chrono.Text = Nothing
    End Sub

    ''' <summary>
    ''' The picker is disabled while the stopwatch runs, so Enter here in practice starts or
    ''' continues it.
    ''' </summary>
    Private Sub DTP_Chrono_KeyUp(sender As Object, e As KeyEventArgs) Handles DTP_Chrono.KeyUp
        If e.KeyCode = Keys.Enter Then
            BT_Chrono_Click(Nothing, Nothing)
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Creates a profile named after the part of the account name after the backslash, with both
    ''' delays at 10 and sound on. The name is sent as a parameter. Calling liste_profils afterwards
    ''' finds the new row and sets profil_id.
    ''' </summary>
    Function ajouter_profil()
        Try
            Dim maReq As String
            Dim pseudo_nouveau_profil As String
            maReq = ""
            pseudo_nouveau_profil = My.User.Name.Split("\")(1)
            maReq = "INSERT INTO profils (profils_pseudo,profils_delai_alertes,profils_delai_car,profils_son)" & _
            " VALUES (" & "?" & ",10,10,1)"
            con.ConnectionString = connection_String_bdd
            Dim cmd As New OleDbCommand(maReq, con)
            cmd.Parameters.AddWithValue("@pseudo", pseudo_nouveau_profil)
            Dim lignes As Integer
            cmd.Connection.Open()
            lignes = cmd.ExecuteNonQuery
            cmd.Connection.Close()
            MsgBox("Vu qu'il s'agit de votre première utilisation d'LorsaVex Alert, un nouveau profil nommé """ & pseudo_nouveau_profil & """" & " a été créé pour vous." & vbCr _
                   & vbCr & "Un profil contient tous les paramètres ainsi que les alertes que vous créerez. Chacun a donc ses propres données.", MsgBoxStyle.Information, "Nouveau profil créé")
        Catch ex As Exception
            con.Close()
            MsgBox("Erreur lors de l'ajout du nouveau profil", MsgBoxStyle.Critical, "Nouveau profil non créé")
            ' liste_profils would find no profile again and call this function back without end.
            Return Nothing
        End Try
        liste_profils()
        Return Nothing
    End Function

    ''' <summary>
    ''' Lists every profile and applies the settings of the one whose name equals the part of the
    ''' account name after the backslash. If several rows match, the last one read wins. Setting the
    ''' trackbars fires their ValueChanged handlers, which refresh the labels, and a stored delay
    ''' outside a trackbar's range raises an exception that ends in the error message. When no row
    ''' matches, ajouter_profil is called, and it calls this function again.
    ''' </summary>
    Function liste_profils()
        Try
            Dim compteur_profil As Integer = 0
            Dim nbr_lignes_profil As Integer = 0
            Dim var_profil_id As Integer
            Dim var_profil_pseudo As String
            Dim var_profil_temps_alertes As Integer
            Dim var_profil_temps_CAR As Integer
            Dim var_profil_son As Integer
            compteur = 0
            nbr_lignes_profil = 0
            LV_Liste_Profils.Items.Clear()
            ds.Clear()
            con.ConnectionString = connection_String_bdd
            con.Open()
            sql = "SELECT * FROM profils"
            da = New OleDbDataAdapter(sql, con)
            da.Fill(ds, "Liste profils")
            con.Close()
            nbr_lignes_profil = ds.Tables("Liste profils").Rows.Count
            TP_Profils.Text = "Profils (" & nbr_lignes_profil & ")"
            Dim ligne(2) As String
            var_profil_id = Nothing
            var_profil_pseudo = Nothing
            var_profil_temps_alertes = 0
            var_profil_temps_CAR = 0
            var_profil_son = 0
            Do While compteur_profil < nbr_lignes_profil
                ' Trim turns each field into text before CInt converts it back, so a null field
                ' throws and ends in the error message.
                var_profil_id = CInt(Trim(ds.Tables("Liste profils").Rows(compteur_profil)("profils_id")))
                var_profil_pseudo = Trim(ds.Tables("Liste profils").Rows(compteur_profil)("profils_pseudo"))
                var_profil_temps_alertes = CInt(Trim(ds.Tables("Liste profils").Rows(compteur_profil)("profils_delai_alertes")))
                var_profil_temps_CAR = CInt(Trim(ds.Tables("Liste profils").Rows(compteur_profil)("profils_delai_car")))
                var_profil_son = CInt(Trim(ds.Tables("Liste profils").Rows(compteur_profil)("profils_son")))

                ligne(0) = var_profil_id
                ligne(1) = var_profil_pseudo
                Dim Elements_Ligne As New ListViewItem(ligne)
                Elements_Ligne.Tag = var_profil_id
                LV_Liste_Profils.Items.Add(Elements_Ligne)

                If var_profil_pseudo = My.User.Name.Split("\")(1) Then
                    profil_id = var_profil_id
                    LB_User.Text = var_profil_pseudo
                    TBAR_Alertes.Value = var_profil_temps_alertes
                    TBAR_CAR.Value = var_profil_temps_CAR
                    If var_profil_son = 1 Then
                        CBX_Sound.Checked = True
                    Else
                        CBX_Sound.Checked = False
                    End If
                    profil_trouver = True
                Else
                End If
                ' Cleared for each row so no value carries over to the next one.
                var_profil_id = Nothing
                var_profil_pseudo = Nothing
                var_profil_temps_alertes = 0
                var_profil_temps_CAR = 0
                var_profil_son = 0
                compteur_profil = compteur_profil + 1
            Loop
            ' Stays False only if no row matched during this pass or any earlier one.
            If profil_trouver = False Then
                ajouter_profil()
            End If

            Return Nothing
        Catch ex As Exception
            con.Close()
            MsgBox("Impossible de lister les profils.", MsgBoxStyle.Critical, "Impossible de lister les profils")
            Return Nothing
        End Try
    End Function

    Private Sub TSSLB_Website_Click(sender As Object, e As EventArgs) Handles TSSLB_Website.Click
        ' Shell starts explorer with the web address as its argument and does not wait for it to
        ' finish.
        Shell("explorer http://www.LorsaVex.example/")
    End Sub
End Class
