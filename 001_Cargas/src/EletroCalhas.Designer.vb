<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EletroCalhas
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EletroCalhas))
        Me.TbDescr = New System.Windows.Forms.TextBox()
        Me.Txt5 = New System.Windows.Forms.TextBox()
        Me.Txt4 = New System.Windows.Forms.TextBox()
        Me.Txt3 = New System.Windows.Forms.TextBox()
        Me.Txt2 = New System.Windows.Forms.TextBox()
        Me.TxtPeso = New System.Windows.Forms.TextBox()
        Me.Txt1 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.CbLargura = New System.Windows.Forms.ComboBox()
        Me.CbAba = New System.Windows.Forms.ComboBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.CbChapa = New System.Windows.Forms.ComboBox()
        Me.BtOK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'TbDescr
        '
        Me.TbDescr.BackColor = System.Drawing.Color.DarkMagenta
        Me.TbDescr.ForeColor = System.Drawing.Color.White
        Me.TbDescr.Location = New System.Drawing.Point(12, 12)
        Me.TbDescr.Name = "TbDescr"
        Me.TbDescr.Size = New System.Drawing.Size(712, 20)
        Me.TbDescr.TabIndex = 72
        Me.TbDescr.Text = "ELETROCALHA LISA S/ VIROLA - REF. DP700 / ABA 50 MM"
        Me.TbDescr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt5
        '
        Me.Txt5.BackColor = System.Drawing.Color.White
        Me.Txt5.Location = New System.Drawing.Point(644, 69)
        Me.Txt5.Name = "Txt5"
        Me.Txt5.ReadOnly = True
        Me.Txt5.Size = New System.Drawing.Size(80, 20)
        Me.Txt5.TabIndex = 71
        Me.Txt5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt4
        '
        Me.Txt4.BackColor = System.Drawing.Color.White
        Me.Txt4.Location = New System.Drawing.Point(565, 69)
        Me.Txt4.Name = "Txt4"
        Me.Txt4.ReadOnly = True
        Me.Txt4.Size = New System.Drawing.Size(80, 20)
        Me.Txt4.TabIndex = 70
        Me.Txt4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt3
        '
        Me.Txt3.BackColor = System.Drawing.Color.White
        Me.Txt3.Location = New System.Drawing.Point(486, 69)
        Me.Txt3.Name = "Txt3"
        Me.Txt3.ReadOnly = True
        Me.Txt3.Size = New System.Drawing.Size(80, 20)
        Me.Txt3.TabIndex = 69
        Me.Txt3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt2
        '
        Me.Txt2.BackColor = System.Drawing.Color.White
        Me.Txt2.Location = New System.Drawing.Point(407, 69)
        Me.Txt2.Name = "Txt2"
        Me.Txt2.ReadOnly = True
        Me.Txt2.Size = New System.Drawing.Size(80, 20)
        Me.Txt2.TabIndex = 68
        Me.Txt2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtPeso
        '
        Me.TxtPeso.BackColor = System.Drawing.Color.White
        Me.TxtPeso.Location = New System.Drawing.Point(249, 69)
        Me.TxtPeso.Name = "TxtPeso"
        Me.TxtPeso.ReadOnly = True
        Me.TxtPeso.Size = New System.Drawing.Size(80, 20)
        Me.TxtPeso.TabIndex = 66
        Me.TxtPeso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt1
        '
        Me.Txt1.BackColor = System.Drawing.Color.White
        Me.Txt1.Location = New System.Drawing.Point(328, 69)
        Me.Txt1.Name = "Txt1"
        Me.Txt1.ReadOnly = True
        Me.Txt1.Size = New System.Drawing.Size(80, 20)
        Me.Txt1.TabIndex = 67
        Me.Txt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox12
        '
        Me.TextBox12.BackColor = System.Drawing.Color.Orchid
        Me.TextBox12.ForeColor = System.Drawing.Color.White
        Me.TextBox12.Location = New System.Drawing.Point(328, 31)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(396, 20)
        Me.TextBox12.TabIndex = 64
        Me.TextBox12.Text = "DISTÂNCIA ENTRE SUPORTES EM MM/KG"
        Me.TextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.Color.DarkMagenta
        Me.TextBox10.ForeColor = System.Drawing.Color.White
        Me.TextBox10.Location = New System.Drawing.Point(644, 50)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(80, 20)
        Me.TextBox10.TabIndex = 63
        Me.TextBox10.Text = "3000 MM"
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox11
        '
        Me.TextBox11.BackColor = System.Drawing.Color.DarkMagenta
        Me.TextBox11.ForeColor = System.Drawing.Color.White
        Me.TextBox11.Location = New System.Drawing.Point(565, 50)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(80, 20)
        Me.TextBox11.TabIndex = 62
        Me.TextBox11.Text = "2500 MM"
        Me.TextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.Color.DarkMagenta
        Me.TextBox7.ForeColor = System.Drawing.Color.White
        Me.TextBox7.Location = New System.Drawing.Point(486, 50)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(80, 20)
        Me.TextBox7.TabIndex = 61
        Me.TextBox7.Text = "2000 MM"
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.Color.DarkMagenta
        Me.TextBox8.ForeColor = System.Drawing.Color.White
        Me.TextBox8.Location = New System.Drawing.Point(407, 50)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(80, 20)
        Me.TextBox8.TabIndex = 60
        Me.TextBox8.Text = "1500 MM"
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox9
        '
        Me.TextBox9.BackColor = System.Drawing.Color.DarkMagenta
        Me.TextBox9.ForeColor = System.Drawing.Color.White
        Me.TextBox9.Location = New System.Drawing.Point(328, 50)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(80, 20)
        Me.TextBox9.TabIndex = 59
        Me.TextBox9.Text = "1000 MM"
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.DarkMagenta
        Me.TextBox5.ForeColor = System.Drawing.Color.White
        Me.TextBox5.Location = New System.Drawing.Point(91, 50)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(80, 20)
        Me.TextBox5.TabIndex = 57
        Me.TextBox5.Text = "ABA"
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.Orchid
        Me.TextBox4.ForeColor = System.Drawing.Color.White
        Me.TextBox4.Location = New System.Drawing.Point(12, 31)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(317, 20)
        Me.TextBox4.TabIndex = 56
        Me.TextBox4.Text = "ESPECIFICAÇÕES"
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.DarkMagenta
        Me.TextBox3.ForeColor = System.Drawing.Color.White
        Me.TextBox3.Location = New System.Drawing.Point(249, 50)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(80, 20)
        Me.TextBox3.TabIndex = 55
        Me.TextBox3.Text = "PESO KG"
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.DarkMagenta
        Me.TextBox1.ForeColor = System.Drawing.Color.White
        Me.TextBox1.Location = New System.Drawing.Point(12, 50)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(80, 20)
        Me.TextBox1.TabIndex = 53
        Me.TextBox1.Text = "LARGURA MM"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CbLargura
        '
        Me.CbLargura.FormattingEnabled = True
        Me.CbLargura.Items.AddRange(New Object() {"200", "300", "400", "500", "600", "700", "800", "900", "1000", "1200"})
        Me.CbLargura.Location = New System.Drawing.Point(12, 68)
        Me.CbLargura.Name = "CbLargura"
        Me.CbLargura.Size = New System.Drawing.Size(80, 21)
        Me.CbLargura.TabIndex = 51
        '
        'CbAba
        '
        Me.CbAba.FormattingEnabled = True
        Me.CbAba.Location = New System.Drawing.Point(91, 68)
        Me.CbAba.Name = "CbAba"
        Me.CbAba.Size = New System.Drawing.Size(80, 21)
        Me.CbAba.TabIndex = 52
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.DarkMagenta
        Me.TextBox2.ForeColor = System.Drawing.Color.White
        Me.TextBox2.Location = New System.Drawing.Point(170, 50)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(80, 20)
        Me.TextBox2.TabIndex = 74
        Me.TextBox2.Text = "CHAPA"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CbChapa
        '
        Me.CbChapa.FormattingEnabled = True
        Me.CbChapa.Location = New System.Drawing.Point(170, 68)
        Me.CbChapa.Name = "CbChapa"
        Me.CbChapa.Size = New System.Drawing.Size(80, 21)
        Me.CbChapa.TabIndex = 73
        '
        'BtOK
        '
        Me.BtOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtOK.Location = New System.Drawing.Point(331, 107)
        Me.BtOK.Name = "BtOK"
        Me.BtOK.Size = New System.Drawing.Size(75, 23)
        Me.BtOK.TabIndex = 75
        Me.BtOK.Text = "Fechar"
        Me.BtOK.UseVisualStyleBackColor = True
        '
        'EletroCalhas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(734, 144)
        Me.ControlBox = False
        Me.Controls.Add(Me.BtOK)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.CbChapa)
        Me.Controls.Add(Me.TbDescr)
        Me.Controls.Add(Me.Txt5)
        Me.Controls.Add(Me.Txt4)
        Me.Controls.Add(Me.Txt3)
        Me.Controls.Add(Me.Txt2)
        Me.Controls.Add(Me.TxtPeso)
        Me.Controls.Add(Me.Txt1)
        Me.Controls.Add(Me.TextBox12)
        Me.Controls.Add(Me.TextBox10)
        Me.Controls.Add(Me.TextBox11)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.TextBox9)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.CbLargura)
        Me.Controls.Add(Me.CbAba)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "EletroCalhas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TABELA DE CARGAS PARA ELETROCALHAS"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TbDescr As System.Windows.Forms.TextBox
    Friend WithEvents Txt5 As System.Windows.Forms.TextBox
    Friend WithEvents Txt4 As System.Windows.Forms.TextBox
    Friend WithEvents Txt3 As System.Windows.Forms.TextBox
    Friend WithEvents Txt2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtPeso As System.Windows.Forms.TextBox
    Friend WithEvents Txt1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents CbLargura As System.Windows.Forms.ComboBox
    Friend WithEvents CbAba As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents CbChapa As System.Windows.Forms.ComboBox
    Friend WithEvents BtOK As System.Windows.Forms.Button
End Class
