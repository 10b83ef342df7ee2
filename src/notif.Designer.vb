<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class notif
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(notif))
        Me.Timer_Affiche = New System.Windows.Forms.Timer(Me.components)
        Me.PB_Exit = New System.Windows.Forms.PictureBox()
        Me.Timer_Cache = New System.Windows.Forms.Timer(Me.components)
        Me.LB_Titre = New System.Windows.Forms.Label()
        Me.LB_Date_Titre = New System.Windows.Forms.Label()
        Me.LB_Heure_Titre = New System.Windows.Forms.Label()
        Me.LB_Date = New System.Windows.Forms.Label()
        Me.LB_Heure = New System.Windows.Forms.Label()
        Me.LB_Message = New System.Windows.Forms.Label()
        CType(Me.PB_Exit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer_Affiche
        '
        Me.Timer_Affiche.Interval = 10
        '
        'PB_Exit
        '
        Me.PB_Exit.BackColor = System.Drawing.Color.Transparent
        Me.PB_Exit.BackgroundImage = Global.SelneLio.My.Resources.Resources.PB_exit
        Me.PB_Exit.Location = New System.Drawing.Point(359, 5)
        Me.PB_Exit.Name = "PB_Exit"
        Me.PB_Exit.Size = New System.Drawing.Size(36, 23)
        Me.PB_Exit.TabIndex = 0
        Me.PB_Exit.TabStop = False
        '
        'Timer_Cache
        '
        Me.Timer_Cache.Interval = 5000
        '
        'LB_Titre
        '
        Me.LB_Titre.BackColor = System.Drawing.Color.Transparent
        Me.LB_Titre.Dock = System.Windows.Forms.DockStyle.Top
        Me.LB_Titre.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_Titre.ForeColor = System.Drawing.Color.Silver
        Me.LB_Titre.Location = New System.Drawing.Point(0, 0)
        Me.LB_Titre.Name = "LB_Titre"
        Me.LB_Titre.Padding = New System.Windows.Forms.Padding(0, 9, 0, 0)
        Me.LB_Titre.Size = New System.Drawing.Size(400, 26)
        Me.LB_Titre.TabIndex = 1
        Me.LB_Titre.Text = "Alerte - Notification"
        Me.LB_Titre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LB_Date_Titre
        '
        Me.LB_Date_Titre.AutoSize = True
        Me.LB_Date_Titre.BackColor = System.Drawing.Color.Transparent
        Me.LB_Date_Titre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_Date_Titre.ForeColor = System.Drawing.Color.LightGray
        Me.LB_Date_Titre.Location = New System.Drawing.Point(70, 35)
        Me.LB_Date_Titre.Name = "LB_Date_Titre"
        Me.LB_Date_Titre.Size = New System.Drawing.Size(106, 13)
        Me.LB_Date_Titre.TabIndex = 2
        Me.LB_Date_Titre.Text = "Nous sommes le :"
        '
        'LB_Heure_Titre
        '
        Me.LB_Heure_Titre.AutoSize = True
        Me.LB_Heure_Titre.BackColor = System.Drawing.Color.Transparent
        Me.LB_Heure_Titre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_Heure_Titre.ForeColor = System.Drawing.Color.LightGray
        Me.LB_Heure_Titre.Location = New System.Drawing.Point(70, 53)
        Me.LB_Heure_Titre.Name = "LB_Heure_Titre"
        Me.LB_Heure_Titre.Size = New System.Drawing.Size(43, 13)
        Me.LB_Heure_Titre.TabIndex = 3
        Me.LB_Heure_Titre.Text = "Il est :"
        '
        'LB_Date
        '
        Me.LB_Date.AutoSize = True
        Me.LB_Date.BackColor = System.Drawing.Color.Transparent
        Me.LB_Date.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_Date.ForeColor = System.Drawing.Color.LightGray
        Me.LB_Date.Location = New System.Drawing.Point(182, 35)
        Me.LB_Date.Name = "LB_Date"
        Me.LB_Date.Size = New System.Drawing.Size(10, 13)
        Me.LB_Date.TabIndex = 4
        Me.LB_Date.Text = "-"
        '
        'LB_Heure
        '
        Me.LB_Heure.AutoSize = True
        Me.LB_Heure.BackColor = System.Drawing.Color.Transparent
        Me.LB_Heure.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_Heure.ForeColor = System.Drawing.Color.LightGray
        Me.LB_Heure.Location = New System.Drawing.Point(119, 53)
        Me.LB_Heure.Name = "LB_Heure"
        Me.LB_Heure.Size = New System.Drawing.Size(10, 13)
        Me.LB_Heure.TabIndex = 5
        Me.LB_Heure.Text = "-"
        '
        'LB_Message
        '
        Me.LB_Message.AutoSize = True
        Me.LB_Message.BackColor = System.Drawing.Color.Transparent
        Me.LB_Message.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_Message.ForeColor = System.Drawing.Color.LightGray
        Me.LB_Message.Location = New System.Drawing.Point(12, 75)
        Me.LB_Message.Name = "LB_Message"
        Me.LB_Message.Size = New System.Drawing.Size(10, 13)
        Me.LB_Message.TabIndex = 6
        Me.LB_Message.Text = "-"
        '
        'notif
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.SelneLio.My.Resources.Resources.notif_3D_black_150pix
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(400, 150)
        Me.Controls.Add(Me.PB_Exit)
        Me.Controls.Add(Me.LB_Message)
        Me.Controls.Add(Me.LB_Heure)
        Me.Controls.Add(Me.LB_Date)
        Me.Controls.Add(Me.LB_Heure_Titre)
        Me.Controls.Add(Me.LB_Date_Titre)
        Me.Controls.Add(Me.LB_Titre)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "notif"
        Me.ShowInTaskbar = False
        Me.Text = "LorsaVex Alert - Notification"
        CType(Me.PB_Exit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer_Affiche As System.Windows.Forms.Timer
    Friend WithEvents PB_Exit As System.Windows.Forms.PictureBox
    Friend WithEvents Timer_Cache As System.Windows.Forms.Timer
    Friend WithEvents LB_Titre As System.Windows.Forms.Label
    Friend WithEvents LB_Date_Titre As System.Windows.Forms.Label
    Friend WithEvents LB_Heure_Titre As System.Windows.Forms.Label
    Friend WithEvents LB_Date As System.Windows.Forms.Label
    Friend WithEvents LB_Heure As System.Windows.Forms.Label
    Friend WithEvents LB_Message As System.Windows.Forms.Label
End Class
