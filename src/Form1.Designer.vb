<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Timer_compte_a_rebours = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AfficherLaFenêtreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuitterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BT_Cacher = New System.Windows.Forms.Button()
        Me.Timer_Verif_date = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip_actions_DB = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TP_Liste_Actif = New System.Windows.Forms.TabPage()
        Me.LV_Liste_Alertes = New System.Windows.Forms.ListView()
        Me.alerte_list_id = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.alert_list_date = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.alert_list_heure = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.alert_list_msg = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.BT_MAJ_Liste = New System.Windows.Forms.Button()
        Me.TP_Ajout_Modif_alertes = New System.Windows.Forms.TabPage()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.LB_Chrono = New System.Windows.Forms.Label()
        Me.BT_Chrono = New System.Windows.Forms.Button()
        Me.BT_Chrono_RAZ = New System.Windows.Forms.Button()
        Me.DTP_Chrono = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.DTP_CAR = New System.Windows.Forms.DateTimePicker()
        Me.BT_Compte_A_Rebours = New System.Windows.Forms.Button()
        Me.BT_CAR_RAZ = New System.Windows.Forms.Button()
        Me.LB_Restant = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.BT_Annuler_modif = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.TB_Message = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.DTP_date = New System.Windows.Forms.DateTimePicker()
        Me.DTP_heure = New System.Windows.Forms.DateTimePicker()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TP_Liste_Expire = New System.Windows.Forms.TabPage()
        Me.LV_Liste_Alertes_Expirer = New System.Windows.Forms.ListView()
        Me.alerte_list_expire_id = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.alerte_list_expire_date = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.alerte_list_expire_heure = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.alerte_list_expire_msg = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.alerte_list_expire_status = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.BT_MAJ_Liste_Expirer = New System.Windows.Forms.Button()
        Me.TP_Profils = New System.Windows.Forms.TabPage()
        Me.LV_Liste_Profils = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TP_Reglages = New System.Windows.Forms.TabPage()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.BT_Save_Reglages = New System.Windows.Forms.Button()
        Me.BT_Default_Alertes = New System.Windows.Forms.Button()
        Me.LB_Temps_Alertes = New System.Windows.Forms.Label()
        Me.LB_Temps_CAR = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TBAR_Alertes = New System.Windows.Forms.TrackBar()
        Me.BT_Default_CAR = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TBAR_CAR = New System.Windows.Forms.TrackBar()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.CBX_Sound = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CBX_Auto_Start = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.TSSLB_Horloge = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Timer_chrono = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.BT_Modif_Alert = New System.Windows.Forms.Button()
        Me.BT_Add_Alert = New System.Windows.Forms.Button()
        Me.PB_MAJ_Date = New System.Windows.Forms.PictureBox()
        Me.EditerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SupprimerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LB_User = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSSLB_Website = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ContextMenuStrip_actions_DB.SuspendLayout()
        Me.TP_Liste_Actif.SuspendLayout()
        Me.TP_Ajout_Modif_alertes.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TP_Liste_Expire.SuspendLayout()
        Me.TP_Profils.SuspendLayout()
        Me.TP_Reglages.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.TBAR_Alertes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBAR_CAR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_MAJ_Date, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer_compte_a_rebours
        '
        Me.Timer_compte_a_rebours.Interval = 1000
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon1.BalloonTipText = "undefined"
        Me.NotifyIcon1.BalloonTipTitle = "Temps restant"
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "LorsaVex Alert"
        Me.NotifyIcon1.Visible = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AfficherLaFenêtreToolStripMenuItem, Me.QuitterToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(169, 48)
        '
        'AfficherLaFenêtreToolStripMenuItem
        '
        Me.AfficherLaFenêtreToolStripMenuItem.Name = "AfficherLaFenêtreToolStripMenuItem"
        Me.AfficherLaFenêtreToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.AfficherLaFenêtreToolStripMenuItem.Text = "Afficher la fenêtre"
        '
        'QuitterToolStripMenuItem
        '
        Me.QuitterToolStripMenuItem.Name = "QuitterToolStripMenuItem"
        Me.QuitterToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.QuitterToolStripMenuItem.Text = "Quitter"
        '
        'BT_Cacher
        '
        Me.BT_Cacher.Location = New System.Drawing.Point(82, 287)
        Me.BT_Cacher.Name = "BT_Cacher"
        Me.BT_Cacher.Size = New System.Drawing.Size(75, 23)
        Me.BT_Cacher.TabIndex = 7
        Me.BT_Cacher.Text = "Cacher"
        Me.BT_Cacher.UseVisualStyleBackColor = True
        '
        'Timer_Verif_date
        '
        Me.Timer_Verif_date.Enabled = True
        Me.Timer_Verif_date.Interval = 1000
        '
        'ContextMenuStrip_actions_DB
        '
        Me.ContextMenuStrip_actions_DB.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditerToolStripMenuItem, Me.SupprimerToolStripMenuItem})
        Me.ContextMenuStrip_actions_DB.Name = "ContextMenuStrip_actions_DB"
        Me.ContextMenuStrip_actions_DB.Size = New System.Drawing.Size(130, 48)
        '
        'TP_Liste_Actif
        '
        Me.TP_Liste_Actif.BackColor = System.Drawing.Color.LightGreen
        Me.TP_Liste_Actif.Controls.Add(Me.LV_Liste_Alertes)
        Me.TP_Liste_Actif.Controls.Add(Me.BT_MAJ_Liste)
        Me.TP_Liste_Actif.Location = New System.Drawing.Point(4, 22)
        Me.TP_Liste_Actif.Name = "TP_Liste_Actif"
        Me.TP_Liste_Actif.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Liste_Actif.Size = New System.Drawing.Size(606, 316)
        Me.TP_Liste_Actif.TabIndex = 1
        Me.TP_Liste_Actif.Text = "Alertes actives"
        '
        'LV_Liste_Alertes
        '
        Me.LV_Liste_Alertes.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.alerte_list_id, Me.alert_list_date, Me.alert_list_heure, Me.alert_list_msg})
        Me.LV_Liste_Alertes.ContextMenuStrip = Me.ContextMenuStrip_actions_DB
        Me.LV_Liste_Alertes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LV_Liste_Alertes.FullRowSelect = True
        Me.LV_Liste_Alertes.Location = New System.Drawing.Point(3, 3)
        Me.LV_Liste_Alertes.Name = "LV_Liste_Alertes"
        Me.LV_Liste_Alertes.Size = New System.Drawing.Size(600, 287)
        Me.LV_Liste_Alertes.TabIndex = 0
        Me.LV_Liste_Alertes.UseCompatibleStateImageBehavior = False
        Me.LV_Liste_Alertes.View = System.Windows.Forms.View.Details
        '
        'alerte_list_id
        '
        Me.alerte_list_id.Text = "ID"
        Me.alerte_list_id.Width = 40
        '
        'alert_list_date
        '
        Me.alert_list_date.Text = "Date"
        Me.alert_list_date.Width = 70
        '
        'alert_list_heure
        '
        Me.alert_list_heure.Text = "Heure"
        '
        'alert_list_msg
        '
        Me.alert_list_msg.Text = "Message"
        Me.alert_list_msg.Width = 430
        '
        'BT_MAJ_Liste
        '
        Me.BT_MAJ_Liste.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BT_MAJ_Liste.Location = New System.Drawing.Point(3, 290)
        Me.BT_MAJ_Liste.Name = "BT_MAJ_Liste"
        Me.BT_MAJ_Liste.Size = New System.Drawing.Size(600, 23)
        Me.BT_MAJ_Liste.TabIndex = 14
        Me.BT_MAJ_Liste.Text = "Mettre à jour la liste"
        Me.BT_MAJ_Liste.UseVisualStyleBackColor = True
        '
        'TP_Ajout_Modif_alertes
        '
        Me.TP_Ajout_Modif_alertes.Controls.Add(Me.GroupBox8)
        Me.TP_Ajout_Modif_alertes.Controls.Add(Me.GroupBox1)
        Me.TP_Ajout_Modif_alertes.Controls.Add(Me.GroupBox2)
        Me.TP_Ajout_Modif_alertes.Controls.Add(Me.BT_Cacher)
        Me.TP_Ajout_Modif_alertes.Location = New System.Drawing.Point(4, 22)
        Me.TP_Ajout_Modif_alertes.Name = "TP_Ajout_Modif_alertes"
        Me.TP_Ajout_Modif_alertes.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Ajout_Modif_alertes.Size = New System.Drawing.Size(606, 316)
        Me.TP_Ajout_Modif_alertes.TabIndex = 0
        Me.TP_Ajout_Modif_alertes.Text = "Ajout / Modif d'alertes"
        Me.TP_Ajout_Modif_alertes.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.LB_Chrono)
        Me.GroupBox8.Controls.Add(Me.BT_Chrono)
        Me.GroupBox8.Controls.Add(Me.BT_Chrono_RAZ)
        Me.GroupBox8.Controls.Add(Me.DTP_Chrono)
        Me.GroupBox8.Location = New System.Drawing.Point(6, 146)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(225, 135)
        Me.GroupBox8.TabIndex = 13
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Chronomètre"
        '
        'LB_Chrono
        '
        Me.LB_Chrono.Location = New System.Drawing.Point(0, 99)
        Me.LB_Chrono.Name = "LB_Chrono"
        Me.LB_Chrono.Size = New System.Drawing.Size(225, 27)
        Me.LB_Chrono.TabIndex = 10
        Me.LB_Chrono.Text = "Chrono"
        Me.LB_Chrono.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LB_Chrono.Visible = False
        '
        'BT_Chrono
        '
        Me.BT_Chrono.Location = New System.Drawing.Point(6, 73)
        Me.BT_Chrono.Name = "BT_Chrono"
        Me.BT_Chrono.Size = New System.Drawing.Size(157, 23)
        Me.BT_Chrono.TabIndex = 10
        Me.BT_Chrono.Text = "Démarrer"
        Me.BT_Chrono.UseVisualStyleBackColor = True
        '
        'BT_Chrono_RAZ
        '
        Me.BT_Chrono_RAZ.Location = New System.Drawing.Point(169, 73)
        Me.BT_Chrono_RAZ.Name = "BT_Chrono_RAZ"
        Me.BT_Chrono_RAZ.Size = New System.Drawing.Size(50, 23)
        Me.BT_Chrono_RAZ.TabIndex = 11
        Me.BT_Chrono_RAZ.Text = "RAZ"
        Me.BT_Chrono_RAZ.UseVisualStyleBackColor = True
        '
        'DTP_Chrono
        '
        Me.DTP_Chrono.CustomFormat = "hh:mm:ss"
        Me.DTP_Chrono.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DTP_Chrono.Location = New System.Drawing.Point(76, 30)
        Me.DTP_Chrono.Name = "DTP_Chrono"
        Me.DTP_Chrono.ShowUpDown = True
        Me.DTP_Chrono.Size = New System.Drawing.Size(74, 20)
        Me.DTP_Chrono.TabIndex = 10
        Me.DTP_Chrono.Value = New Date(2012, 7, 10, 0, 0, 0, 0)
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.DTP_CAR)
        Me.GroupBox1.Controls.Add(Me.BT_Compte_A_Rebours)
        Me.GroupBox1.Controls.Add(Me.BT_CAR_RAZ)
        Me.GroupBox1.Controls.Add(Me.LB_Restant)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(225, 135)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Compte à rebours"
        '
        'DTP_CAR
        '
        Me.DTP_CAR.CustomFormat = "hh:mm:ss"
        Me.DTP_CAR.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DTP_CAR.Location = New System.Drawing.Point(76, 30)
        Me.DTP_CAR.Name = "DTP_CAR"
        Me.DTP_CAR.ShowUpDown = True
        Me.DTP_CAR.Size = New System.Drawing.Size(74, 20)
        Me.DTP_CAR.TabIndex = 1
        Me.DTP_CAR.Value = New Date(2012, 7, 10, 0, 0, 59, 0)
        '
        'BT_Compte_A_Rebours
        '
        Me.BT_Compte_A_Rebours.Location = New System.Drawing.Point(6, 73)
        Me.BT_Compte_A_Rebours.Name = "BT_Compte_A_Rebours"
        Me.BT_Compte_A_Rebours.Size = New System.Drawing.Size(157, 23)
        Me.BT_Compte_A_Rebours.TabIndex = 0
        Me.BT_Compte_A_Rebours.Text = "Activer"
        Me.BT_Compte_A_Rebours.UseVisualStyleBackColor = True
        '
        'BT_CAR_RAZ
        '
        Me.BT_CAR_RAZ.Location = New System.Drawing.Point(169, 73)
        Me.BT_CAR_RAZ.Name = "BT_CAR_RAZ"
        Me.BT_CAR_RAZ.Size = New System.Drawing.Size(50, 23)
        Me.BT_CAR_RAZ.TabIndex = 9
        Me.BT_CAR_RAZ.Text = "RAZ"
        Me.BT_CAR_RAZ.UseVisualStyleBackColor = True
        '
        'LB_Restant
        '
        Me.LB_Restant.Location = New System.Drawing.Point(0, 99)
        Me.LB_Restant.Name = "LB_Restant"
        Me.LB_Restant.Size = New System.Drawing.Size(225, 27)
        Me.LB_Restant.TabIndex = 5
        Me.LB_Restant.Text = "Restant"
        Me.LB_Restant.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LB_Restant.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.BT_Annuler_modif)
        Me.GroupBox2.Controls.Add(Me.BT_Modif_Alert)
        Me.GroupBox2.Controls.Add(Me.GroupBox5)
        Me.GroupBox2.Controls.Add(Me.BT_Add_Alert)
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Location = New System.Drawing.Point(237, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(363, 304)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Ajout \ Edition d'alerte"
        '
        'BT_Annuler_modif
        '
        Me.BT_Annuler_modif.Location = New System.Drawing.Point(240, 274)
        Me.BT_Annuler_modif.Name = "BT_Annuler_modif"
        Me.BT_Annuler_modif.Size = New System.Drawing.Size(95, 23)
        Me.BT_Annuler_modif.TabIndex = 6
        Me.BT_Annuler_modif.Text = "Annuler"
        Me.BT_Annuler_modif.UseVisualStyleBackColor = True
        Me.BT_Annuler_modif.Visible = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.TB_Message)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 81)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(351, 187)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Message"
        '
        'TB_Message
        '
        Me.TB_Message.Location = New System.Drawing.Point(6, 19)
        Me.TB_Message.Multiline = True
        Me.TB_Message.Name = "TB_Message"
        Me.TB_Message.Size = New System.Drawing.Size(339, 162)
        Me.TB_Message.TabIndex = 3
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.PB_MAJ_Date)
        Me.GroupBox3.Controls.Add(Me.DTP_date)
        Me.GroupBox3.Controls.Add(Me.DTP_heure)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(351, 56)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Date \ Heure"
        '
        'DTP_date
        '
        Me.DTP_date.Location = New System.Drawing.Point(22, 20)
        Me.DTP_date.Name = "DTP_date"
        Me.DTP_date.Size = New System.Drawing.Size(200, 20)
        Me.DTP_date.TabIndex = 1
        '
        'DTP_heure
        '
        Me.DTP_heure.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DTP_heure.Location = New System.Drawing.Point(228, 20)
        Me.DTP_heure.Name = "DTP_heure"
        Me.DTP_heure.ShowUpDown = True
        Me.DTP_heure.Size = New System.Drawing.Size(74, 20)
        Me.DTP_heure.TabIndex = 0
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TP_Ajout_Modif_alertes)
        Me.TabControl1.Controls.Add(Me.TP_Liste_Actif)
        Me.TabControl1.Controls.Add(Me.TP_Liste_Expire)
        Me.TabControl1.Controls.Add(Me.TP_Profils)
        Me.TabControl1.Controls.Add(Me.TP_Reglages)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(3, 133)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(614, 342)
        Me.TabControl1.TabIndex = 13
        '
        'TP_Liste_Expire
        '
        Me.TP_Liste_Expire.BackColor = System.Drawing.Color.Salmon
        Me.TP_Liste_Expire.Controls.Add(Me.LV_Liste_Alertes_Expirer)
        Me.TP_Liste_Expire.Controls.Add(Me.BT_MAJ_Liste_Expirer)
        Me.TP_Liste_Expire.Location = New System.Drawing.Point(4, 22)
        Me.TP_Liste_Expire.Name = "TP_Liste_Expire"
        Me.TP_Liste_Expire.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Liste_Expire.Size = New System.Drawing.Size(606, 316)
        Me.TP_Liste_Expire.TabIndex = 3
        Me.TP_Liste_Expire.Text = "Alertes expirées"
        '
        'LV_Liste_Alertes_Expirer
        '
        Me.LV_Liste_Alertes_Expirer.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.alerte_list_expire_id, Me.alerte_list_expire_date, Me.alerte_list_expire_heure, Me.alerte_list_expire_msg, Me.alerte_list_expire_status})
        Me.LV_Liste_Alertes_Expirer.ContextMenuStrip = Me.ContextMenuStrip_actions_DB
        Me.LV_Liste_Alertes_Expirer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LV_Liste_Alertes_Expirer.FullRowSelect = True
        Me.LV_Liste_Alertes_Expirer.Location = New System.Drawing.Point(3, 3)
        Me.LV_Liste_Alertes_Expirer.Name = "LV_Liste_Alertes_Expirer"
        Me.LV_Liste_Alertes_Expirer.Size = New System.Drawing.Size(600, 287)
        Me.LV_Liste_Alertes_Expirer.TabIndex = 16
        Me.LV_Liste_Alertes_Expirer.UseCompatibleStateImageBehavior = False
        Me.LV_Liste_Alertes_Expirer.View = System.Windows.Forms.View.Details
        '
        'alerte_list_expire_id
        '
        Me.alerte_list_expire_id.Text = "ID"
        Me.alerte_list_expire_id.Width = 40
        '
        'alerte_list_expire_date
        '
        Me.alerte_list_expire_date.Text = "Date"
        Me.alerte_list_expire_date.Width = 70
        '
        'alerte_list_expire_heure
        '
        Me.alerte_list_expire_heure.Text = "Heure"
        '
        'alerte_list_expire_msg
        '
        Me.alerte_list_expire_msg.Text = "Message"
        Me.alerte_list_expire_msg.Width = 370
        '
        'alerte_list_expire_status
        '
        Me.alerte_list_expire_status.Text = "Status"
        '
        'BT_MAJ_Liste_Expirer
        '
        Me.BT_MAJ_Liste_Expirer.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BT_MAJ_Liste_Expirer.Location = New System.Drawing.Point(3, 290)
        Me.BT_MAJ_Liste_Expirer.Name = "BT_MAJ_Liste_Expirer"
        Me.BT_MAJ_Liste_Expirer.Size = New System.Drawing.Size(600, 23)
        Me.BT_MAJ_Liste_Expirer.TabIndex = 15
        Me.BT_MAJ_Liste_Expirer.Text = "Mettre à jour la liste"
        Me.BT_MAJ_Liste_Expirer.UseVisualStyleBackColor = True
        '
        'TP_Profils
        '
        Me.TP_Profils.Controls.Add(Me.LV_Liste_Profils)
        Me.TP_Profils.Location = New System.Drawing.Point(4, 22)
        Me.TP_Profils.Name = "TP_Profils"
        Me.TP_Profils.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Profils.Size = New System.Drawing.Size(606, 316)
        Me.TP_Profils.TabIndex = 4
        Me.TP_Profils.Text = "Profils"
        Me.TP_Profils.UseVisualStyleBackColor = True
        '
        'LV_Liste_Profils
        '
        Me.LV_Liste_Profils.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.LV_Liste_Profils.ContextMenuStrip = Me.ContextMenuStrip_actions_DB
        Me.LV_Liste_Profils.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LV_Liste_Profils.FullRowSelect = True
        Me.LV_Liste_Profils.Location = New System.Drawing.Point(3, 3)
        Me.LV_Liste_Profils.Name = "LV_Liste_Profils"
        Me.LV_Liste_Profils.Size = New System.Drawing.Size(600, 310)
        Me.LV_Liste_Profils.TabIndex = 17
        Me.LV_Liste_Profils.UseCompatibleStateImageBehavior = False
        Me.LV_Liste_Profils.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "ID"
        Me.ColumnHeader1.Width = 40
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Nom"
        Me.ColumnHeader2.Width = 556
        '
        'TP_Reglages
        '
        Me.TP_Reglages.Controls.Add(Me.GroupBox7)
        Me.TP_Reglages.Controls.Add(Me.GroupBox6)
        Me.TP_Reglages.Location = New System.Drawing.Point(4, 22)
        Me.TP_Reglages.Name = "TP_Reglages"
        Me.TP_Reglages.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Reglages.Size = New System.Drawing.Size(606, 316)
        Me.TP_Reglages.TabIndex = 2
        Me.TP_Reglages.Text = "Réglages"
        Me.TP_Reglages.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.BT_Save_Reglages)
        Me.GroupBox7.Controls.Add(Me.BT_Default_Alertes)
        Me.GroupBox7.Controls.Add(Me.LB_Temps_Alertes)
        Me.GroupBox7.Controls.Add(Me.LB_Temps_CAR)
        Me.GroupBox7.Controls.Add(Me.Label4)
        Me.GroupBox7.Controls.Add(Me.TBAR_Alertes)
        Me.GroupBox7.Controls.Add(Me.BT_Default_CAR)
        Me.GroupBox7.Controls.Add(Me.Label3)
        Me.GroupBox7.Controls.Add(Me.Label2)
        Me.GroupBox7.Controls.Add(Me.TBAR_CAR)
        Me.GroupBox7.Location = New System.Drawing.Point(6, 152)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(595, 158)
        Me.GroupBox7.TabIndex = 1
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Paramètres des notifications"
        '
        'BT_Save_Reglages
        '
        Me.BT_Save_Reglages.Location = New System.Drawing.Point(222, 130)
        Me.BT_Save_Reglages.Name = "BT_Save_Reglages"
        Me.BT_Save_Reglages.Size = New System.Drawing.Size(150, 20)
        Me.BT_Save_Reglages.TabIndex = 9
        Me.BT_Save_Reglages.Text = "Enregistrer les paramètres"
        Me.BT_Save_Reglages.UseVisualStyleBackColor = True
        '
        'BT_Default_Alertes
        '
        Me.BT_Default_Alertes.Location = New System.Drawing.Point(514, 101)
        Me.BT_Default_Alertes.Name = "BT_Default_Alertes"
        Me.BT_Default_Alertes.Size = New System.Drawing.Size(75, 23)
        Me.BT_Default_Alertes.TabIndex = 8
        Me.BT_Default_Alertes.Text = "Par défaut"
        Me.BT_Default_Alertes.UseVisualStyleBackColor = True
        '
        'LB_Temps_Alertes
        '
        Me.LB_Temps_Alertes.AutoSize = True
        Me.LB_Temps_Alertes.Location = New System.Drawing.Point(467, 106)
        Me.LB_Temps_Alertes.Name = "LB_Temps_Alertes"
        Me.LB_Temps_Alertes.Size = New System.Drawing.Size(41, 13)
        Me.LB_Temps_Alertes.TabIndex = 7
        Me.LB_Temps_Alertes.Text = "10 Sec"
        '
        'LB_Temps_CAR
        '
        Me.LB_Temps_CAR.AutoSize = True
        Me.LB_Temps_CAR.Location = New System.Drawing.Point(467, 54)
        Me.LB_Temps_CAR.Name = "LB_Temps_CAR"
        Me.LB_Temps_CAR.Size = New System.Drawing.Size(41, 13)
        Me.LB_Temps_CAR.TabIndex = 6
        Me.LB_Temps_CAR.Text = "10 Sec"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 87)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Alertes"
        '
        'TBAR_Alertes
        '
        Me.TBAR_Alertes.AutoSize = False
        Me.TBAR_Alertes.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TBAR_Alertes.Location = New System.Drawing.Point(6, 101)
        Me.TBAR_Alertes.Maximum = 60
        Me.TBAR_Alertes.Name = "TBAR_Alertes"
        Me.TBAR_Alertes.Size = New System.Drawing.Size(455, 23)
        Me.TBAR_Alertes.TabIndex = 4
        Me.TBAR_Alertes.Value = 10
        '
        'BT_Default_CAR
        '
        Me.BT_Default_CAR.Location = New System.Drawing.Point(514, 49)
        Me.BT_Default_CAR.Name = "BT_Default_CAR"
        Me.BT_Default_CAR.Size = New System.Drawing.Size(75, 23)
        Me.BT_Default_CAR.TabIndex = 3
        Me.BT_Default_CAR.Text = "Par défaut"
        Me.BT_Default_CAR.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Compte à rebours"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(205, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(184, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Délai avant de masquer la notification"
        '
        'TBAR_CAR
        '
        Me.TBAR_CAR.AutoSize = False
        Me.TBAR_CAR.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TBAR_CAR.Location = New System.Drawing.Point(9, 49)
        Me.TBAR_CAR.Maximum = 60
        Me.TBAR_CAR.Name = "TBAR_CAR"
        Me.TBAR_CAR.Size = New System.Drawing.Size(452, 23)
        Me.TBAR_CAR.TabIndex = 0
        Me.TBAR_CAR.Value = 10
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.PictureBox5)
        Me.GroupBox6.Controls.Add(Me.CBX_Sound)
        Me.GroupBox6.Controls.Add(Me.Label5)
        Me.GroupBox6.Controls.Add(Me.Label1)
        Me.GroupBox6.Controls.Add(Me.PictureBox3)
        Me.GroupBox6.Controls.Add(Me.CBX_Auto_Start)
        Me.GroupBox6.Controls.Add(Me.PictureBox2)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(595, 140)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Paramètres principaux"
        '
        'CBX_Sound
        '
        Me.CBX_Sound.AutoSize = True
        Me.CBX_Sound.Location = New System.Drawing.Point(27, 50)
        Me.CBX_Sound.Name = "CBX_Sound"
        Me.CBX_Sound.Size = New System.Drawing.Size(191, 17)
        Me.CBX_Sound.TabIndex = 10
        Me.CBX_Sound.Text = "Utiliser un son pour les notifications"
        Me.CBX_Sound.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(302, 119)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(287, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Les paramètres ci-dessus sont automatiquement enregistrés"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(45, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(185, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "(Recommandé pour vérifier les alertes)"
        '
        'CBX_Auto_Start
        '
        Me.CBX_Auto_Start.AutoSize = True
        Me.CBX_Auto_Start.Location = New System.Drawing.Point(27, 19)
        Me.CBX_Auto_Start.Name = "CBX_Auto_Start"
        Me.CBX_Auto_Start.Size = New System.Drawing.Size(127, 17)
        Me.CBX_Auto_Start.TabIndex = 2
        Me.CBX_Auto_Start.Text = "Lancer au démarrage"
        Me.CBX_Auto_Start.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox4, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TabControl1, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.StatusStrip1, 0, 3)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 348.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(620, 500)
        Me.TableLayoutPanel1.TabIndex = 20
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSSLB_Horloge, Me.ToolStripStatusLabel1, Me.TSSLB_Website})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 478)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(620, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 21
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'TSSLB_Horloge
        '
        Me.TSSLB_Horloge.Name = "TSSLB_Horloge"
        Me.TSSLB_Horloge.Size = New System.Drawing.Size(50, 17)
        Me.TSSLB_Horloge.Text = "Horloge"
        '
        'Timer_chrono
        '
        Me.Timer_chrono.Interval = 1000
        '
        'PictureBox4
        '
        Me.PictureBox4.BackgroundImage = My.Resources.Resources.LorsaVex_Alert
        Me.PictureBox4.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox4.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(620, 100)
        Me.PictureBox4.TabIndex = 18
        Me.PictureBox4.TabStop = False
        '
        'BT_Modif_Alert
        '
        Me.BT_Modif_Alert.Image = My.Resources.Resources.Editer_16pix
        Me.BT_Modif_Alert.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BT_Modif_Alert.Location = New System.Drawing.Point(28, 274)
        Me.BT_Modif_Alert.Name = "BT_Modif_Alert"
        Me.BT_Modif_Alert.Size = New System.Drawing.Size(95, 23)
        Me.BT_Modif_Alert.TabIndex = 5
        Me.BT_Modif_Alert.Text = "Modifier alerte"
        Me.BT_Modif_Alert.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BT_Modif_Alert.UseVisualStyleBackColor = True
        Me.BT_Modif_Alert.Visible = False
        '
        'BT_Add_Alert
        '
        Me.BT_Add_Alert.Image = My.Resources.Resources.Plus_16pix
        Me.BT_Add_Alert.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BT_Add_Alert.Location = New System.Drawing.Point(134, 274)
        Me.BT_Add_Alert.Name = "BT_Add_Alert"
        Me.BT_Add_Alert.Size = New System.Drawing.Size(95, 23)
        Me.BT_Add_Alert.TabIndex = 1
        Me.BT_Add_Alert.Text = "Ajouter alerte"
        Me.BT_Add_Alert.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BT_Add_Alert.UseVisualStyleBackColor = True
        '
        'PB_MAJ_Date
        '
        Me.PB_MAJ_Date.BackgroundImage = My.Resources.Resources.refresh_20pix
        Me.PB_MAJ_Date.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_MAJ_Date.Location = New System.Drawing.Point(308, 20)
        Me.PB_MAJ_Date.Name = "PB_MAJ_Date"
        Me.PB_MAJ_Date.Size = New System.Drawing.Size(20, 20)
        Me.PB_MAJ_Date.TabIndex = 1
        Me.PB_MAJ_Date.TabStop = False
        '
        'EditerToolStripMenuItem
        '
        Me.EditerToolStripMenuItem.Image = My.Resources.Resources.Editer
        Me.EditerToolStripMenuItem.Name = "EditerToolStripMenuItem"
        Me.EditerToolStripMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.EditerToolStripMenuItem.Text = "Editer"
        '
        'SupprimerToolStripMenuItem
        '
        Me.SupprimerToolStripMenuItem.Image = My.Resources.Resources.Erreur
        Me.SupprimerToolStripMenuItem.Name = "SupprimerToolStripMenuItem"
        Me.SupprimerToolStripMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.SupprimerToolStripMenuItem.Text = "Supprimer"
        '
        'PictureBox5
        '
        Me.PictureBox5.BackgroundImage = My.Resources.Resources.sound
        Me.PictureBox5.Location = New System.Drawing.Point(6, 50)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(15, 15)
        Me.PictureBox5.TabIndex = 11
        Me.PictureBox5.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = My.Resources.Resources.logo_demarrer_15pix
        Me.PictureBox3.Location = New System.Drawing.Point(6, 19)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(15, 15)
        Me.PictureBox3.TabIndex = 3
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.parametres_reglages
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Location = New System.Drawing.Point(517, 19)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = My.Resources.Resources.bar1
        Me.Panel1.Controls.Add(Me.LB_User)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Location = New System.Drawing.Point(0, 100)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(620, 30)
        Me.Panel1.TabIndex = 20
        '
        'LB_User
        '
        Me.LB_User.BackColor = System.Drawing.Color.Transparent
        Me.LB_User.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_User.ForeColor = System.Drawing.Color.White
        Me.LB_User.Location = New System.Drawing.Point(513, 6)
        Me.LB_User.Name = "LB_User"
        Me.LB_User.Size = New System.Drawing.Size(100, 17)
        Me.LB_User.TabIndex = 16
        Me.LB_User.Text = "Utilisateur"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.Vistas_165
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(494, 6)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(17, 17)
        Me.PictureBox1.TabIndex = 17
        Me.PictureBox1.TabStop = False
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(339, 17)
        Me.ToolStripStatusLabel1.Spring = True
        '
        'TSSLB_Website
        '
        Me.TSSLB_Website.Name = "TSSLB_Website"
        Me.TSSLB_Website.Size = New System.Drawing.Size(185, 17)
        Me.TSSLB_Website.Text = "Site Web : www.LorsaVex.example"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(620, 500)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "LorsaVex Alert"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ContextMenuStrip_actions_DB.ResumeLayout(False)
        Me.TP_Liste_Actif.ResumeLayout(False)
        Me.TP_Ajout_Modif_alertes.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TP_Liste_Expire.ResumeLayout(False)
        Me.TP_Profils.ResumeLayout(False)
        Me.TP_Reglages.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.TBAR_Alertes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBAR_CAR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_MAJ_Date, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Timer_compte_a_rebours As System.Windows.Forms.Timer
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents BT_Cacher As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AfficherLaFenêtreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer_Verif_date As System.Windows.Forms.Timer
    Friend WithEvents LB_User As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ContextMenuStrip_actions_DB As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SupprimerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuitterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TP_Liste_Actif As System.Windows.Forms.TabPage
    Friend WithEvents LV_Liste_Alertes As System.Windows.Forms.ListView
    Friend WithEvents alerte_list_id As System.Windows.Forms.ColumnHeader
    Friend WithEvents alert_list_date As System.Windows.Forms.ColumnHeader
    Friend WithEvents alert_list_heure As System.Windows.Forms.ColumnHeader
    Friend WithEvents alert_list_msg As System.Windows.Forms.ColumnHeader
    Friend WithEvents BT_MAJ_Liste As System.Windows.Forms.Button
    Friend WithEvents TP_Ajout_Modif_alertes As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents BT_Compte_A_Rebours As System.Windows.Forms.Button
    Friend WithEvents BT_CAR_RAZ As System.Windows.Forms.Button
    Friend WithEvents LB_Restant As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents BT_Annuler_modif As System.Windows.Forms.Button
    Friend WithEvents BT_Modif_Alert As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents TB_Message As System.Windows.Forms.TextBox
    Friend WithEvents BT_Add_Alert As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents PB_MAJ_Date As System.Windows.Forms.PictureBox
    Friend WithEvents DTP_date As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTP_heure As System.Windows.Forms.DateTimePicker
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TP_Reglages As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents CBX_Auto_Start As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TBAR_Alertes As System.Windows.Forms.TrackBar
    Friend WithEvents BT_Default_CAR As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TBAR_CAR As System.Windows.Forms.TrackBar
    Friend WithEvents BT_Default_Alertes As System.Windows.Forms.Button
    Friend WithEvents LB_Temps_Alertes As System.Windows.Forms.Label
    Friend WithEvents LB_Temps_CAR As System.Windows.Forms.Label
    Friend WithEvents TP_Liste_Expire As System.Windows.Forms.TabPage
    Friend WithEvents LV_Liste_Alertes_Expirer As System.Windows.Forms.ListView
    Friend WithEvents alerte_list_expire_id As System.Windows.Forms.ColumnHeader
    Friend WithEvents alerte_list_expire_date As System.Windows.Forms.ColumnHeader
    Friend WithEvents alerte_list_expire_heure As System.Windows.Forms.ColumnHeader
    Friend WithEvents alerte_list_expire_msg As System.Windows.Forms.ColumnHeader
    Friend WithEvents BT_MAJ_Liste_Expirer As System.Windows.Forms.Button
    Friend WithEvents alerte_list_expire_status As System.Windows.Forms.ColumnHeader
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents TSSLB_Horloge As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents DTP_CAR As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTP_Chrono As System.Windows.Forms.DateTimePicker
    Friend WithEvents BT_Chrono As System.Windows.Forms.Button
    Friend WithEvents BT_Chrono_RAZ As System.Windows.Forms.Button
    Friend WithEvents Timer_chrono As System.Windows.Forms.Timer
    Friend WithEvents LB_Chrono As System.Windows.Forms.Label
    Friend WithEvents TP_Profils As System.Windows.Forms.TabPage
    Friend WithEvents LV_Liste_Profils As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents BT_Save_Reglages As System.Windows.Forms.Button
    Friend WithEvents CBX_Sound As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TSSLB_Website As System.Windows.Forms.ToolStripStatusLabel

End Class
