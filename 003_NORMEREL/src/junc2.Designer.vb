<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class junc2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(junc2))
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.cod2 = New System.Windows.Forms.ListBox()
        Me.descr = New System.Windows.Forms.ListBox()
        Me.cod1 = New System.Windows.Forms.ListBox()
        Me.titulo = New System.Windows.Forms.ListBox()
        Me.cod3 = New System.Windows.Forms.ListBox()
        Me.cod4 = New System.Windows.Forms.ListBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.ForeColor = System.Drawing.Color.Black
        Me.CheckBox2.Location = New System.Drawing.Point(40, 222)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(94, 20)
        Me.CheckBox2.TabIndex = 62
        Me.CheckBox2.Text = "CheckBox2"
        Me.CheckBox2.UseVisualStyleBackColor = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.ForeColor = System.Drawing.Color.Black
        Me.CheckBox1.Location = New System.Drawing.Point(40, 194)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(254, 20)
        Me.CheckBox1.TabIndex = 61
        Me.CheckBox1.Text = "DP740 - Tala para eletrocalha perfurada"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(121, 323)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 59
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(68, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(180, 180)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 58
        Me.PictureBox1.TabStop = False
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox3.ForeColor = System.Drawing.Color.Black
        Me.CheckBox3.Location = New System.Drawing.Point(40, 248)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(94, 20)
        Me.CheckBox3.TabIndex = 63
        Me.CheckBox3.Text = "CheckBox3"
        Me.CheckBox3.UseVisualStyleBackColor = False
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox4.ForeColor = System.Drawing.Color.Black
        Me.CheckBox4.Location = New System.Drawing.Point(40, 274)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(94, 20)
        Me.CheckBox4.TabIndex = 64
        Me.CheckBox4.Text = "CheckBox4"
        Me.CheckBox4.UseVisualStyleBackColor = False
        '
        'cod2
        '
        Me.cod2.FormattingEnabled = True
        Me.cod2.Location = New System.Drawing.Point(140, 274)
        Me.cod2.Name = "cod2"
        Me.cod2.Size = New System.Drawing.Size(41, 30)
        Me.cod2.TabIndex = 68
        Me.cod2.Visible = False
        '
        'descr
        '
        Me.descr.FormattingEnabled = True
        Me.descr.Location = New System.Drawing.Point(236, 275)
        Me.descr.Name = "descr"
        Me.descr.Size = New System.Drawing.Size(41, 30)
        Me.descr.TabIndex = 67
        Me.descr.Visible = False
        '
        'cod1
        '
        Me.cod1.FormattingEnabled = True
        Me.cod1.Location = New System.Drawing.Point(140, 238)
        Me.cod1.Name = "cod1"
        Me.cod1.Size = New System.Drawing.Size(41, 30)
        Me.cod1.TabIndex = 66
        Me.cod1.Visible = False
        '
        'titulo
        '
        Me.titulo.FormattingEnabled = True
        Me.titulo.Location = New System.Drawing.Point(236, 238)
        Me.titulo.Name = "titulo"
        Me.titulo.Size = New System.Drawing.Size(41, 30)
        Me.titulo.TabIndex = 65
        Me.titulo.Visible = False
        '
        'cod3
        '
        Me.cod3.FormattingEnabled = True
        Me.cod3.Location = New System.Drawing.Point(187, 239)
        Me.cod3.Name = "cod3"
        Me.cod3.Size = New System.Drawing.Size(41, 30)
        Me.cod3.TabIndex = 69
        Me.cod3.Visible = False
        '
        'cod4
        '
        Me.cod4.FormattingEnabled = True
        Me.cod4.Location = New System.Drawing.Point(187, 275)
        Me.cod4.Name = "cod4"
        Me.cod4.Size = New System.Drawing.Size(41, 30)
        Me.cod4.TabIndex = 70
        Me.cod4.Visible = False
        '
        'junc2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(314, 367)
        Me.ControlBox = False
        Me.Controls.Add(Me.cod4)
        Me.Controls.Add(Me.cod3)
        Me.Controls.Add(Me.cod2)
        Me.Controls.Add(Me.descr)
        Me.Controls.Add(Me.cod1)
        Me.Controls.Add(Me.titulo)
        Me.Controls.Add(Me.CheckBox4)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "junc2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lista"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents cod2 As System.Windows.Forms.ListBox
    Friend WithEvents descr As System.Windows.Forms.ListBox
    Friend WithEvents cod1 As System.Windows.Forms.ListBox
    Friend WithEvents titulo As System.Windows.Forms.ListBox
    Friend WithEvents cod3 As System.Windows.Forms.ListBox
    Friend WithEvents cod4 As System.Windows.Forms.ListBox
End Class
