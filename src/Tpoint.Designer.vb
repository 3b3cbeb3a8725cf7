<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Tpoint
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o devroutine a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Tpoint))
        Me.ButtonFechar = New System.Windows.Forms.Button()
        Me.ButtonMinimizar = New System.Windows.Forms.Button()
        Me.TextBoxMykey = New System.Windows.Forms.TextBox()
        Me.idkey = New System.Windows.Forms.Label()
        Me.LabelInfor = New System.Windows.Forms.Label()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.LabelCdigoDeAcesso = New System.Windows.Forms.Label()
        Me.btObterKey = New System.Windows.Forms.Button()
        Me.TimerStartButton = New System.Windows.Forms.Timer(Me.components)
        Me.btValidarKey = New System.Windows.Forms.Button()
        Me.LabelError = New System.Windows.Forms.Label()
        Me.LabelAviso = New System.Windows.Forms.Label()
        Me.TimerReiniciarTPont = New System.Windows.Forms.Timer(Me.components)
        Me.TimerContador = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonFechar
        '
        Me.ButtonFechar.BackColor = System.Drawing.Color.DarkGray
        Me.ButtonFechar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonFechar.Location = New System.Drawing.Point(332, 6)
        Me.ButtonFechar.Name = "ButtonFechar"
        Me.ButtonFechar.Size = New System.Drawing.Size(30, 24)
        Me.ButtonFechar.TabIndex = 52
        Me.ButtonFechar.Text = "X"
        Me.ButtonFechar.UseVisualStyleBackColor = False
        '
        'ButtonMinimizar
        '
        Me.ButtonMinimizar.BackColor = System.Drawing.Color.DarkGray
        Me.ButtonMinimizar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonMinimizar.Location = New System.Drawing.Point(300, 6)
        Me.ButtonMinimizar.Name = "ButtonMinimizar"
        Me.ButtonMinimizar.Size = New System.Drawing.Size(30, 24)
        Me.ButtonMinimizar.TabIndex = 51
        Me.ButtonMinimizar.Text = "-"
        Me.ButtonMinimizar.UseVisualStyleBackColor = False
        '
        'TextBoxMykey
        '
        Me.TextBoxMykey.AccessibleName = ""
        Me.TextBoxMykey.BackColor = System.Drawing.Color.Snow
        Me.TextBoxMykey.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxMykey.Location = New System.Drawing.Point(134, 368)
        Me.TextBoxMykey.Multiline = True
        Me.TextBoxMykey.Name = "TextBoxMykey"
        Me.TextBoxMykey.Size = New System.Drawing.Size(228, 17)
        Me.TextBoxMykey.TabIndex = 50
        Me.TextBoxMykey.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'idkey
        '
        Me.idkey.AutoSize = True
        Me.idkey.BackColor = System.Drawing.SystemColors.Control
        Me.idkey.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.idkey.ForeColor = System.Drawing.Color.Red
        Me.idkey.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.idkey.Location = New System.Drawing.Point(33, 335)
        Me.idkey.Name = "idkey"
        Me.idkey.Size = New System.Drawing.Size(67, 13)
        Me.idkey.TabIndex = 47
        Me.idkey.Text = "0123456789"
        Me.idkey.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.idkey.Visible = False
        '
        'LabelInfor
        '
        Me.LabelInfor.AutoSize = True
        Me.LabelInfor.BackColor = System.Drawing.Color.DarkGray
        Me.LabelInfor.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.LabelInfor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelInfor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelInfor.ForeColor = System.Drawing.Color.White
        Me.LabelInfor.Location = New System.Drawing.Point(26, 248)
        Me.LabelInfor.Name = "LabelInfor"
        Me.LabelInfor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelInfor.Size = New System.Drawing.Size(336, 104)
        Me.LabelInfor.TabIndex = 46
        Me.LabelInfor.Text = resources.GetString("LabelInfor.Text")
        Me.LabelInfor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(26, 33)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScrollBarsEnabled = False
        Me.WebBrowser1.Size = New System.Drawing.Size(336, 207)
        Me.WebBrowser1.TabIndex = 53
        Me.WebBrowser1.Url = New System.Uri("https://panel.example/t-point/T-Points.php", System.UriKind.Absolute)
        Me.WebBrowser1.Visible = False
        '
        'LabelCdigoDeAcesso
        '
        Me.LabelCdigoDeAcesso.AutoSize = True
        Me.LabelCdigoDeAcesso.BackColor = System.Drawing.Color.DarkGray
        Me.LabelCdigoDeAcesso.ForeColor = System.Drawing.Color.White
        Me.LabelCdigoDeAcesso.Location = New System.Drawing.Point(24, 370)
        Me.LabelCdigoDeAcesso.Name = "LabelCdigoDeAcesso"
        Me.LabelCdigoDeAcesso.Size = New System.Drawing.Size(93, 13)
        Me.LabelCdigoDeAcesso.TabIndex = 54
        Me.LabelCdigoDeAcesso.Text = "Código de Acesso"
        '
        'btObterKey
        '
        Me.btObterKey.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btObterKey.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btObterKey.Location = New System.Drawing.Point(26, 392)
        Me.btObterKey.Name = "btObterKey"
        Me.btObterKey.Size = New System.Drawing.Size(336, 22)
        Me.btObterKey.TabIndex = 55
        Me.btObterKey.Text = "Obiter código de acesso GRÁTIS"
        Me.btObterKey.UseVisualStyleBackColor = True
        '
        'TimerStartButton
        '
        Me.TimerStartButton.Enabled = True
        '
        'btValidarKey
        '
        Me.btValidarKey.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btValidarKey.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btValidarKey.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btValidarKey.Location = New System.Drawing.Point(26, 391)
        Me.btValidarKey.Name = "btValidarKey"
        Me.btValidarKey.Size = New System.Drawing.Size(336, 23)
        Me.btValidarKey.TabIndex = 56
        Me.btValidarKey.Text = "Entrar"
        Me.btValidarKey.UseVisualStyleBackColor = True
        Me.btValidarKey.Visible = False
        '
        'LabelError
        '
        Me.LabelError.AutoSize = True
        Me.LabelError.BackColor = System.Drawing.Color.DarkGray
        Me.LabelError.ForeColor = System.Drawing.Color.White
        Me.LabelError.Location = New System.Drawing.Point(25, 414)
        Me.LabelError.Name = "LabelError"
        Me.LabelError.Size = New System.Drawing.Size(29, 13)
        Me.LabelError.TabIndex = 57
        Me.LabelError.Text = "Error"
        Me.LabelError.Visible = False
        '
        'LabelAviso
        '
        Me.LabelAviso.AutoSize = True
        Me.LabelAviso.BackColor = System.Drawing.Color.DarkGray
        Me.LabelAviso.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAviso.ForeColor = System.Drawing.Color.White
        Me.LabelAviso.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.LabelAviso.Location = New System.Drawing.Point(69, 116)
        Me.LabelAviso.Name = "LabelAviso"
        Me.LabelAviso.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelAviso.Size = New System.Drawing.Size(246, 40)
        Me.LabelAviso.TabIndex = 58
        Me.LabelAviso.Text = "Depois de ativado o ""Painel "" " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "sera exibido aqui."
        Me.LabelAviso.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TimerReiniciarTPont
        '
        Me.TimerReiniciarTPont.Interval = 1000
        '
        'TimerContador
        '
        Me.TimerContador.Interval = 1000
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Image = My.Resources.Resources.framebg02
        Me.PictureBox1.Location = New System.Drawing.Point(-4, -2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(397, 462)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 45
        Me.PictureBox1.TabStop = False
        '
        'Tpoint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(391, 458)
        Me.Controls.Add(Me.LabelAviso)
        Me.Controls.Add(Me.LabelError)
        Me.Controls.Add(Me.btObterKey)
        Me.Controls.Add(Me.btValidarKey)
        Me.Controls.Add(Me.LabelCdigoDeAcesso)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.ButtonFechar)
        Me.Controls.Add(Me.ButtonMinimizar)
        Me.Controls.Add(Me.TextBoxMykey)
        Me.Controls.Add(Me.idkey)
        Me.Controls.Add(Me.LabelInfor)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Tpoint"
        Me.Text = "Tpoint"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonFechar As Button
    Friend WithEvents ButtonMinimizar As Button
    Friend WithEvents TextBoxMykey As TextBox
    Friend WithEvents idkey As Label
    Friend WithEvents LabelInfor As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents WebBrowser1 As WebBrowser
    Friend WithEvents LabelCdigoDeAcesso As Label
    Friend WithEvents btObterKey As Button
    Friend WithEvents TimerStartButton As Timer
    Friend WithEvents btValidarKey As Button
    Friend WithEvents LabelError As Label
    Friend WithEvents LabelAviso As Label
    Friend WithEvents TimerReiniciarTPont As Timer
    Friend WithEvents TimerContador As Timer
End Class
