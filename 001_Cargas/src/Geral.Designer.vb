<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Geral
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Geral))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.Leitos = New System.Windows.Forms.TabPage()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.LeitosTxt5 = New System.Windows.Forms.TextBox()
        Me.LeitosTxt4 = New System.Windows.Forms.TextBox()
        Me.LeitosTxt3 = New System.Windows.Forms.TextBox()
        Me.LeitosTxt2 = New System.Windows.Forms.TextBox()
        Me.LeitosTxtPeso = New System.Windows.Forms.TextBox()
        Me.LeitosTxt1 = New System.Windows.Forms.TextBox()
        Me.LeitosTxtTraves = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.LeitosCbLargura = New System.Windows.Forms.ComboBox()
        Me.LeitosLbNormal = New System.Windows.Forms.TextBox()
        Me.LeitosTxtDescr = New System.Windows.Forms.TextBox()
        Me.LeitosDescr = New System.Windows.Forms.ComboBox()
        Me.LeitosCbLongarina = New System.Windows.Forms.ComboBox()
        Me.EletroCalhas = New System.Windows.Forms.TabPage()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.EletroCalhasCbChapa = New System.Windows.Forms.ComboBox()
        Me.EletroCalhasTxtDescr = New System.Windows.Forms.TextBox()
        Me.EletroCalhasTxt5 = New System.Windows.Forms.TextBox()
        Me.EletroCalhasTxt4 = New System.Windows.Forms.TextBox()
        Me.EletroCalhasTxt3 = New System.Windows.Forms.TextBox()
        Me.EletroCalhasTxt2 = New System.Windows.Forms.TextBox()
        Me.EletroCalhasTxtPeso = New System.Windows.Forms.TextBox()
        Me.EletroCalhasTxt1 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.EletroCalhasCbLargura = New System.Windows.Forms.ComboBox()
        Me.EletroCalhasCbAba = New System.Windows.Forms.ComboBox()
        Me.EletroCalhasDescr = New System.Windows.Forms.ComboBox()
        Me.Perfilados = New System.Windows.Forms.TabPage()
        Me.PerfiladosTxtDescr = New System.Windows.Forms.TextBox()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.PerfiladosLb5 = New System.Windows.Forms.TextBox()
        Me.PerfiladosLb4 = New System.Windows.Forms.TextBox()
        Me.PerfiladosLb3 = New System.Windows.Forms.TextBox()
        Me.PerfiladosLb2 = New System.Windows.Forms.TextBox()
        Me.PerfiladosLb1 = New System.Windows.Forms.TextBox()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.PerfiladosTxt5 = New System.Windows.Forms.TextBox()
        Me.PerfiladosTxt4 = New System.Windows.Forms.TextBox()
        Me.PerfiladosTxt2 = New System.Windows.Forms.TextBox()
        Me.PerfiladosTxt3 = New System.Windows.Forms.TextBox()
        Me.PerfiladosCbMedidas = New System.Windows.Forms.ComboBox()
        Me.PerfiladosCbChapa = New System.Windows.Forms.ComboBox()
        Me.PerfiladosTxt1 = New System.Windows.Forms.TextBox()
        Me.PerfiladosDescr = New System.Windows.Forms.ComboBox()
        Me.BtOK = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.Leitos.SuspendLayout()
        Me.EletroCalhas.SuspendLayout()
        Me.Perfilados.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.TabControl1.Controls.Add(Me.Leitos)
        Me.TabControl1.Controls.Add(Me.EletroCalhas)
        Me.TabControl1.Controls.Add(Me.Perfilados)
        Me.TabControl1.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(2, 2)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(751, 179)
        Me.TabControl1.TabIndex = 0
        '
        'Leitos
        '
        Me.Leitos.BackgroundImage = CType(resources.GetObject("Leitos.BackgroundImage"), System.Drawing.Image)
        Me.Leitos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Leitos.Controls.Add(Me.TextBox5)
        Me.Leitos.Controls.Add(Me.TextBox10)
        Me.Leitos.Controls.Add(Me.TextBox11)
        Me.Leitos.Controls.Add(Me.TextBox7)
        Me.Leitos.Controls.Add(Me.TextBox8)
        Me.Leitos.Controls.Add(Me.TextBox9)
        Me.Leitos.Controls.Add(Me.TextBox3)
        Me.Leitos.Controls.Add(Me.TextBox6)
        Me.Leitos.Controls.Add(Me.TextBox4)
        Me.Leitos.Controls.Add(Me.TextBox2)
        Me.Leitos.Controls.Add(Me.TextBox12)
        Me.Leitos.Controls.Add(Me.LeitosTxt5)
        Me.Leitos.Controls.Add(Me.LeitosTxt4)
        Me.Leitos.Controls.Add(Me.LeitosTxt3)
        Me.Leitos.Controls.Add(Me.LeitosTxt2)
        Me.Leitos.Controls.Add(Me.LeitosTxtPeso)
        Me.Leitos.Controls.Add(Me.LeitosTxt1)
        Me.Leitos.Controls.Add(Me.LeitosTxtTraves)
        Me.Leitos.Controls.Add(Me.TextBox1)
        Me.Leitos.Controls.Add(Me.LeitosCbLargura)
        Me.Leitos.Controls.Add(Me.LeitosLbNormal)
        Me.Leitos.Controls.Add(Me.LeitosTxtDescr)
        Me.Leitos.Controls.Add(Me.LeitosDescr)
        Me.Leitos.Controls.Add(Me.LeitosCbLongarina)
        Me.Leitos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Leitos.Location = New System.Drawing.Point(25, 4)
        Me.Leitos.Name = "Leitos"
        Me.Leitos.Padding = New System.Windows.Forms.Padding(3)
        Me.Leitos.Size = New System.Drawing.Size(722, 171)
        Me.Leitos.TabIndex = 0
        Me.Leitos.Text = "Leitos"
        Me.Leitos.UseVisualStyleBackColor = True
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.NavajoWhite
        Me.TextBox5.Location = New System.Drawing.Point(85, 63)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(80, 20)
        Me.TextBox5.TabIndex = 58
        Me.TextBox5.Text = "LONGARINA"
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.Color.NavajoWhite
        Me.TextBox10.Location = New System.Drawing.Point(638, 63)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(80, 20)
        Me.TextBox10.TabIndex = 64
        Me.TextBox10.Text = "3000 MM"
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox11
        '
        Me.TextBox11.BackColor = System.Drawing.Color.NavajoWhite
        Me.TextBox11.Location = New System.Drawing.Point(559, 63)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(80, 20)
        Me.TextBox11.TabIndex = 63
        Me.TextBox11.Text = "2500 MM"
        Me.TextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.Color.NavajoWhite
        Me.TextBox7.Location = New System.Drawing.Point(480, 63)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(80, 20)
        Me.TextBox7.TabIndex = 62
        Me.TextBox7.Text = "2000 MM"
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.Color.NavajoWhite
        Me.TextBox8.Location = New System.Drawing.Point(401, 63)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(80, 20)
        Me.TextBox8.TabIndex = 61
        Me.TextBox8.Text = "1500 MM"
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox9
        '
        Me.TextBox9.BackColor = System.Drawing.Color.NavajoWhite
        Me.TextBox9.Location = New System.Drawing.Point(322, 63)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(80, 20)
        Me.TextBox9.TabIndex = 60
        Me.TextBox9.Text = "1000 MM"
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.NavajoWhite
        Me.TextBox3.Location = New System.Drawing.Point(243, 63)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(80, 20)
        Me.TextBox3.TabIndex = 56
        Me.TextBox3.Text = "KG"
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.Color.NavajoWhite
        Me.TextBox6.Location = New System.Drawing.Point(164, 63)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(80, 20)
        Me.TextBox6.TabIndex = 59
        Me.TextBox6.Text = "TRAVESSAS"
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.SandyBrown
        Me.TextBox4.Location = New System.Drawing.Point(85, 44)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(159, 20)
        Me.TextBox4.TabIndex = 57
        Me.TextBox4.Text = "CHAPA"
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.SandyBrown
        Me.TextBox2.Location = New System.Drawing.Point(243, 44)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(80, 20)
        Me.TextBox2.TabIndex = 55
        Me.TextBox2.Text = "PESO"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox12
        '
        Me.TextBox12.BackColor = System.Drawing.Color.SandyBrown
        Me.TextBox12.Location = New System.Drawing.Point(322, 44)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(396, 20)
        Me.TextBox12.TabIndex = 65
        Me.TextBox12.Text = "DISTÂNCIA ENTRE SUPORTES"
        Me.TextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LeitosTxt5
        '
        Me.LeitosTxt5.BackColor = System.Drawing.Color.White
        Me.LeitosTxt5.Location = New System.Drawing.Point(638, 82)
        Me.LeitosTxt5.Name = "LeitosTxt5"
        Me.LeitosTxt5.ReadOnly = True
        Me.LeitosTxt5.Size = New System.Drawing.Size(80, 20)
        Me.LeitosTxt5.TabIndex = 72
        Me.LeitosTxt5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LeitosTxt4
        '
        Me.LeitosTxt4.BackColor = System.Drawing.Color.White
        Me.LeitosTxt4.Location = New System.Drawing.Point(559, 82)
        Me.LeitosTxt4.Name = "LeitosTxt4"
        Me.LeitosTxt4.ReadOnly = True
        Me.LeitosTxt4.Size = New System.Drawing.Size(80, 20)
        Me.LeitosTxt4.TabIndex = 71
        Me.LeitosTxt4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LeitosTxt3
        '
        Me.LeitosTxt3.BackColor = System.Drawing.Color.White
        Me.LeitosTxt3.Location = New System.Drawing.Point(480, 82)
        Me.LeitosTxt3.Name = "LeitosTxt3"
        Me.LeitosTxt3.ReadOnly = True
        Me.LeitosTxt3.Size = New System.Drawing.Size(80, 20)
        Me.LeitosTxt3.TabIndex = 70
        Me.LeitosTxt3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LeitosTxt2
        '
        Me.LeitosTxt2.BackColor = System.Drawing.Color.White
        Me.LeitosTxt2.Location = New System.Drawing.Point(401, 82)
        Me.LeitosTxt2.Name = "LeitosTxt2"
        Me.LeitosTxt2.ReadOnly = True
        Me.LeitosTxt2.Size = New System.Drawing.Size(80, 20)
        Me.LeitosTxt2.TabIndex = 69
        Me.LeitosTxt2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LeitosTxtPeso
        '
        Me.LeitosTxtPeso.BackColor = System.Drawing.Color.White
        Me.LeitosTxtPeso.Location = New System.Drawing.Point(243, 82)
        Me.LeitosTxtPeso.Name = "LeitosTxtPeso"
        Me.LeitosTxtPeso.ReadOnly = True
        Me.LeitosTxtPeso.Size = New System.Drawing.Size(80, 20)
        Me.LeitosTxtPeso.TabIndex = 67
        Me.LeitosTxtPeso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LeitosTxt1
        '
        Me.LeitosTxt1.BackColor = System.Drawing.Color.White
        Me.LeitosTxt1.Location = New System.Drawing.Point(322, 82)
        Me.LeitosTxt1.Name = "LeitosTxt1"
        Me.LeitosTxt1.ReadOnly = True
        Me.LeitosTxt1.Size = New System.Drawing.Size(80, 20)
        Me.LeitosTxt1.TabIndex = 68
        Me.LeitosTxt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LeitosTxtTraves
        '
        Me.LeitosTxtTraves.BackColor = System.Drawing.Color.White
        Me.LeitosTxtTraves.Location = New System.Drawing.Point(164, 82)
        Me.LeitosTxtTraves.Name = "LeitosTxtTraves"
        Me.LeitosTxtTraves.ReadOnly = True
        Me.LeitosTxtTraves.Size = New System.Drawing.Size(80, 20)
        Me.LeitosTxtTraves.TabIndex = 66
        Me.LeitosTxtTraves.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.SandyBrown
        Me.TextBox1.Location = New System.Drawing.Point(6, 44)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(80, 39)
        Me.TextBox1.TabIndex = 54
        Me.TextBox1.Text = vbCrLf & "LARGURA MM"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LeitosCbLargura
        '
        Me.LeitosCbLargura.FormattingEnabled = True
        Me.LeitosCbLargura.Items.AddRange(New Object() {"200", "300", "400", "500", "600", "700", "800", "900", "1000", "1200"})
        Me.LeitosCbLargura.Location = New System.Drawing.Point(6, 81)
        Me.LeitosCbLargura.Name = "LeitosCbLargura"
        Me.LeitosCbLargura.Size = New System.Drawing.Size(80, 21)
        Me.LeitosCbLargura.TabIndex = 52
        '
        'LeitosLbNormal
        '
        Me.LeitosLbNormal.BackColor = System.Drawing.Color.NavajoWhite
        Me.LeitosLbNormal.ForeColor = System.Drawing.Color.Black
        Me.LeitosLbNormal.Location = New System.Drawing.Point(6, 25)
        Me.LeitosLbNormal.Name = "LeitosLbNormal"
        Me.LeitosLbNormal.ReadOnly = True
        Me.LeitosLbNormal.Size = New System.Drawing.Size(712, 20)
        Me.LeitosLbNormal.TabIndex = 51
        Me.LeitosLbNormal.Text = "CARGA DISTRIBUÍDA UNIFORMEMENTE ENTRE SUPORTES, COM MATERIAL BASE EM AC."
        Me.LeitosLbNormal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LeitosTxtDescr
        '
        Me.LeitosTxtDescr.BackColor = System.Drawing.Color.SandyBrown
        Me.LeitosTxtDescr.ForeColor = System.Drawing.Color.Black
        Me.LeitosTxtDescr.Location = New System.Drawing.Point(6, 6)
        Me.LeitosTxtDescr.Name = "LeitosTxtDescr"
        Me.LeitosTxtDescr.ReadOnly = True
        Me.LeitosTxtDescr.Size = New System.Drawing.Size(696, 20)
        Me.LeitosTxtDescr.TabIndex = 75
        Me.LeitosTxtDescr.Text = "CARGA DISTRIBUÍDA UNIFORMEMENTE ENTRE SUPORTES, COM MATERIAL BASE EM AC."
        Me.LeitosTxtDescr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LeitosDescr
        '
        Me.LeitosDescr.BackColor = System.Drawing.Color.SandyBrown
        Me.LeitosDescr.FormattingEnabled = True
        Me.LeitosDescr.Items.AddRange(New Object() {"LEITO LEVE - DP800", "LEITO SEMI PESADO - DP802-200", "LEITO SEMI PESADO - DP802-250", "LEITO SEMI PESADO - DP802-500", "LEITO SEMI PESADO - DP803-200", "LEITO SEMI PESADO - DP803-250", "LEITO SEMI PESADO - DP803-500", "LEITO PESADO - DP804-250", "LEITO PESADO - DP804-500", "LEITO SUPER PESADO - DP805-250", "LEITO SUPER PESADO - DP805-500"})
        Me.LeitosDescr.Location = New System.Drawing.Point(6, 5)
        Me.LeitosDescr.Name = "LeitosDescr"
        Me.LeitosDescr.Size = New System.Drawing.Size(712, 21)
        Me.LeitosDescr.TabIndex = 74
        '
        'LeitosCbLongarina
        '
        Me.LeitosCbLongarina.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LeitosCbLongarina.FormattingEnabled = True
        Me.LeitosCbLongarina.Location = New System.Drawing.Point(85, 78)
        Me.LeitosCbLongarina.Name = "LeitosCbLongarina"
        Me.LeitosCbLongarina.Size = New System.Drawing.Size(80, 24)
        Me.LeitosCbLongarina.TabIndex = 53
        '
        'EletroCalhas
        '
        Me.EletroCalhas.BackgroundImage = CType(resources.GetObject("EletroCalhas.BackgroundImage"), System.Drawing.Image)
        Me.EletroCalhas.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.EletroCalhas.Controls.Add(Me.TextBox13)
        Me.EletroCalhas.Controls.Add(Me.EletroCalhasCbChapa)
        Me.EletroCalhas.Controls.Add(Me.EletroCalhasTxtDescr)
        Me.EletroCalhas.Controls.Add(Me.EletroCalhasTxt5)
        Me.EletroCalhas.Controls.Add(Me.EletroCalhasTxt4)
        Me.EletroCalhas.Controls.Add(Me.EletroCalhasTxt3)
        Me.EletroCalhas.Controls.Add(Me.EletroCalhasTxt2)
        Me.EletroCalhas.Controls.Add(Me.EletroCalhasTxtPeso)
        Me.EletroCalhas.Controls.Add(Me.EletroCalhasTxt1)
        Me.EletroCalhas.Controls.Add(Me.TextBox14)
        Me.EletroCalhas.Controls.Add(Me.TextBox15)
        Me.EletroCalhas.Controls.Add(Me.TextBox16)
        Me.EletroCalhas.Controls.Add(Me.TextBox17)
        Me.EletroCalhas.Controls.Add(Me.TextBox18)
        Me.EletroCalhas.Controls.Add(Me.TextBox19)
        Me.EletroCalhas.Controls.Add(Me.TextBox20)
        Me.EletroCalhas.Controls.Add(Me.TextBox21)
        Me.EletroCalhas.Controls.Add(Me.TextBox22)
        Me.EletroCalhas.Controls.Add(Me.TextBox23)
        Me.EletroCalhas.Controls.Add(Me.EletroCalhasCbLargura)
        Me.EletroCalhas.Controls.Add(Me.EletroCalhasCbAba)
        Me.EletroCalhas.Controls.Add(Me.EletroCalhasDescr)
        Me.EletroCalhas.Location = New System.Drawing.Point(25, 4)
        Me.EletroCalhas.Name = "EletroCalhas"
        Me.EletroCalhas.Padding = New System.Windows.Forms.Padding(3)
        Me.EletroCalhas.Size = New System.Drawing.Size(722, 171)
        Me.EletroCalhas.TabIndex = 1
        Me.EletroCalhas.Text = "EletroCalhas"
        Me.EletroCalhas.UseVisualStyleBackColor = True
        '
        'TextBox13
        '
        Me.TextBox13.BackColor = System.Drawing.Color.DarkMagenta
        Me.TextBox13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox13.ForeColor = System.Drawing.Color.White
        Me.TextBox13.Location = New System.Drawing.Point(164, 44)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(80, 20)
        Me.TextBox13.TabIndex = 96
        Me.TextBox13.Text = "CHAPA"
        Me.TextBox13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'EletroCalhasCbChapa
        '
        Me.EletroCalhasCbChapa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EletroCalhasCbChapa.FormattingEnabled = True
        Me.EletroCalhasCbChapa.Location = New System.Drawing.Point(164, 62)
        Me.EletroCalhasCbChapa.Name = "EletroCalhasCbChapa"
        Me.EletroCalhasCbChapa.Size = New System.Drawing.Size(80, 21)
        Me.EletroCalhasCbChapa.TabIndex = 95
        '
        'EletroCalhasTxtDescr
        '
        Me.EletroCalhasTxtDescr.BackColor = System.Drawing.Color.DarkMagenta
        Me.EletroCalhasTxtDescr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EletroCalhasTxtDescr.ForeColor = System.Drawing.Color.White
        Me.EletroCalhasTxtDescr.Location = New System.Drawing.Point(6, 6)
        Me.EletroCalhasTxtDescr.Name = "EletroCalhasTxtDescr"
        Me.EletroCalhasTxtDescr.Size = New System.Drawing.Size(696, 20)
        Me.EletroCalhasTxtDescr.TabIndex = 94
        Me.EletroCalhasTxtDescr.Text = "ELETROCALHA LISA S/ VIROLA - REF. DP700 / ABA 50 MM"
        Me.EletroCalhasTxtDescr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'EletroCalhasTxt5
        '
        Me.EletroCalhasTxt5.BackColor = System.Drawing.Color.White
        Me.EletroCalhasTxt5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EletroCalhasTxt5.Location = New System.Drawing.Point(638, 63)
        Me.EletroCalhasTxt5.Name = "EletroCalhasTxt5"
        Me.EletroCalhasTxt5.ReadOnly = True
        Me.EletroCalhasTxt5.Size = New System.Drawing.Size(80, 20)
        Me.EletroCalhasTxt5.TabIndex = 93
        Me.EletroCalhasTxt5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'EletroCalhasTxt4
        '
        Me.EletroCalhasTxt4.BackColor = System.Drawing.Color.White
        Me.EletroCalhasTxt4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EletroCalhasTxt4.Location = New System.Drawing.Point(559, 63)
        Me.EletroCalhasTxt4.Name = "EletroCalhasTxt4"
        Me.EletroCalhasTxt4.ReadOnly = True
        Me.EletroCalhasTxt4.Size = New System.Drawing.Size(80, 20)
        Me.EletroCalhasTxt4.TabIndex = 92
        Me.EletroCalhasTxt4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'EletroCalhasTxt3
        '
        Me.EletroCalhasTxt3.BackColor = System.Drawing.Color.White
        Me.EletroCalhasTxt3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EletroCalhasTxt3.Location = New System.Drawing.Point(480, 63)
        Me.EletroCalhasTxt3.Name = "EletroCalhasTxt3"
        Me.EletroCalhasTxt3.ReadOnly = True
        Me.EletroCalhasTxt3.Size = New System.Drawing.Size(80, 20)
        Me.EletroCalhasTxt3.TabIndex = 91
        Me.EletroCalhasTxt3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'EletroCalhasTxt2
        '
        Me.EletroCalhasTxt2.BackColor = System.Drawing.Color.White
        Me.EletroCalhasTxt2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EletroCalhasTxt2.Location = New System.Drawing.Point(401, 63)
        Me.EletroCalhasTxt2.Name = "EletroCalhasTxt2"
        Me.EletroCalhasTxt2.ReadOnly = True
        Me.EletroCalhasTxt2.Size = New System.Drawing.Size(80, 20)
        Me.EletroCalhasTxt2.TabIndex = 90
        Me.EletroCalhasTxt2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'EletroCalhasTxtPeso
        '
        Me.EletroCalhasTxtPeso.BackColor = System.Drawing.Color.White
        Me.EletroCalhasTxtPeso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EletroCalhasTxtPeso.Location = New System.Drawing.Point(243, 63)
        Me.EletroCalhasTxtPeso.Name = "EletroCalhasTxtPeso"
        Me.EletroCalhasTxtPeso.ReadOnly = True
        Me.EletroCalhasTxtPeso.Size = New System.Drawing.Size(80, 20)
        Me.EletroCalhasTxtPeso.TabIndex = 88
        Me.EletroCalhasTxtPeso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'EletroCalhasTxt1
        '
        Me.EletroCalhasTxt1.BackColor = System.Drawing.Color.White
        Me.EletroCalhasTxt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EletroCalhasTxt1.Location = New System.Drawing.Point(322, 63)
        Me.EletroCalhasTxt1.Name = "EletroCalhasTxt1"
        Me.EletroCalhasTxt1.ReadOnly = True
        Me.EletroCalhasTxt1.Size = New System.Drawing.Size(80, 20)
        Me.EletroCalhasTxt1.TabIndex = 89
        Me.EletroCalhasTxt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox14
        '
        Me.TextBox14.BackColor = System.Drawing.Color.Orchid
        Me.TextBox14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox14.ForeColor = System.Drawing.Color.White
        Me.TextBox14.Location = New System.Drawing.Point(322, 25)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(396, 20)
        Me.TextBox14.TabIndex = 87
        Me.TextBox14.Text = "DISTÂNCIA ENTRE SUPORTES EM MM/KG"
        Me.TextBox14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox15
        '
        Me.TextBox15.BackColor = System.Drawing.Color.DarkMagenta
        Me.TextBox15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox15.ForeColor = System.Drawing.Color.White
        Me.TextBox15.Location = New System.Drawing.Point(638, 44)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(80, 20)
        Me.TextBox15.TabIndex = 86
        Me.TextBox15.Text = "3000 MM"
        Me.TextBox15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox16
        '
        Me.TextBox16.BackColor = System.Drawing.Color.DarkMagenta
        Me.TextBox16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox16.ForeColor = System.Drawing.Color.White
        Me.TextBox16.Location = New System.Drawing.Point(559, 44)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(80, 20)
        Me.TextBox16.TabIndex = 85
        Me.TextBox16.Text = "2500 MM"
        Me.TextBox16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox17
        '
        Me.TextBox17.BackColor = System.Drawing.Color.DarkMagenta
        Me.TextBox17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox17.ForeColor = System.Drawing.Color.White
        Me.TextBox17.Location = New System.Drawing.Point(480, 44)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(80, 20)
        Me.TextBox17.TabIndex = 84
        Me.TextBox17.Text = "2000 MM"
        Me.TextBox17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox18
        '
        Me.TextBox18.BackColor = System.Drawing.Color.DarkMagenta
        Me.TextBox18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox18.ForeColor = System.Drawing.Color.White
        Me.TextBox18.Location = New System.Drawing.Point(401, 44)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(80, 20)
        Me.TextBox18.TabIndex = 83
        Me.TextBox18.Text = "1500 MM"
        Me.TextBox18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox19
        '
        Me.TextBox19.BackColor = System.Drawing.Color.DarkMagenta
        Me.TextBox19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox19.ForeColor = System.Drawing.Color.White
        Me.TextBox19.Location = New System.Drawing.Point(322, 44)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(80, 20)
        Me.TextBox19.TabIndex = 82
        Me.TextBox19.Text = "1000 MM"
        Me.TextBox19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox20
        '
        Me.TextBox20.BackColor = System.Drawing.Color.DarkMagenta
        Me.TextBox20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox20.ForeColor = System.Drawing.Color.White
        Me.TextBox20.Location = New System.Drawing.Point(85, 44)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(80, 20)
        Me.TextBox20.TabIndex = 81
        Me.TextBox20.Text = "ABA"
        Me.TextBox20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox21
        '
        Me.TextBox21.BackColor = System.Drawing.Color.Orchid
        Me.TextBox21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox21.ForeColor = System.Drawing.Color.White
        Me.TextBox21.Location = New System.Drawing.Point(6, 25)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(317, 20)
        Me.TextBox21.TabIndex = 80
        Me.TextBox21.Text = "ESPECIFICAÇÕES"
        Me.TextBox21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox22
        '
        Me.TextBox22.BackColor = System.Drawing.Color.DarkMagenta
        Me.TextBox22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox22.ForeColor = System.Drawing.Color.White
        Me.TextBox22.Location = New System.Drawing.Point(243, 44)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(80, 20)
        Me.TextBox22.TabIndex = 79
        Me.TextBox22.Text = "PESO KG"
        Me.TextBox22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox23
        '
        Me.TextBox23.BackColor = System.Drawing.Color.DarkMagenta
        Me.TextBox23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox23.ForeColor = System.Drawing.Color.White
        Me.TextBox23.Location = New System.Drawing.Point(6, 44)
        Me.TextBox23.Multiline = True
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(80, 20)
        Me.TextBox23.TabIndex = 78
        Me.TextBox23.Text = "LARGURA MM"
        Me.TextBox23.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'EletroCalhasCbLargura
        '
        Me.EletroCalhasCbLargura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EletroCalhasCbLargura.FormattingEnabled = True
        Me.EletroCalhasCbLargura.Items.AddRange(New Object() {"200", "300", "400", "500", "600", "700", "800", "900", "1000", "1200"})
        Me.EletroCalhasCbLargura.Location = New System.Drawing.Point(6, 62)
        Me.EletroCalhasCbLargura.Name = "EletroCalhasCbLargura"
        Me.EletroCalhasCbLargura.Size = New System.Drawing.Size(80, 21)
        Me.EletroCalhasCbLargura.TabIndex = 76
        '
        'EletroCalhasCbAba
        '
        Me.EletroCalhasCbAba.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EletroCalhasCbAba.FormattingEnabled = True
        Me.EletroCalhasCbAba.Location = New System.Drawing.Point(85, 62)
        Me.EletroCalhasCbAba.Name = "EletroCalhasCbAba"
        Me.EletroCalhasCbAba.Size = New System.Drawing.Size(80, 21)
        Me.EletroCalhasCbAba.TabIndex = 77
        '
        'EletroCalhasDescr
        '
        Me.EletroCalhasDescr.BackColor = System.Drawing.Color.DarkMagenta
        Me.EletroCalhasDescr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EletroCalhasDescr.ForeColor = System.Drawing.Color.White
        Me.EletroCalhasDescr.FormattingEnabled = True
        Me.EletroCalhasDescr.Items.AddRange(New Object() {"ELETROCALHA LISA SEM VIROLA - DP700", "ELETROCALHA LISA COM VIROLA - DP701", "ELETROCALHA PERFURADA SEM VIROLA - DP702", "ELETROCALHA PERFURADA COM VIROLA - DP703", "ELETROCALHA LISA COM VIROLA - DP701E", "ELETROCALHA PERFURADA COM VIROLA - DP703E"})
        Me.EletroCalhasDescr.Location = New System.Drawing.Point(6, 5)
        Me.EletroCalhasDescr.Name = "EletroCalhasDescr"
        Me.EletroCalhasDescr.Size = New System.Drawing.Size(712, 21)
        Me.EletroCalhasDescr.TabIndex = 97
        '
        'Perfilados
        '
        Me.Perfilados.BackgroundImage = CType(resources.GetObject("Perfilados.BackgroundImage"), System.Drawing.Image)
        Me.Perfilados.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Perfilados.Controls.Add(Me.PerfiladosTxtDescr)
        Me.Perfilados.Controls.Add(Me.TextBox24)
        Me.Perfilados.Controls.Add(Me.TextBox25)
        Me.Perfilados.Controls.Add(Me.TextBox26)
        Me.Perfilados.Controls.Add(Me.PerfiladosLb5)
        Me.Perfilados.Controls.Add(Me.PerfiladosLb4)
        Me.Perfilados.Controls.Add(Me.PerfiladosLb3)
        Me.Perfilados.Controls.Add(Me.PerfiladosLb2)
        Me.Perfilados.Controls.Add(Me.PerfiladosLb1)
        Me.Perfilados.Controls.Add(Me.TextBox27)
        Me.Perfilados.Controls.Add(Me.TextBox28)
        Me.Perfilados.Controls.Add(Me.PerfiladosTxt5)
        Me.Perfilados.Controls.Add(Me.PerfiladosTxt4)
        Me.Perfilados.Controls.Add(Me.PerfiladosTxt2)
        Me.Perfilados.Controls.Add(Me.PerfiladosTxt3)
        Me.Perfilados.Controls.Add(Me.PerfiladosCbMedidas)
        Me.Perfilados.Controls.Add(Me.PerfiladosCbChapa)
        Me.Perfilados.Controls.Add(Me.PerfiladosTxt1)
        Me.Perfilados.Controls.Add(Me.PerfiladosDescr)
        Me.Perfilados.Location = New System.Drawing.Point(25, 4)
        Me.Perfilados.Name = "Perfilados"
        Me.Perfilados.Size = New System.Drawing.Size(722, 171)
        Me.Perfilados.TabIndex = 2
        Me.Perfilados.Text = "Perfilados"
        Me.Perfilados.UseVisualStyleBackColor = True
        '
        'PerfiladosTxtDescr
        '
        Me.PerfiladosTxtDescr.BackColor = System.Drawing.Color.SeaGreen
        Me.PerfiladosTxtDescr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PerfiladosTxtDescr.ForeColor = System.Drawing.Color.White
        Me.PerfiladosTxtDescr.Location = New System.Drawing.Point(6, 6)
        Me.PerfiladosTxtDescr.Name = "PerfiladosTxtDescr"
        Me.PerfiladosTxtDescr.Size = New System.Drawing.Size(538, 20)
        Me.PerfiladosTxtDescr.TabIndex = 43
        Me.PerfiladosTxtDescr.Text = "CARGA DISTRIBUÍDA UNIFORMEMENTE ENTRE SUPORTES"
        Me.PerfiladosTxtDescr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox24
        '
        Me.TextBox24.BackColor = System.Drawing.Color.White
        Me.TextBox24.Enabled = False
        Me.TextBox24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox24.Location = New System.Drawing.Point(6, 44)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(159, 20)
        Me.TextBox24.TabIndex = 42
        '
        'TextBox25
        '
        Me.TextBox25.BackColor = System.Drawing.Color.DarkGreen
        Me.TextBox25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox25.ForeColor = System.Drawing.Color.White
        Me.TextBox25.Location = New System.Drawing.Point(6, 25)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(554, 20)
        Me.TextBox25.TabIndex = 41
        Me.TextBox25.Text = "CARGA DISTRIBUÍDA UNIFORMEMENTE ENTRE SUPORTES"
        Me.TextBox25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox26
        '
        Me.TextBox26.BackColor = System.Drawing.Color.SeaGreen
        Me.TextBox26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox26.ForeColor = System.Drawing.Color.White
        Me.TextBox26.Location = New System.Drawing.Point(164, 44)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(396, 20)
        Me.TextBox26.TabIndex = 40
        Me.TextBox26.Text = "DISTÂNCIA ENTRE SUPORTES"
        Me.TextBox26.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PerfiladosLb5
        '
        Me.PerfiladosLb5.BackColor = System.Drawing.Color.Gainsboro
        Me.PerfiladosLb5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PerfiladosLb5.Location = New System.Drawing.Point(480, 63)
        Me.PerfiladosLb5.Name = "PerfiladosLb5"
        Me.PerfiladosLb5.Size = New System.Drawing.Size(80, 20)
        Me.PerfiladosLb5.TabIndex = 39
        Me.PerfiladosLb5.Text = "1250 mm"
        Me.PerfiladosLb5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PerfiladosLb4
        '
        Me.PerfiladosLb4.BackColor = System.Drawing.Color.Gainsboro
        Me.PerfiladosLb4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PerfiladosLb4.Location = New System.Drawing.Point(401, 63)
        Me.PerfiladosLb4.Name = "PerfiladosLb4"
        Me.PerfiladosLb4.Size = New System.Drawing.Size(80, 20)
        Me.PerfiladosLb4.TabIndex = 38
        Me.PerfiladosLb4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PerfiladosLb3
        '
        Me.PerfiladosLb3.BackColor = System.Drawing.Color.Gainsboro
        Me.PerfiladosLb3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PerfiladosLb3.Location = New System.Drawing.Point(322, 63)
        Me.PerfiladosLb3.Name = "PerfiladosLb3"
        Me.PerfiladosLb3.Size = New System.Drawing.Size(80, 20)
        Me.PerfiladosLb3.TabIndex = 37
        Me.PerfiladosLb3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PerfiladosLb2
        '
        Me.PerfiladosLb2.BackColor = System.Drawing.Color.Gainsboro
        Me.PerfiladosLb2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PerfiladosLb2.Location = New System.Drawing.Point(243, 63)
        Me.PerfiladosLb2.Name = "PerfiladosLb2"
        Me.PerfiladosLb2.Size = New System.Drawing.Size(80, 20)
        Me.PerfiladosLb2.TabIndex = 36
        Me.PerfiladosLb2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PerfiladosLb1
        '
        Me.PerfiladosLb1.BackColor = System.Drawing.Color.Gainsboro
        Me.PerfiladosLb1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PerfiladosLb1.Location = New System.Drawing.Point(164, 63)
        Me.PerfiladosLb1.Name = "PerfiladosLb1"
        Me.PerfiladosLb1.Size = New System.Drawing.Size(80, 20)
        Me.PerfiladosLb1.TabIndex = 35
        Me.PerfiladosLb1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox27
        '
        Me.TextBox27.BackColor = System.Drawing.Color.Gainsboro
        Me.TextBox27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox27.Location = New System.Drawing.Point(85, 63)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(80, 20)
        Me.TextBox27.TabIndex = 34
        Me.TextBox27.Text = "CHAPA"
        Me.TextBox27.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox28
        '
        Me.TextBox28.BackColor = System.Drawing.Color.Gainsboro
        Me.TextBox28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox28.Location = New System.Drawing.Point(6, 63)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(80, 20)
        Me.TextBox28.TabIndex = 33
        Me.TextBox28.Text = "MEDIDAS mm"
        Me.TextBox28.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PerfiladosTxt5
        '
        Me.PerfiladosTxt5.BackColor = System.Drawing.Color.White
        Me.PerfiladosTxt5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PerfiladosTxt5.Location = New System.Drawing.Point(480, 82)
        Me.PerfiladosTxt5.Name = "PerfiladosTxt5"
        Me.PerfiladosTxt5.ReadOnly = True
        Me.PerfiladosTxt5.Size = New System.Drawing.Size(80, 20)
        Me.PerfiladosTxt5.TabIndex = 32
        Me.PerfiladosTxt5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PerfiladosTxt4
        '
        Me.PerfiladosTxt4.BackColor = System.Drawing.Color.White
        Me.PerfiladosTxt4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PerfiladosTxt4.Location = New System.Drawing.Point(401, 82)
        Me.PerfiladosTxt4.Name = "PerfiladosTxt4"
        Me.PerfiladosTxt4.ReadOnly = True
        Me.PerfiladosTxt4.Size = New System.Drawing.Size(80, 20)
        Me.PerfiladosTxt4.TabIndex = 31
        Me.PerfiladosTxt4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PerfiladosTxt2
        '
        Me.PerfiladosTxt2.BackColor = System.Drawing.Color.White
        Me.PerfiladosTxt2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PerfiladosTxt2.Location = New System.Drawing.Point(243, 82)
        Me.PerfiladosTxt2.Name = "PerfiladosTxt2"
        Me.PerfiladosTxt2.ReadOnly = True
        Me.PerfiladosTxt2.Size = New System.Drawing.Size(80, 20)
        Me.PerfiladosTxt2.TabIndex = 29
        Me.PerfiladosTxt2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PerfiladosTxt3
        '
        Me.PerfiladosTxt3.BackColor = System.Drawing.Color.White
        Me.PerfiladosTxt3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PerfiladosTxt3.Location = New System.Drawing.Point(322, 82)
        Me.PerfiladosTxt3.Name = "PerfiladosTxt3"
        Me.PerfiladosTxt3.ReadOnly = True
        Me.PerfiladosTxt3.Size = New System.Drawing.Size(80, 20)
        Me.PerfiladosTxt3.TabIndex = 30
        Me.PerfiladosTxt3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PerfiladosCbMedidas
        '
        Me.PerfiladosCbMedidas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.PerfiladosCbMedidas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PerfiladosCbMedidas.FormattingEnabled = True
        Me.PerfiladosCbMedidas.Location = New System.Drawing.Point(6, 81)
        Me.PerfiladosCbMedidas.Name = "PerfiladosCbMedidas"
        Me.PerfiladosCbMedidas.Size = New System.Drawing.Size(80, 21)
        Me.PerfiladosCbMedidas.TabIndex = 26
        '
        'PerfiladosCbChapa
        '
        Me.PerfiladosCbChapa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PerfiladosCbChapa.FormattingEnabled = True
        Me.PerfiladosCbChapa.Location = New System.Drawing.Point(85, 81)
        Me.PerfiladosCbChapa.Name = "PerfiladosCbChapa"
        Me.PerfiladosCbChapa.Size = New System.Drawing.Size(80, 21)
        Me.PerfiladosCbChapa.TabIndex = 27
        '
        'PerfiladosTxt1
        '
        Me.PerfiladosTxt1.BackColor = System.Drawing.Color.White
        Me.PerfiladosTxt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PerfiladosTxt1.Location = New System.Drawing.Point(164, 82)
        Me.PerfiladosTxt1.Name = "PerfiladosTxt1"
        Me.PerfiladosTxt1.ReadOnly = True
        Me.PerfiladosTxt1.Size = New System.Drawing.Size(80, 20)
        Me.PerfiladosTxt1.TabIndex = 28
        Me.PerfiladosTxt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PerfiladosDescr
        '
        Me.PerfiladosDescr.BackColor = System.Drawing.Color.SeaGreen
        Me.PerfiladosDescr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PerfiladosDescr.FormattingEnabled = True
        Me.PerfiladosDescr.Items.AddRange(New Object() {"PERFILADO " & ChrW(160) & "38x38mm " & ChrW(160) & "EM AÇO DP502 - DP503", "PERFILADO " & ChrW(160) & "38x19mm " & ChrW(160) & "EM AÇO DP504 - DP505", "PERFILADO " & ChrW(160) & "38x76mm " & ChrW(160) & "EM AÇO DP506 - DP507", "PERFILADO " & ChrW(160) & "CONJUGADO38x76mm " & ChrW(160) & "EM AÇO DP510"})
        Me.PerfiladosDescr.Location = New System.Drawing.Point(6, 6)
        Me.PerfiladosDescr.Name = "PerfiladosDescr"
        Me.PerfiladosDescr.Size = New System.Drawing.Size(554, 21)
        Me.PerfiladosDescr.TabIndex = 44
        '
        'BtOK
        '
        Me.BtOK.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.BtOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtOK.Location = New System.Drawing.Point(349, 145)
        Me.BtOK.Name = "BtOK"
        Me.BtOK.Size = New System.Drawing.Size(75, 23)
        Me.BtOK.TabIndex = 75
        Me.BtOK.Text = "Fechar"
        Me.BtOK.UseVisualStyleBackColor = True
        '
        'Geral
        '
        Me.AcceptButton = Me.BtOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtOK
        Me.ClientSize = New System.Drawing.Size(753, 181)
        Me.ControlBox = False
        Me.Controls.Add(Me.BtOK)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "Geral"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Geral"
        Me.TabControl1.ResumeLayout(False)
        Me.Leitos.ResumeLayout(False)
        Me.Leitos.PerformLayout()
        Me.EletroCalhas.ResumeLayout(False)
        Me.EletroCalhas.PerformLayout()
        Me.Perfilados.ResumeLayout(False)
        Me.Perfilados.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Leitos As System.Windows.Forms.TabPage
    Friend WithEvents EletroCalhas As System.Windows.Forms.TabPage
    Friend WithEvents Perfilados As System.Windows.Forms.TabPage
    Friend WithEvents LeitosTxt5 As System.Windows.Forms.TextBox
    Friend WithEvents LeitosTxt4 As System.Windows.Forms.TextBox
    Friend WithEvents LeitosTxt3 As System.Windows.Forms.TextBox
    Friend WithEvents LeitosTxt2 As System.Windows.Forms.TextBox
    Friend WithEvents LeitosTxtPeso As System.Windows.Forms.TextBox
    Friend WithEvents LeitosTxt1 As System.Windows.Forms.TextBox
    Friend WithEvents LeitosTxtTraves As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents LeitosCbLargura As System.Windows.Forms.ComboBox
    Friend WithEvents LeitosCbLongarina As System.Windows.Forms.ComboBox
    Friend WithEvents LeitosLbNormal As System.Windows.Forms.TextBox
    Friend WithEvents BtOK As System.Windows.Forms.Button
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents EletroCalhasCbChapa As System.Windows.Forms.ComboBox
    Friend WithEvents EletroCalhasTxtDescr As System.Windows.Forms.TextBox
    Friend WithEvents EletroCalhasTxt5 As System.Windows.Forms.TextBox
    Friend WithEvents EletroCalhasTxt4 As System.Windows.Forms.TextBox
    Friend WithEvents EletroCalhasTxt3 As System.Windows.Forms.TextBox
    Friend WithEvents EletroCalhasTxt2 As System.Windows.Forms.TextBox
    Friend WithEvents EletroCalhasTxtPeso As System.Windows.Forms.TextBox
    Friend WithEvents EletroCalhasTxt1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents EletroCalhasCbLargura As System.Windows.Forms.ComboBox
    Friend WithEvents EletroCalhasCbAba As System.Windows.Forms.ComboBox
    Friend WithEvents LeitosDescr As System.Windows.Forms.ComboBox
    Friend WithEvents LeitosTxtDescr As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents EletroCalhasDescr As System.Windows.Forms.ComboBox
    Friend WithEvents PerfiladosTxtDescr As System.Windows.Forms.TextBox
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents PerfiladosLb5 As System.Windows.Forms.TextBox
    Friend WithEvents PerfiladosLb4 As System.Windows.Forms.TextBox
    Friend WithEvents PerfiladosLb3 As System.Windows.Forms.TextBox
    Friend WithEvents PerfiladosLb2 As System.Windows.Forms.TextBox
    Friend WithEvents PerfiladosLb1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents PerfiladosTxt5 As System.Windows.Forms.TextBox
    Friend WithEvents PerfiladosTxt4 As System.Windows.Forms.TextBox
    Friend WithEvents PerfiladosTxt2 As System.Windows.Forms.TextBox
    Friend WithEvents PerfiladosTxt3 As System.Windows.Forms.TextBox
    Friend WithEvents PerfiladosCbMedidas As System.Windows.Forms.ComboBox
    Friend WithEvents PerfiladosCbChapa As System.Windows.Forms.ComboBox
    Friend WithEvents PerfiladosTxt1 As System.Windows.Forms.TextBox
    Friend WithEvents PerfiladosDescr As System.Windows.Forms.ComboBox
End Class
