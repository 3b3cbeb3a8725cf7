<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Status_On_Of = New System.Windows.Forms.Label()
        Me.Status_Name = New System.Windows.Forms.Label()
        Me.Last_V = New System.Windows.Forms.Label()
        Me.Current_V = New System.Windows.Forms.Label()
        Me.versaos = New System.Windows.Forms.Label()
        Me.versaop = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MenuPlayerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RegisterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddTPointToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrocarSenhaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SupportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnunciosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DonatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Fechar = New System.Windows.Forms.PictureBox()
        Me.Minimizar = New System.Windows.Forms.PictureBox()
        Me.DiscordPictureBox = New System.Windows.Forms.PictureBox()
        Me.FacebookPictureBox = New System.Windows.Forms.PictureBox()
        Me.ForumPictureBox = New System.Windows.Forms.PictureBox()
        Me.DoacaoPictureBox = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.EnterGame = New System.Windows.Forms.PictureBox()
        Me.ForumPictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Servidor = New System.Windows.Forms.Label()
        Me.CheckBoxPtBr = New System.Windows.Forms.CheckBox()
        Me.Progressbar1 = New TOProgressbar()
        Me.Progressbar2 = New TOProgressbar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Fechar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Minimizar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DiscordPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FacebookPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ForumPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DoacaoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnterGame, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ForumPictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 10
        '
        'Status_On_Of
        '
        Me.Status_On_Of.AutoSize = True
        Me.Status_On_Of.BackColor = System.Drawing.Color.DarkGray
        Me.Status_On_Of.ForeColor = System.Drawing.Color.White
        Me.Status_On_Of.Location = New System.Drawing.Point(78, 409)
        Me.Status_On_Of.Name = "Status_On_Of"
        Me.Status_On_Of.Size = New System.Drawing.Size(74, 13)
        Me.Status_On_Of.TabIndex = 21
        Me.Status_On_Of.Text = "Status On - Of"
        Me.Status_On_Of.Visible = False
        '
        'Status_Name
        '
        Me.Status_Name.AutoSize = True
        Me.Status_Name.BackColor = System.Drawing.Color.DarkGray
        Me.Status_Name.ForeColor = System.Drawing.Color.White
        Me.Status_Name.Location = New System.Drawing.Point(29, 327)
        Me.Status_Name.Name = "Status_Name"
        Me.Status_Name.Size = New System.Drawing.Size(150, 13)
        Me.Status_Name.TabIndex = 20
        Me.Status_Name.Text = "Your client version is the latest"
        '
        'Last_V
        '
        Me.Last_V.AutoSize = True
        Me.Last_V.BackColor = System.Drawing.Color.DarkGray
        Me.Last_V.ForeColor = System.Drawing.Color.White
        Me.Last_V.Location = New System.Drawing.Point(366, 377)
        Me.Last_V.Name = "Last_V"
        Me.Last_V.Size = New System.Drawing.Size(68, 13)
        Me.Last_V.TabIndex = 15
        Me.Last_V.Text = "Last Version:"
        '
        'Current_V
        '
        Me.Current_V.AutoSize = True
        Me.Current_V.BackColor = System.Drawing.Color.DarkGray
        Me.Current_V.ForeColor = System.Drawing.Color.White
        Me.Current_V.Location = New System.Drawing.Point(366, 353)
        Me.Current_V.Name = "Current_V"
        Me.Current_V.Size = New System.Drawing.Size(82, 13)
        Me.Current_V.TabIndex = 16
        Me.Current_V.Text = "Current Version:"
        '
        'versaos
        '
        Me.versaos.AutoSize = True
        Me.versaos.BackColor = System.Drawing.Color.DarkGray
        Me.versaos.ForeColor = System.Drawing.Color.Red
        Me.versaos.Location = New System.Drawing.Point(432, 377)
        Me.versaos.Name = "versaos"
        Me.versaos.Size = New System.Drawing.Size(22, 13)
        Me.versaos.TabIndex = 17
        Me.versaos.Text = "0.0"
        '
        'versaop
        '
        Me.versaop.AutoSize = True
        Me.versaop.BackColor = System.Drawing.Color.DarkGray
        Me.versaop.ForeColor = System.Drawing.Color.Red
        Me.versaop.Location = New System.Drawing.Point(446, 353)
        Me.versaop.Name = "versaop"
        Me.versaop.Size = New System.Drawing.Size(22, 13)
        Me.versaop.TabIndex = 18
        Me.versaop.Text = "0.0"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.DarkGray
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuPlayerToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(486, 15)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MenuStrip1.Size = New System.Drawing.Size(113, 24)
        Me.MenuStrip1.TabIndex = 23
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MenuPlayerToolStripMenuItem
        '
        Me.MenuPlayerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RegisterToolStripMenuItem, Me.AddTPointToolStripMenuItem, Me.TrocarSenhaToolStripMenuItem, Me.SupportToolStripMenuItem, Me.AnunciosToolStripMenuItem, Me.DonatToolStripMenuItem})
        Me.MenuPlayerToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.MenuPlayerToolStripMenuItem.Image = Global.LauncherUpdate.My.Resources.Resources.player
        Me.MenuPlayerToolStripMenuItem.Name = "MenuPlayerToolStripMenuItem"
        Me.MenuPlayerToolStripMenuItem.Size = New System.Drawing.Size(101, 20)
        Me.MenuPlayerToolStripMenuItem.Text = "Menu Player"
        '
        'RegisterToolStripMenuItem
        '
        Me.RegisterToolStripMenuItem.Image = Global.LauncherUpdate.My.Resources.Resources.cadeado
        Me.RegisterToolStripMenuItem.Name = "RegisterToolStripMenuItem"
        Me.RegisterToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.RegisterToolStripMenuItem.Text = "Register"
        '
        'AddTPointToolStripMenuItem
        '
        Me.AddTPointToolStripMenuItem.Image = CType(resources.GetObject("AddTPointToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AddTPointToolStripMenuItem.Name = "AddTPointToolStripMenuItem"
        Me.AddTPointToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.AddTPointToolStripMenuItem.Text = "Add T-Point"
        '
        'TrocarSenhaToolStripMenuItem
        '
        Me.TrocarSenhaToolStripMenuItem.Image = Global.LauncherUpdate.My.Resources.Resources.chave
        Me.TrocarSenhaToolStripMenuItem.Name = "TrocarSenhaToolStripMenuItem"
        Me.TrocarSenhaToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.TrocarSenhaToolStripMenuItem.Text = "Trocar senha"
        '
        'SupportToolStripMenuItem
        '
        Me.SupportToolStripMenuItem.Image = Global.LauncherUpdate.My.Resources.Resources.gmsp
        Me.SupportToolStripMenuItem.Name = "SupportToolStripMenuItem"
        Me.SupportToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.SupportToolStripMenuItem.Text = "Support"
        '
        'AnunciosToolStripMenuItem
        '
        Me.AnunciosToolStripMenuItem.Image = Global.LauncherUpdate.My.Resources.Resources.anuncios
        Me.AnunciosToolStripMenuItem.Name = "AnunciosToolStripMenuItem"
        Me.AnunciosToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.AnunciosToolStripMenuItem.Text = "Anuncios"
        '
        'DonatToolStripMenuItem
        '
        Me.DonatToolStripMenuItem.Image = Global.LauncherUpdate.My.Resources.Resources.loja
        Me.DonatToolStripMenuItem.Name = "DonatToolStripMenuItem"
        Me.DonatToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.DonatToolStripMenuItem.Text = "Donat"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Black
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Location = New System.Drawing.Point(486, 245)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(247, 66)
        Me.PictureBox2.TabIndex = 29
        Me.PictureBox2.TabStop = False
        '
        'Fechar
        '
        Me.Fechar.BackColor = System.Drawing.Color.DarkGray
        Me.Fechar.BackgroundImage = Global.LauncherUpdate.My.Resources.Resources.tb_fechar
        Me.Fechar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Fechar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Fechar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Fechar.Location = New System.Drawing.Point(712, 12)
        Me.Fechar.Name = "Fechar"
        Me.Fechar.Size = New System.Drawing.Size(21, 19)
        Me.Fechar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Fechar.TabIndex = 7
        Me.Fechar.TabStop = False
        '
        'Minimizar
        '
        Me.Minimizar.BackColor = System.Drawing.Color.DarkGray
        Me.Minimizar.BackgroundImage = Global.LauncherUpdate.My.Resources.Resources.tb_minimizar
        Me.Minimizar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Minimizar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Minimizar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Minimizar.Location = New System.Drawing.Point(685, 12)
        Me.Minimizar.Name = "Minimizar"
        Me.Minimizar.Size = New System.Drawing.Size(21, 19)
        Me.Minimizar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Minimizar.TabIndex = 6
        Me.Minimizar.TabStop = False
        '
        'DiscordPictureBox
        '
        Me.DiscordPictureBox.BackColor = System.Drawing.Color.DarkGray
        Me.DiscordPictureBox.BackgroundImage = Global.LauncherUpdate.My.Resources.Resources.button_discord
        Me.DiscordPictureBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DiscordPictureBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DiscordPictureBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DiscordPictureBox.Location = New System.Drawing.Point(397, 245)
        Me.DiscordPictureBox.Name = "DiscordPictureBox"
        Me.DiscordPictureBox.Size = New System.Drawing.Size(83, 66)
        Me.DiscordPictureBox.TabIndex = 27
        Me.DiscordPictureBox.TabStop = False
        '
        'FacebookPictureBox
        '
        Me.FacebookPictureBox.BackgroundImage = Global.LauncherUpdate.My.Resources.Resources.button_facebook1
        Me.FacebookPictureBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.FacebookPictureBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FacebookPictureBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FacebookPictureBox.Location = New System.Drawing.Point(308, 245)
        Me.FacebookPictureBox.Name = "FacebookPictureBox"
        Me.FacebookPictureBox.Size = New System.Drawing.Size(83, 66)
        Me.FacebookPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FacebookPictureBox.TabIndex = 26
        Me.FacebookPictureBox.TabStop = False
        '
        'ForumPictureBox
        '
        Me.ForumPictureBox.BackColor = System.Drawing.Color.DarkGray
        Me.ForumPictureBox.BackgroundImage = Global.LauncherUpdate.My.Resources.Resources.button_forum
        Me.ForumPictureBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ForumPictureBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ForumPictureBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ForumPictureBox.Location = New System.Drawing.Point(219, 245)
        Me.ForumPictureBox.Name = "ForumPictureBox"
        Me.ForumPictureBox.Size = New System.Drawing.Size(83, 66)
        Me.ForumPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ForumPictureBox.TabIndex = 25
        Me.ForumPictureBox.TabStop = False
        '
        'DoacaoPictureBox
        '
        Me.DoacaoPictureBox.BackColor = System.Drawing.Color.DarkGray
        Me.DoacaoPictureBox.BackgroundImage = Global.LauncherUpdate.My.Resources.Resources.button_doacoes
        Me.DoacaoPictureBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DoacaoPictureBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DoacaoPictureBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoacaoPictureBox.Location = New System.Drawing.Point(17, 245)
        Me.DoacaoPictureBox.Name = "DoacaoPictureBox"
        Me.DoacaoPictureBox.Size = New System.Drawing.Size(196, 66)
        Me.DoacaoPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DoacaoPictureBox.TabIndex = 24
        Me.DoacaoPictureBox.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.DarkGray
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox1.Location = New System.Drawing.Point(17, 15)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(463, 224)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 28
        Me.PictureBox1.TabStop = False
        '
        'EnterGame
        '
        Me.EnterGame.BackColor = System.Drawing.Color.Black
        Me.EnterGame.BackgroundImage = Global.LauncherUpdate.My.Resources.Resources.BTjogar
        Me.EnterGame.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.EnterGame.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EnterGame.Cursor = System.Windows.Forms.Cursors.Hand
        Me.EnterGame.Location = New System.Drawing.Point(526, 322)
        Me.EnterGame.Name = "EnterGame"
        Me.EnterGame.Size = New System.Drawing.Size(161, 78)
        Me.EnterGame.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.EnterGame.TabIndex = 3
        Me.EnterGame.TabStop = False
        '
        'ForumPictureBox1
        '
        Me.ForumPictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.ForumPictureBox1.BackgroundImage = CType(resources.GetObject("ForumPictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.ForumPictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ForumPictureBox1.Location = New System.Drawing.Point(-1, -3)
        Me.ForumPictureBox1.Name = "ForumPictureBox1"
        Me.ForumPictureBox1.Size = New System.Drawing.Size(753, 437)
        Me.ForumPictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ForumPictureBox1.TabIndex = 5
        Me.ForumPictureBox1.TabStop = False
        '
        'Servidor
        '
        Me.Servidor.AutoSize = True
        Me.Servidor.BackColor = System.Drawing.Color.DarkGray
        Me.Servidor.ForeColor = System.Drawing.Color.White
        Me.Servidor.Location = New System.Drawing.Point(29, 409)
        Me.Servidor.Name = "Servidor"
        Me.Servidor.Size = New System.Drawing.Size(49, 13)
        Me.Servidor.TabIndex = 30
        Me.Servidor.Text = "Servidor:"
        Me.Servidor.Visible = False
        '
        'CheckBoxPtBr
        '
        Me.CheckBoxPtBr.AutoSize = True
        Me.CheckBoxPtBr.Location = New System.Drawing.Point(612, 15)
        Me.CheckBoxPtBr.Name = "CheckBoxPtBr"
        Me.CheckBoxPtBr.Size = New System.Drawing.Size(58, 17)
        Me.CheckBoxPtBr.TabIndex = 31
        Me.CheckBoxPtBr.Text = "PT-BR"
        Me.CheckBoxPtBr.UseVisualStyleBackColor = True
        Me.CheckBoxPtBr.Visible = False
        '
        'Progressbar1
        '
        Me.Progressbar1.Animated = True
        Me.Progressbar1.BackColor = System.Drawing.Color.LightGray
        Me.Progressbar1.Colors = New Bloom(-1) {}
        Me.Progressbar1.Customization = ""
        Me.Progressbar1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Progressbar1.Image = Nothing
        Me.Progressbar1.Location = New System.Drawing.Point(31, 352)
        Me.Progressbar1.Maximum = 100
        Me.Progressbar1.Name = "Progressbar1"
        Me.Progressbar1.NoRounding = False
        Me.Progressbar1.Size = New System.Drawing.Size(331, 16)
        Me.Progressbar1.TabIndex = 4
        Me.Progressbar1.Transparent = False
        Me.Progressbar1.Value = 0
        '
        'Progressbar2
        '
        Me.Progressbar2.Animated = True
        Me.Progressbar2.Colors = New Bloom(-1) {}
        Me.Progressbar2.Customization = ""
        Me.Progressbar2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Progressbar2.Image = Nothing
        Me.Progressbar2.Location = New System.Drawing.Point(31, 376)
        Me.Progressbar2.Maximum = 100
        Me.Progressbar2.Name = "Progressbar2"
        Me.Progressbar2.NoRounding = False
        Me.Progressbar2.Size = New System.Drawing.Size(331, 16)
        Me.Progressbar2.TabIndex = 4
        Me.Progressbar2.Transparent = False
        Me.Progressbar2.Value = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(484, 121)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(253, 37)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "Launcher Teste"
        Me.Label1.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(749, 434)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CheckBoxPtBr)
        Me.Controls.Add(Me.Servidor)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Fechar)
        Me.Controls.Add(Me.Minimizar)
        Me.Controls.Add(Me.DiscordPictureBox)
        Me.Controls.Add(Me.FacebookPictureBox)
        Me.Controls.Add(Me.ForumPictureBox)
        Me.Controls.Add(Me.DoacaoPictureBox)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Status_On_Of)
        Me.Controls.Add(Me.Status_Name)
        Me.Controls.Add(Me.Last_V)
        Me.Controls.Add(Me.Current_V)
        Me.Controls.Add(Me.versaos)
        Me.Controls.Add(Me.versaop)
        Me.Controls.Add(Me.Progressbar1)
        Me.Controls.Add(Me.Progressbar2)
        Me.Controls.Add(Me.EnterGame)
        Me.Controls.Add(Me.ForumPictureBox1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.TransparencyKey = System.Drawing.Color.Lavender
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Fechar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Minimizar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DiscordPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FacebookPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ForumPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DoacaoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnterGame, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ForumPictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents EnterGame As System.Windows.Forms.PictureBox
    Friend WithEvents Progressbar2 As TOProgressbar
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Progressbar1 As TOProgressbar
    Friend WithEvents ForumPictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Minimizar As System.Windows.Forms.PictureBox
    Friend WithEvents Fechar As System.Windows.Forms.PictureBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Status_On_Of As System.Windows.Forms.Label
    Friend WithEvents Status_Name As System.Windows.Forms.Label
    Friend WithEvents Last_V As System.Windows.Forms.Label
    Friend WithEvents Current_V As System.Windows.Forms.Label
    Friend WithEvents versaos As System.Windows.Forms.Label
    Friend WithEvents versaop As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MenuPlayerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddTPointToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrocarSenhaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SupportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnunciosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DonatToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DoacaoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents ForumPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents FacebookPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents DiscordPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Servidor As Label
    Friend WithEvents CheckBoxPtBr As CheckBox
    Friend WithEvents Label1 As Label
End Class
