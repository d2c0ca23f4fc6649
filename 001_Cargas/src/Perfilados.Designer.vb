<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Perfilados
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

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Perfilados))
        Me.Txt5 = New System.Windows.Forms.TextBox()
        Me.Txt4 = New System.Windows.Forms.TextBox()
        Me.Txt3 = New System.Windows.Forms.TextBox()
        Me.Txt2 = New System.Windows.Forms.TextBox()
        Me.Txt1 = New System.Windows.Forms.TextBox()
        Me.CbChapa = New System.Windows.Forms.ComboBox()
        Me.CbMedidas = New System.Windows.Forms.ComboBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Lb1 = New System.Windows.Forms.TextBox()
        Me.Lb2 = New System.Windows.Forms.TextBox()
        Me.Lb4 = New System.Windows.Forms.TextBox()
        Me.Lb3 = New System.Windows.Forms.TextBox()
        Me.Lb5 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.LbDescr = New System.Windows.Forms.TextBox()
        Me.BtOK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Txt5
        '
        Me.Txt5.BackColor = System.Drawing.Color.White
        Me.Txt5.Location = New System.Drawing.Point(486, 88)
        Me.Txt5.Name = "Txt5"
        Me.Txt5.ReadOnly = True
        Me.Txt5.Size = New System.Drawing.Size(80, 20)
        Me.Txt5.TabIndex = 14
        Me.Txt5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt4
        '
        Me.Txt4.BackColor = System.Drawing.Color.White
        Me.Txt4.Location = New System.Drawing.Point(407, 88)
        Me.Txt4.Name = "Txt4"
        Me.Txt4.ReadOnly = True
        Me.Txt4.Size = New System.Drawing.Size(80, 20)
        Me.Txt4.TabIndex = 12
        Me.Txt4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt3
        '
        Me.Txt3.BackColor = System.Drawing.Color.White
        Me.Txt3.Location = New System.Drawing.Point(328, 88)
        Me.Txt3.Name = "Txt3"
        Me.Txt3.ReadOnly = True
        Me.Txt3.Size = New System.Drawing.Size(80, 20)
        Me.Txt3.TabIndex = 10
        Me.Txt3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt2
        '
        Me.Txt2.BackColor = System.Drawing.Color.White
        Me.Txt2.Location = New System.Drawing.Point(249, 88)
        Me.Txt2.Name = "Txt2"
        Me.Txt2.ReadOnly = True
        Me.Txt2.Size = New System.Drawing.Size(80, 20)
        Me.Txt2.TabIndex = 8
        Me.Txt2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt1
        '
        Me.Txt1.BackColor = System.Drawing.Color.White
        Me.Txt1.Location = New System.Drawing.Point(170, 88)
        Me.Txt1.Name = "Txt1"
        Me.Txt1.ReadOnly = True
        Me.Txt1.Size = New System.Drawing.Size(80, 20)
        Me.Txt1.TabIndex = 6
        Me.Txt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CbChapa
        '
        Me.CbChapa.FormattingEnabled = True
        Me.CbChapa.Location = New System.Drawing.Point(91, 87)
        Me.CbChapa.Name = "CbChapa"
        Me.CbChapa.Size = New System.Drawing.Size(80, 21)
        Me.CbChapa.TabIndex = 4
        '
        'CbMedidas
        '
        Me.CbMedidas.FormattingEnabled = True
        Me.CbMedidas.Location = New System.Drawing.Point(12, 87)
        Me.CbMedidas.Name = "CbMedidas"
        Me.CbMedidas.Size = New System.Drawing.Size(80, 21)
        Me.CbMedidas.TabIndex = 2
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.Gainsboro
        Me.TextBox1.Location = New System.Drawing.Point(12, 69)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(80, 20)
        Me.TextBox1.TabIndex = 15
        Me.TextBox1.Text = "MEDIDAS mm"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.Gainsboro
        Me.TextBox2.Location = New System.Drawing.Point(91, 69)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(80, 20)
        Me.TextBox2.TabIndex = 16
        Me.TextBox2.Text = "CHAPA"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lb1
        '
        Me.Lb1.BackColor = System.Drawing.Color.Gainsboro
        Me.Lb1.Location = New System.Drawing.Point(170, 69)
        Me.Lb1.Name = "Lb1"
        Me.Lb1.Size = New System.Drawing.Size(80, 20)
        Me.Lb1.TabIndex = 17
        Me.Lb1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lb2
        '
        Me.Lb2.BackColor = System.Drawing.Color.Gainsboro
        Me.Lb2.Location = New System.Drawing.Point(249, 69)
        Me.Lb2.Name = "Lb2"
        Me.Lb2.Size = New System.Drawing.Size(80, 20)
        Me.Lb2.TabIndex = 18
        Me.Lb2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lb4
        '
        Me.Lb4.BackColor = System.Drawing.Color.Gainsboro
        Me.Lb4.Location = New System.Drawing.Point(407, 69)
        Me.Lb4.Name = "Lb4"
        Me.Lb4.Size = New System.Drawing.Size(80, 20)
        Me.Lb4.TabIndex = 20
        Me.Lb4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lb3
        '
        Me.Lb3.BackColor = System.Drawing.Color.Gainsboro
        Me.Lb3.Location = New System.Drawing.Point(328, 69)
        Me.Lb3.Name = "Lb3"
        Me.Lb3.Size = New System.Drawing.Size(80, 20)
        Me.Lb3.TabIndex = 19
        Me.Lb3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lb5
        '
        Me.Lb5.BackColor = System.Drawing.Color.Gainsboro
        Me.Lb5.Location = New System.Drawing.Point(486, 69)
        Me.Lb5.Name = "Lb5"
        Me.Lb5.Size = New System.Drawing.Size(80, 20)
        Me.Lb5.TabIndex = 21
        Me.Lb5.Text = "1250 mm"
        Me.Lb5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.Color.SeaGreen
        Me.TextBox8.ForeColor = System.Drawing.Color.White
        Me.TextBox8.Location = New System.Drawing.Point(170, 50)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(396, 20)
        Me.TextBox8.TabIndex = 22
        Me.TextBox8.Text = "DISTÂNCIA ENTRE SUPORTES"
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox9
        '
        Me.TextBox9.BackColor = System.Drawing.Color.DarkGreen
        Me.TextBox9.ForeColor = System.Drawing.Color.White
        Me.TextBox9.Location = New System.Drawing.Point(12, 31)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(554, 20)
        Me.TextBox9.TabIndex = 23
        Me.TextBox9.Text = "CARGA DISTRIBUÍDA UNIFORMEMENTE ENTRE SUPORTES"
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(12, 50)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(159, 20)
        Me.TextBox10.TabIndex = 24
        '
        'LbDescr
        '
        Me.LbDescr.BackColor = System.Drawing.Color.SeaGreen
        Me.LbDescr.ForeColor = System.Drawing.Color.White
        Me.LbDescr.Location = New System.Drawing.Point(12, 12)
        Me.LbDescr.Name = "LbDescr"
        Me.LbDescr.Size = New System.Drawing.Size(554, 20)
        Me.LbDescr.TabIndex = 25
        Me.LbDescr.Text = "CARGA DISTRIBUÍDA UNIFORMEMENTE ENTRE SUPORTES"
        Me.LbDescr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtOK
        '
        Me.BtOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtOK.Location = New System.Drawing.Point(251, 123)
        Me.BtOK.Name = "BtOK"
        Me.BtOK.Size = New System.Drawing.Size(75, 23)
        Me.BtOK.TabIndex = 26
        Me.BtOK.Text = "Fechar"
        Me.BtOK.UseVisualStyleBackColor = True
        '
        'Perfilados
        '
        Me.AcceptButton = Me.BtOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.BtOK
        Me.ClientSize = New System.Drawing.Size(576, 158)
        Me.ControlBox = False
        Me.Controls.Add(Me.BtOK)
        Me.Controls.Add(Me.LbDescr)
        Me.Controls.Add(Me.TextBox10)
        Me.Controls.Add(Me.TextBox9)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.Lb5)
        Me.Controls.Add(Me.Lb4)
        Me.Controls.Add(Me.Lb3)
        Me.Controls.Add(Me.Lb2)
        Me.Controls.Add(Me.Lb1)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Txt5)
        Me.Controls.Add(Me.Txt4)
        Me.Controls.Add(Me.Txt2)
        Me.Controls.Add(Me.Txt3)
        Me.Controls.Add(Me.CbMedidas)
        Me.Controls.Add(Me.CbChapa)
        Me.Controls.Add(Me.Txt1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "Perfilados"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TABELA DE CARGA PARA PERFILADOS"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CbChapa As System.Windows.Forms.ComboBox
    Friend WithEvents CbMedidas As System.Windows.Forms.ComboBox
    Friend WithEvents Txt5 As System.Windows.Forms.TextBox
    Friend WithEvents Txt4 As System.Windows.Forms.TextBox
    Friend WithEvents Txt3 As System.Windows.Forms.TextBox
    Friend WithEvents Txt2 As System.Windows.Forms.TextBox
    Friend WithEvents Txt1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Lb1 As System.Windows.Forms.TextBox
    Friend WithEvents Lb2 As System.Windows.Forms.TextBox
    Friend WithEvents Lb4 As System.Windows.Forms.TextBox
    Friend WithEvents Lb3 As System.Windows.Forms.TextBox
    Friend WithEvents Lb5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents LbDescr As System.Windows.Forms.TextBox
    Friend WithEvents BtOK As System.Windows.Forms.Button
End Class
