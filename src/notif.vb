Public Class notif
    Dim longueur_ecran, hauteur_ecran
    Dim longueur_utilisable, hauteur_utilisable As String
    Dim Position_gauche, Position_haut_max, Position_en_cours As Integer
    Public disabled As Boolean = False

    Private Sub notif_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Form1.CBX_Sound.Checked = True Then
            ' Background mode returns at once, so the slide starts while the chime plays.
            My.Computer.Audio.Play(My.Resources.chimes, AudioPlayMode.Background)
        End If
        Me.ShowInTaskbar = False
        Me.TopMost = True
        'On récupère la résolution du primary Screen
        longueur_ecran = Screen.PrimaryScreen.Bounds.Width
        hauteur_ecran = Screen.PrimaryScreen.Bounds.Height
        'On récupère la zone utilisable sur le primary Screen (écran d'affichage)
        longueur_utilisable = Screen.GetWorkingArea(Me).Width
        hauteur_utilisable = Screen.GetWorkingArea(Me).Height
        'On défini la position de référence au bas de l'écran
        Position_gauche = longueur_utilisable - Me.Width
        ' The working area excludes the taskbar, e.g. 1040 - 150 = 890 rests the popup just above
        ' it.
        Position_haut_max = hauteur_utilisable - Me.Height
        'On place la fenetre à popup à la position de départ
        Me.Location = New Point(Position_gauche, hauteur_ecran)
        'On définit la position en cours
        Position_en_cours = hauteur_ecran
        Timer_Affiche.Enabled = True

    End Sub

    ''' <summary>
    ''' Moves the popup up 2 pixels per tick, then hands over to Timer_Cache.
    ''' </summary>
    Private Sub Timer_Affiche_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Affiche.Tick
        'Si la fenetre arrive à la position maximale
        If Position_en_cours = Position_haut_max Or Position_en_cours < Position_haut_max Then
            ' A 2-pixel step overshoots by one pixel when the distance is odd, so snap back to the
            ' stop line.
            If Position_en_cours < Position_haut_max Then
                'On corrige la position de la nouvelle fenetre (pour obtenir une position parfaite
                Position_en_cours = Position_haut_max
                Me.Location = New Point(Position_gauche, Position_en_cours)
            End If
            'On déclanche le démarrage du compte à rebour pour la fermeture
            Timer_Affiche.Enabled = False
            Timer_Cache.Enabled = True
        Else
            'Sinon on continue d'avancer
            'Déplacement vertical (pour faire apparaittre vers le haut
            Position_en_cours = Position_en_cours - 2
            Me.Location = New Point(Position_gauche, Position_en_cours)
        End If
    End Sub
    'Croix de fermeture
    Private Sub PB_Exit_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PB_Exit.MouseHover
        PB_Exit.BackgroundImage = My.Resources.PB_exit2
    End Sub
    Private Sub PB_Exit_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PB_Exit.MouseLeave
        PB_Exit.BackgroundImage = My.Resources.PB_exit
    End Sub
    Private Sub PB_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PB_Exit.Click
        Me.Close()
    End Sub

    Private Sub Timer_Cache_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Cache.Tick
        ' The first tick comes after the 5000 ms display time; later ticks run every 10 ms to
        ' slide the popup down.
        Timer_Cache.Interval = 10
        If Position_en_cours = hauteur_ecran Or Position_en_cours > hauteur_ecran Then
            ' Same one-pixel overshoot correction as on the way up.
            If Position_en_cours > hauteur_ecran Then
                'On corrige la position de la nouvelle fenetre (pour obtenir une position parfaite
                Position_en_cours = hauteur_ecran
                Me.Location = New Point(Position_gauche, Position_en_cours)
            End If
            ' Restore the display delay so that re-enabling the timer waits 5 seconds again.
            Timer_Cache.Interval = 5000
            Timer_Cache.Enabled = False
            Me.Close()
        Else
            'Sinon on continue de descendre
            Position_en_cours = Position_en_cours + 2
            Me.Location = New Point(Position_gauche, Position_en_cours)
        End If
    End Sub
End Class
