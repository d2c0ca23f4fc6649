<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class tableitos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(tableitos))
        Me.Label3 = New System.Windows.Forms.Label()
        Me.largura = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.aba = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.carga = New System.Windows.Forms.TextBox()
        Me.distancia = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Listcarga = New System.Windows.Forms.ListBox()
        Me.descr = New System.Windows.Forms.Label()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(98, 120)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 16)
        Me.Label3.TabIndex = 143
        Me.Label3.Text = "Largura"
        '
        'largura
        '
        Me.largura.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.largura.FormattingEnabled = True
        Me.largura.Location = New System.Drawing.Point(80, 140)
        Me.largura.Name = "largura"
        Me.largura.Size = New System.Drawing.Size(86, 24)
        Me.largura.TabIndex = 142
        Me.largura.Text = "#20"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(92, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 16)
        Me.Label2.TabIndex = 141
        Me.Label2.Text = "Aba (mm)"
        '
        'aba
        '
        Me.aba.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aba.FormattingEnabled = True
        Me.aba.Location = New System.Drawing.Point(82, 33)
        Me.aba.Name = "aba"
        Me.aba.Size = New System.Drawing.Size(86, 24)
        Me.aba.TabIndex = 140
        Me.aba.Text = "38x38"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(34, 67)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(183, 16)
        Me.Label1.TabIndex = 139
        Me.Label1.Text = "Distância entre suportes (mm)"
        '
        'carga
        '
        Me.carga.Enabled = False
        Me.carga.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.carga.Location = New System.Drawing.Point(82, 213)
        Me.carga.Name = "carga"
        Me.carga.Size = New System.Drawing.Size(86, 22)
        Me.carga.TabIndex = 138
        '
        'distancia
        '
        Me.distancia.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.distancia.FormattingEnabled = True
        Me.distancia.Location = New System.Drawing.Point(82, 87)
        Me.distancia.Name = "distancia"
        Me.distancia.Size = New System.Drawing.Size(86, 24)
        Me.distancia.TabIndex = 137
        Me.distancia.Text = "3000"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(24, 174)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(198, 32)
        Me.Label4.TabIndex = 136
        Me.Label4.Text = "Carga Distribuída uniformemente" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "             entre Suportes (Kg)"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(88, 282)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 135
        Me.Button1.Text = "Fechar"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Listcarga
        '
        Me.Listcarga.FormattingEnabled = True
        Me.Listcarga.Location = New System.Drawing.Point(182, 244)
        Me.Listcarga.Name = "Listcarga"
        Me.Listcarga.Size = New System.Drawing.Size(40, 17)
        Me.Listcarga.TabIndex = 144
        Me.Listcarga.Visible = False
        '
        'descr
        '
        Me.descr.AutoSize = True
        Me.descr.BackColor = System.Drawing.Color.Transparent
        Me.descr.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.descr.ForeColor = System.Drawing.Color.White
        Me.descr.Location = New System.Drawing.Point(34, 249)
        Me.descr.Name = "descr"
        Me.descr.Size = New System.Drawing.Size(0, 16)
        Me.descr.TabIndex = 145
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(182, 267)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(40, 17)
        Me.ListBox1.TabIndex = 146
        Me.ListBox1.Visible = False
        '
        'tableitos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(247, 317)
        Me.ControlBox = False
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.descr)
        Me.Controls.Add(Me.Listcarga)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.largura)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.aba)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.carga)
        Me.Controls.Add(Me.distancia)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "tableitos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tabela de Cargas"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents largura As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents aba As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents carga As System.Windows.Forms.TextBox
    Friend WithEvents distancia As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Listcarga As System.Windows.Forms.ListBox
    Friend WithEvents descr As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
End Class
