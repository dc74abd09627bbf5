<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_princ
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(form_princ))
        Me.pbox_imagem = New System.Windows.Forms.PictureBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.bot_sair = New System.Windows.Forms.Button
        Me.Maximizar = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cb_inverter = New System.Windows.Forms.CheckBox
        Me.bot_sin_parque = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.bot_sin_fim = New System.Windows.Forms.Button
        Me.bot_sin_esquerda = New System.Windows.Forms.Button
        Me.bot_sin_frente = New System.Windows.Forms.Button
        Me.bot_sin_parar = New System.Windows.Forms.Button
        Me.GBMenu = New System.Windows.Forms.GroupBox
        CType(Me.pbox_imagem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GBMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'pbox_imagem
        '
        Me.pbox_imagem.BackColor = System.Drawing.Color.Black
        Me.pbox_imagem.BackgroundImage = CType(resources.GetObject("pbox_imagem.BackgroundImage"), System.Drawing.Image)
        Me.pbox_imagem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbox_imagem.Location = New System.Drawing.Point(193, 32)
        Me.pbox_imagem.Name = "pbox_imagem"
        Me.pbox_imagem.Size = New System.Drawing.Size(300, 300)
        Me.pbox_imagem.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbox_imagem.TabIndex = 4
        Me.pbox_imagem.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.bot_sair)
        Me.GroupBox2.Controls.Add(Me.Maximizar)
        Me.GroupBox2.Location = New System.Drawing.Point(9, 255)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(97, 81)
        Me.GroupBox2.TabIndex = 14
        Me.GroupBox2.TabStop = False
        '
        'bot_sair
        '
        Me.bot_sair.Location = New System.Drawing.Point(7, 53)
        Me.bot_sair.Name = "bot_sair"
        Me.bot_sair.Size = New System.Drawing.Size(82, 25)
        Me.bot_sair.TabIndex = 12
        Me.bot_sair.Text = "Sair"
        Me.bot_sair.UseVisualStyleBackColor = True
        '
        'Maximizar
        '
        Me.Maximizar.Location = New System.Drawing.Point(6, 14)
        Me.Maximizar.Name = "Maximizar"
        Me.Maximizar.Size = New System.Drawing.Size(83, 32)
        Me.Maximizar.TabIndex = 10
        Me.Maximizar.Text = "Maximizar"
        Me.Maximizar.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cb_inverter)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 189)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(97, 60)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        '
        'cb_inverter
        '
        Me.cb_inverter.Appearance = System.Windows.Forms.Appearance.Button
        Me.cb_inverter.AutoSize = True
        Me.cb_inverter.Location = New System.Drawing.Point(14, 19)
        Me.cb_inverter.Name = "cb_inverter"
        Me.cb_inverter.Size = New System.Drawing.Size(74, 23)
        Me.cb_inverter.TabIndex = 12
        Me.cb_inverter.Text = "I n v e r t e r"
        Me.cb_inverter.UseVisualStyleBackColor = True
        '
        'bot_sin_parque
        '
        Me.bot_sin_parque.Location = New System.Drawing.Point(6, 132)
        Me.bot_sin_parque.Name = "bot_sin_parque"
        Me.bot_sin_parque.Size = New System.Drawing.Size(82, 23)
        Me.bot_sin_parque.TabIndex = 23
        Me.bot_sin_parque.Text = "Parque"
        Me.bot_sin_parque.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.bot_sin_parque)
        Me.GroupBox3.Controls.Add(Me.bot_sin_fim)
        Me.GroupBox3.Controls.Add(Me.bot_sin_esquerda)
        Me.GroupBox3.Controls.Add(Me.bot_sin_frente)
        Me.GroupBox3.Controls.Add(Me.bot_sin_parar)
        Me.GroupBox3.Location = New System.Drawing.Point(9, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(97, 171)
        Me.GroupBox3.TabIndex = 13
        Me.GroupBox3.TabStop = False
        '
        'bot_sin_fim
        '
        Me.bot_sin_fim.Location = New System.Drawing.Point(6, 103)
        Me.bot_sin_fim.Name = "bot_sin_fim"
        Me.bot_sin_fim.Size = New System.Drawing.Size(82, 23)
        Me.bot_sin_fim.TabIndex = 22
        Me.bot_sin_fim.Text = "Fim"
        Me.bot_sin_fim.UseVisualStyleBackColor = True
        '
        'bot_sin_esquerda
        '
        Me.bot_sin_esquerda.Location = New System.Drawing.Point(6, 74)
        Me.bot_sin_esquerda.Name = "bot_sin_esquerda"
        Me.bot_sin_esquerda.Size = New System.Drawing.Size(82, 23)
        Me.bot_sin_esquerda.TabIndex = 21
        Me.bot_sin_esquerda.Text = "Esquerda"
        Me.bot_sin_esquerda.UseVisualStyleBackColor = True
        '
        'bot_sin_frente
        '
        Me.bot_sin_frente.Location = New System.Drawing.Point(6, 45)
        Me.bot_sin_frente.Name = "bot_sin_frente"
        Me.bot_sin_frente.Size = New System.Drawing.Size(82, 23)
        Me.bot_sin_frente.TabIndex = 20
        Me.bot_sin_frente.Text = "Frente"
        Me.bot_sin_frente.UseVisualStyleBackColor = True
        '
        'bot_sin_parar
        '
        Me.bot_sin_parar.Location = New System.Drawing.Point(6, 16)
        Me.bot_sin_parar.Name = "bot_sin_parar"
        Me.bot_sin_parar.Size = New System.Drawing.Size(82, 23)
        Me.bot_sin_parar.TabIndex = 19
        Me.bot_sin_parar.Text = "Parar"
        Me.bot_sin_parar.UseVisualStyleBackColor = True
        '
        'GBMenu
        '
        Me.GBMenu.Controls.Add(Me.GroupBox2)
        Me.GBMenu.Controls.Add(Me.GroupBox3)
        Me.GBMenu.Controls.Add(Me.GroupBox1)
        Me.GBMenu.Location = New System.Drawing.Point(43, 15)
        Me.GBMenu.Name = "GBMenu"
        Me.GBMenu.Size = New System.Drawing.Size(113, 342)
        Me.GBMenu.TabIndex = 5
        Me.GBMenu.TabStop = False
        Me.GBMenu.Text = "Menu"
        '
        'form_princ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(586, 386)
        Me.ControlBox = False
        Me.Controls.Add(Me.GBMenu)
        Me.Controls.Add(Me.pbox_imagem)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "form_princ"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.pbox_imagem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GBMenu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pbox_imagem As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents bot_sair As System.Windows.Forms.Button
    Friend WithEvents Maximizar As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cb_inverter As System.Windows.Forms.CheckBox
    Friend WithEvents bot_sin_parque As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents bot_sin_fim As System.Windows.Forms.Button
    Friend WithEvents bot_sin_esquerda As System.Windows.Forms.Button
    Friend WithEvents bot_sin_frente As System.Windows.Forms.Button
    Friend WithEvents bot_sin_parar As System.Windows.Forms.Button
    Friend WithEvents GBMenu As System.Windows.Forms.GroupBox

End Class
