<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class leitos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(leitos))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tipoaba = New System.Windows.Forms.ComboBox()
        Me.compr = New System.Windows.Forms.TextBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.aba = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.acab = New System.Windows.Forms.ComboBox()
        Me.chapa = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.larg = New System.Windows.Forms.ComboBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.tampas = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.montagem = New System.Windows.Forms.ComboBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.compara6 = New System.Windows.Forms.ComboBox()
        Me.compara5 = New System.Windows.Forms.ComboBox()
        Me.compara4 = New System.Windows.Forms.ComboBox()
        Me.compara3 = New System.Windows.Forms.ComboBox()
        Me.compara2 = New System.Windows.Forms.ComboBox()
        Me.compara1 = New System.Windows.Forms.ComboBox()
        Me.compara = New System.Windows.Forms.ComboBox()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.compara7 = New System.Windows.Forms.ComboBox()
        Me.ListBox3 = New System.Windows.Forms.ListBox()
        Me.ListBox4 = New System.Windows.Forms.ListBox()
        Me.Descr = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(19, 327)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 16)
        Me.Label1.TabIndex = 98
        Me.Label1.Text = "Tipo de Aba"
        '
        'tipoaba
        '
        Me.tipoaba.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tipoaba.FormattingEnabled = True
        Me.tipoaba.Items.AddRange(New Object() {"Externa", "Interna"})
        Me.tipoaba.Location = New System.Drawing.Point(114, 324)
        Me.tipoaba.Name = "tipoaba"
        Me.tipoaba.Size = New System.Drawing.Size(147, 24)
        Me.tipoaba.TabIndex = 97
        '
        'compr
        '
        Me.compr.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.compr.Location = New System.Drawing.Point(114, 202)
        Me.compr.Name = "compr"
        Me.compr.Size = New System.Drawing.Size(106, 22)
        Me.compr.TabIndex = 96
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.ForeColor = System.Drawing.Color.Black
        Me.CheckBox1.Location = New System.Drawing.Point(263, 196)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(104, 36)
        Me.CheckBox1.TabIndex = 95
        Me.CheckBox1.Text = "Comprimento" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   no projeto"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(19, 286)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(86, 16)
        Me.Label7.TabIndex = 94
        Me.Label7.Text = "Altura da Aba"
        '
        'aba
        '
        Me.aba.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aba.FormattingEnabled = True
        Me.aba.Location = New System.Drawing.Point(114, 283)
        Me.aba.Name = "aba"
        Me.aba.Size = New System.Drawing.Size(106, 24)
        Me.aba.TabIndex = 93
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(99, 475)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(195, 16)
        Me.Label6.TabIndex = 92
        Me.Label6.Text = "OBS: Dimensões em Milímetros"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(19, 368)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(81, 16)
        Me.Label5.TabIndex = 91
        Me.Label5.Text = "Acabamento"
        '
        'acab
        '
        Me.acab.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.acab.FormattingEnabled = True
        Me.acab.Items.AddRange(New Object() {"PZ - Pré-Zincado à fogo", "GE - Galvanizado Eletrolítico", "GF - Galvanizado à fogo", "PT - Pintura Eletrostática à pó", "AI - Aço Inox", "AL - Alumínio"})
        Me.acab.Location = New System.Drawing.Point(114, 365)
        Me.acab.Name = "acab"
        Me.acab.Size = New System.Drawing.Size(269, 24)
        Me.acab.TabIndex = 90
        '
        'chapa
        '
        Me.chapa.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chapa.FormattingEnabled = True
        Me.chapa.Location = New System.Drawing.Point(277, 283)
        Me.chapa.Name = "chapa"
        Me.chapa.Size = New System.Drawing.Size(106, 24)
        Me.chapa.TabIndex = 89
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(229, 286)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 16)
        Me.Label3.TabIndex = 88
        Me.Label3.Text = "Chapa"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(19, 204)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 16)
        Me.Label2.TabIndex = 87
        Me.Label2.Text = "Comprimento"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(97, 500)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 85
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(112, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(180, 145)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 84
        Me.PictureBox1.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(19, 246)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 16)
        Me.Label4.TabIndex = 99
        Me.Label4.Text = "Largura"
        '
        'larg
        '
        Me.larg.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.larg.FormattingEnabled = True
        Me.larg.Items.AddRange(New Object() {"200", "300", "400", "500", "600", "700", "800", "900", "1000", "1200"})
        Me.larg.Location = New System.Drawing.Point(114, 242)
        Me.larg.Name = "larg"
        Me.larg.Size = New System.Drawing.Size(106, 24)
        Me.larg.TabIndex = 100
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.ForeColor = System.Drawing.Color.Black
        Me.CheckBox2.Location = New System.Drawing.Point(22, 404)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(65, 20)
        Me.CheckBox2.TabIndex = 101
        Me.CheckBox2.Text = "Tampa"
        Me.CheckBox2.UseVisualStyleBackColor = False
        '
        'tampas
        '
        Me.tampas.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tampas.FormattingEnabled = True
        Me.tampas.Location = New System.Drawing.Point(114, 404)
        Me.tampas.Name = "tampas"
        Me.tampas.Size = New System.Drawing.Size(269, 24)
        Me.tampas.TabIndex = 102
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(18, 447)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(69, 16)
        Me.Label8.TabIndex = 104
        Me.Label8.Text = "Montagem"
        '
        'montagem
        '
        Me.montagem.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.montagem.FormattingEnabled = True
        Me.montagem.Items.AddRange(New Object() {"Soldado", "Cravado"})
        Me.montagem.Location = New System.Drawing.Point(114, 444)
        Me.montagem.Name = "montagem"
        Me.montagem.Size = New System.Drawing.Size(106, 24)
        Me.montagem.TabIndex = 103
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(267, 320)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(116, 33)
        Me.PictureBox2.TabIndex = 109
        Me.PictureBox2.TabStop = False
        '
        'compara6
        '
        Me.compara6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.compara6.FormattingEnabled = True
        Me.compara6.Location = New System.Drawing.Point(410, 155)
        Me.compara6.Name = "compara6"
        Me.compara6.Size = New System.Drawing.Size(57, 24)
        Me.compara6.TabIndex = 159
        '
        'compara5
        '
        Me.compara5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.compara5.FormattingEnabled = True
        Me.compara5.Location = New System.Drawing.Point(410, 127)
        Me.compara5.Name = "compara5"
        Me.compara5.Size = New System.Drawing.Size(57, 24)
        Me.compara5.TabIndex = 158
        '
        'compara4
        '
        Me.compara4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.compara4.FormattingEnabled = True
        Me.compara4.Location = New System.Drawing.Point(410, 97)
        Me.compara4.Name = "compara4"
        Me.compara4.Size = New System.Drawing.Size(57, 24)
        Me.compara4.TabIndex = 157
        '
        'compara3
        '
        Me.compara3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.compara3.FormattingEnabled = True
        Me.compara3.Location = New System.Drawing.Point(410, 76)
        Me.compara3.Name = "compara3"
        Me.compara3.Size = New System.Drawing.Size(57, 24)
        Me.compara3.TabIndex = 156
        '
        'compara2
        '
        Me.compara2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.compara2.FormattingEnabled = True
        Me.compara2.Location = New System.Drawing.Point(400, 55)
        Me.compara2.Name = "compara2"
        Me.compara2.Size = New System.Drawing.Size(57, 24)
        Me.compara2.TabIndex = 155
        '
        'compara1
        '
        Me.compara1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.compara1.FormattingEnabled = True
        Me.compara1.Location = New System.Drawing.Point(410, 35)
        Me.compara1.Name = "compara1"
        Me.compara1.Size = New System.Drawing.Size(57, 24)
        Me.compara1.TabIndex = 154
        '
        'compara
        '
        Me.compara.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.compara.FormattingEnabled = True
        Me.compara.Location = New System.Drawing.Point(410, 12)
        Me.compara.Name = "compara"
        Me.compara.Size = New System.Drawing.Size(57, 24)
        Me.compara.TabIndex = 153
        '
        'ListBox2
        '
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Location = New System.Drawing.Point(234, 228)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(36, 17)
        Me.ListBox2.TabIndex = 161
        Me.ListBox2.Visible = False
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(332, 29)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(36, 17)
        Me.ListBox1.TabIndex = 160
        Me.ListBox1.Visible = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(221, 500)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 86
        Me.Button2.Text = "Cancelar"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'compara7
        '
        Me.compara7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.compara7.FormattingEnabled = True
        Me.compara7.Location = New System.Drawing.Point(410, 182)
        Me.compara7.Name = "compara7"
        Me.compara7.Size = New System.Drawing.Size(57, 24)
        Me.compara7.TabIndex = 163
        '
        'ListBox3
        '
        Me.ListBox3.FormattingEnabled = True
        Me.ListBox3.Location = New System.Drawing.Point(263, 444)
        Me.ListBox3.Name = "ListBox3"
        Me.ListBox3.Size = New System.Drawing.Size(36, 17)
        Me.ListBox3.TabIndex = 164
        Me.ListBox3.Visible = False
        '
        'ListBox4
        '
        Me.ListBox4.FormattingEnabled = True
        Me.ListBox4.Location = New System.Drawing.Point(318, 444)
        Me.ListBox4.Name = "ListBox4"
        Me.ListBox4.Size = New System.Drawing.Size(36, 17)
        Me.ListBox4.TabIndex = 165
        Me.ListBox4.Visible = False
        '
        'Descr
        '
        Me.Descr.BackColor = System.Drawing.Color.Transparent
        Me.Descr.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Descr.ForeColor = System.Drawing.Color.Black
        Me.Descr.Location = New System.Drawing.Point(94, 165)
        Me.Descr.Name = "Descr"
        Me.Descr.Size = New System.Drawing.Size(209, 16)
        Me.Descr.TabIndex = 166
        Me.Descr.Text = "Comprimento mais Altura = a nada"
        Me.Descr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(86, 524)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(225, 16)
        Me.Label9.TabIndex = 167
        Me.Label9.Text = "OBS: Abas de 150mm sob consulta"
        '
        'leitos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(398, 545)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Descr)
        Me.Controls.Add(Me.ListBox4)
        Me.Controls.Add(Me.ListBox3)
        Me.Controls.Add(Me.compara7)
        Me.Controls.Add(Me.ListBox2)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.compara6)
        Me.Controls.Add(Me.compara5)
        Me.Controls.Add(Me.compara4)
        Me.Controls.Add(Me.compara3)
        Me.Controls.Add(Me.compara2)
        Me.Controls.Add(Me.compara1)
        Me.Controls.Add(Me.compara)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.montagem)
        Me.Controls.Add(Me.tampas)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.larg)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tipoaba)
        Me.Controls.Add(Me.compr)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.aba)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.acab)
        Me.Controls.Add(Me.chapa)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "leitos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Leitos"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tipoaba As System.Windows.Forms.ComboBox
    Friend WithEvents compr As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents aba As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents acab As System.Windows.Forms.ComboBox
    Friend WithEvents chapa As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents larg As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents tampas As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents montagem As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents compara6 As System.Windows.Forms.ComboBox
    Friend WithEvents compara5 As System.Windows.Forms.ComboBox
    Friend WithEvents compara4 As System.Windows.Forms.ComboBox
    Friend WithEvents compara3 As System.Windows.Forms.ComboBox
    Friend WithEvents compara2 As System.Windows.Forms.ComboBox
    Friend WithEvents compara1 As System.Windows.Forms.ComboBox
    Friend WithEvents compara As System.Windows.Forms.ComboBox
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents compara7 As System.Windows.Forms.ComboBox
    Friend WithEvents ListBox3 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox4 As System.Windows.Forms.ListBox
    Friend WithEvents Descr As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
