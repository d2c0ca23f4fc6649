<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Leitos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Leitos))
        Me.LbNormal = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.CbLargura = New System.Windows.Forms.ComboBox()
        Me.CbLongarina = New System.Windows.Forms.ComboBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.Txt3 = New System.Windows.Forms.TextBox()
        Me.Txt2 = New System.Windows.Forms.TextBox()
        Me.TxtPeso = New System.Windows.Forms.TextBox()
        Me.Txt1 = New System.Windows.Forms.TextBox()
        Me.TxtTraves = New System.Windows.Forms.TextBox()
        Me.Txt5 = New System.Windows.Forms.TextBox()
        Me.Txt4 = New System.Windows.Forms.TextBox()
        Me.TbDescr = New System.Windows.Forms.TextBox()
        Me.BtOK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LbNormal
        '
        Me.LbNormal.BackColor = System.Drawing.Color.NavajoWhite
        Me.LbNormal.ForeColor = System.Drawing.Color.Black
        Me.LbNormal.Location = New System.Drawing.Point(12, 30)
        Me.LbNormal.Name = "LbNormal"
        Me.LbNormal.ReadOnly = True
        Me.LbNormal.Size = New System.Drawing.Size(712, 20)
        Me.LbNormal.TabIndex = 26
        Me.LbNormal.Text = "CARGA DISTRIBUÍDA UNIFORMEMENTE ENTRE SUPORTES, COM MATERIAL BASE EM AC."
        Me.LbNormal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.SandyBrown
        Me.TextBox2.Location = New System.Drawing.Point(249, 49)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(80, 20)
        Me.TextBox2.TabIndex = 30
        Me.TextBox2.Text = "PESO"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.SandyBrown
        Me.TextBox1.Location = New System.Drawing.Point(12, 49)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(80, 39)
        Me.TextBox1.TabIndex = 29
        Me.TextBox1.Text = ""&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"LARGURA MM"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CbLargura
        '
        Me.CbLargura.FormattingEnabled = True
        Me.CbLargura.Items.AddRange(New Object() {"200", "300", "400", "500", "600", "700", "800", "900", "1000", "1200"})
        Me.CbLargura.Location = New System.Drawing.Point(12, 86)
        Me.CbLargura.Name = "CbLargura"
        Me.CbLargura.Size = New System.Drawing.Size(80, 21)
        Me.CbLargura.TabIndex = 27
        '
        'CbLongarina
        '
        Me.CbLongarina.FormattingEnabled = True
        Me.CbLongarina.Location = New System.Drawing.Point(91, 86)
        Me.CbLongarina.Name = "CbLongarina"
        Me.CbLongarina.Size = New System.Drawing.Size(80, 21)
        Me.CbLongarina.TabIndex = 28
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.NavajoWhite
        Me.TextBox3.Location = New System.Drawing.Point(249, 68)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(80, 20)
        Me.TextBox3.TabIndex = 32
        Me.TextBox3.Text = "KG"
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.SandyBrown
        Me.TextBox4.Location = New System.Drawing.Point(91, 49)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(159, 20)
        Me.TextBox4.TabIndex = 33
        Me.TextBox4.Text = "CHAPA"
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.NavajoWhite
        Me.TextBox5.Location = New System.Drawing.Point(91, 68)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(80, 20)
        Me.TextBox5.TabIndex = 34
        Me.TextBox5.Text = "LONGARINA"
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.Color.NavajoWhite
        Me.TextBox6.Location = New System.Drawing.Point(170, 68)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(80, 20)
        Me.TextBox6.TabIndex = 35
        Me.TextBox6.Text = "TRAVESSAS"
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.Color.NavajoWhite
        Me.TextBox7.Location = New System.Drawing.Point(486, 68)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(80, 20)
        Me.TextBox7.TabIndex = 38
        Me.TextBox7.Text = "2000 MM"
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.Color.NavajoWhite
        Me.TextBox8.Location = New System.Drawing.Point(407, 68)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(80, 20)
        Me.TextBox8.TabIndex = 37
        Me.TextBox8.Text = "1500 MM"
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox9
        '
        Me.TextBox9.BackColor = System.Drawing.Color.NavajoWhite
        Me.TextBox9.Location = New System.Drawing.Point(328, 68)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(80, 20)
        Me.TextBox9.TabIndex = 36
        Me.TextBox9.Text = "1000 MM"
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.Color.NavajoWhite
        Me.TextBox10.Location = New System.Drawing.Point(644, 68)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(80, 20)
        Me.TextBox10.TabIndex = 40
        Me.TextBox10.Text = "3000 MM"
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox11
        '
        Me.TextBox11.BackColor = System.Drawing.Color.NavajoWhite
        Me.TextBox11.Location = New System.Drawing.Point(565, 68)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(80, 20)
        Me.TextBox11.TabIndex = 39
        Me.TextBox11.Text = "2500 MM"
        Me.TextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox12
        '
        Me.TextBox12.BackColor = System.Drawing.Color.SandyBrown
        Me.TextBox12.Location = New System.Drawing.Point(328, 49)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(396, 20)
        Me.TextBox12.TabIndex = 41
        Me.TextBox12.Text = "DISTÂNCIA ENTRE SUPORTES"
        Me.TextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt3
        '
        Me.Txt3.BackColor = System.Drawing.Color.White
        Me.Txt3.Location = New System.Drawing.Point(486, 87)
        Me.Txt3.Name = "Txt3"
        Me.Txt3.ReadOnly = True
        Me.Txt3.Size = New System.Drawing.Size(80, 20)
        Me.Txt3.TabIndex = 46
        Me.Txt3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt2
        '
        Me.Txt2.BackColor = System.Drawing.Color.White
        Me.Txt2.Location = New System.Drawing.Point(407, 87)
        Me.Txt2.Name = "Txt2"
        Me.Txt2.ReadOnly = True
        Me.Txt2.Size = New System.Drawing.Size(80, 20)
        Me.Txt2.TabIndex = 45
        Me.Txt2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtPeso
        '
        Me.TxtPeso.BackColor = System.Drawing.Color.White
        Me.TxtPeso.Location = New System.Drawing.Point(249, 87)
        Me.TxtPeso.Name = "TxtPeso"
        Me.TxtPeso.ReadOnly = True
        Me.TxtPeso.Size = New System.Drawing.Size(80, 20)
        Me.TxtPeso.TabIndex = 43
        Me.TxtPeso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt1
        '
        Me.Txt1.BackColor = System.Drawing.Color.White
        Me.Txt1.Location = New System.Drawing.Point(328, 87)
        Me.Txt1.Name = "Txt1"
        Me.Txt1.ReadOnly = True
        Me.Txt1.Size = New System.Drawing.Size(80, 20)
        Me.Txt1.TabIndex = 44
        Me.Txt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtTraves
        '
        Me.TxtTraves.BackColor = System.Drawing.Color.White
        Me.TxtTraves.Location = New System.Drawing.Point(170, 87)
        Me.TxtTraves.Name = "TxtTraves"
        Me.TxtTraves.ReadOnly = True
        Me.TxtTraves.Size = New System.Drawing.Size(80, 20)
        Me.TxtTraves.TabIndex = 42
        Me.TxtTraves.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt5
        '
        Me.Txt5.BackColor = System.Drawing.Color.White
        Me.Txt5.Location = New System.Drawing.Point(644, 87)
        Me.Txt5.Name = "Txt5"
        Me.Txt5.ReadOnly = True
        Me.Txt5.Size = New System.Drawing.Size(80, 20)
        Me.Txt5.TabIndex = 48
        Me.Txt5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt4
        '
        Me.Txt4.BackColor = System.Drawing.Color.White
        Me.Txt4.Location = New System.Drawing.Point(565, 87)
        Me.Txt4.Name = "Txt4"
        Me.Txt4.ReadOnly = True
        Me.Txt4.Size = New System.Drawing.Size(80, 20)
        Me.Txt4.TabIndex = 47
        Me.Txt4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TbDescr
        '
        Me.TbDescr.BackColor = System.Drawing.Color.SandyBrown
        Me.TbDescr.ForeColor = System.Drawing.Color.Black
        Me.TbDescr.Location = New System.Drawing.Point(12, 11)
        Me.TbDescr.Name = "TbDescr"
        Me.TbDescr.Size = New System.Drawing.Size(712, 20)
        Me.TbDescr.TabIndex = 49
        Me.TbDescr.Text = "LEITO SEMIPESADO DP802-200"
        Me.TbDescr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtOK
        '
        Me.BtOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtOK.Location = New System.Drawing.Point(332, 119)
        Me.BtOK.Name = "BtOK"
        Me.BtOK.Size = New System.Drawing.Size(75, 23)
        Me.BtOK.TabIndex = 50
        Me.BtOK.Text = "Fechar"
        Me.BtOK.UseVisualStyleBackColor = True
        '
        'Leitos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(738, 158)
        Me.ControlBox = False
        Me.Controls.Add(Me.BtOK)
        Me.Controls.Add(Me.TbDescr)
        Me.Controls.Add(Me.Txt5)
        Me.Controls.Add(Me.Txt4)
        Me.Controls.Add(Me.Txt3)
        Me.Controls.Add(Me.Txt2)
        Me.Controls.Add(Me.TxtPeso)
        Me.Controls.Add(Me.Txt1)
        Me.Controls.Add(Me.TxtTraves)
        Me.Controls.Add(Me.TextBox12)
        Me.Controls.Add(Me.TextBox10)
        Me.Controls.Add(Me.TextBox11)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.TextBox9)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.CbLargura)
        Me.Controls.Add(Me.CbLongarina)
        Me.Controls.Add(Me.LbNormal)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "Leitos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TABELA DE CARGAS PARA LEITOS"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LbNormal As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents CbLargura As System.Windows.Forms.ComboBox
    Friend WithEvents CbLongarina As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents Txt3 As System.Windows.Forms.TextBox
    Friend WithEvents Txt2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtPeso As System.Windows.Forms.TextBox
    Friend WithEvents Txt1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtTraves As System.Windows.Forms.TextBox
    Friend WithEvents Txt5 As System.Windows.Forms.TextBox
    Friend WithEvents Txt4 As System.Windows.Forms.TextBox
    Friend WithEvents TbDescr As System.Windows.Forms.TextBox
    Friend WithEvents BtOK As System.Windows.Forms.Button
End Class
