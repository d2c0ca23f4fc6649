<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class tabaram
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(tabaram))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.distancia = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.carga2 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.largura = New System.Windows.Forms.ComboBox()
        Me.carga = New System.Windows.Forms.TextBox()
        Me.Listcarga2 = New System.Windows.Forms.ListBox()
        Me.Listcarga1 = New System.Windows.Forms.ListBox()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(87, 183)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 86
        Me.Button1.Text = "Fechar"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'distancia
        '
        Me.distancia.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.distancia.FormattingEnabled = True
        Me.distancia.Location = New System.Drawing.Point(81, 86)
        Me.distancia.Name = "distancia"
        Me.distancia.Size = New System.Drawing.Size(86, 24)
        Me.distancia.TabIndex = 102
        Me.distancia.Text = "3000"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(24, 118)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(203, 16)
        Me.Label4.TabIndex = 101
        Me.Label4.Text = "Carga Máxima entre Suportes(Kg)"
        '
        'carga2
        '
        Me.carga2.Enabled = False
        Me.carga2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.carga2.Location = New System.Drawing.Point(81, 137)
        Me.carga2.Name = "carga2"
        Me.carga2.Size = New System.Drawing.Size(86, 22)
        Me.carga2.TabIndex = 103
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(41, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(167, 16)
        Me.Label1.TabIndex = 104
        Me.Label1.Text = "Distância entre apoios(mm)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(99, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 16)
        Me.Label2.TabIndex = 106
        Me.Label2.Text = "Largura"
        '
        'largura
        '
        Me.largura.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.largura.FormattingEnabled = True
        Me.largura.Location = New System.Drawing.Point(81, 32)
        Me.largura.Name = "largura"
        Me.largura.Size = New System.Drawing.Size(86, 24)
        Me.largura.TabIndex = 105
        Me.largura.Text = "#20"
        '
        'carga
        '
        Me.carga.Enabled = False
        Me.carga.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.carga.Location = New System.Drawing.Point(81, 165)
        Me.carga.Name = "carga"
        Me.carga.Size = New System.Drawing.Size(86, 22)
        Me.carga.TabIndex = 107
        Me.carga.Visible = False
        '
        'Listcarga2
        '
        Me.Listcarga2.FormattingEnabled = True
        Me.Listcarga2.Location = New System.Drawing.Point(187, 142)
        Me.Listcarga2.Name = "Listcarga2"
        Me.Listcarga2.Size = New System.Drawing.Size(40, 17)
        Me.Listcarga2.TabIndex = 108
        Me.Listcarga2.Visible = False
        '
        'Listcarga1
        '
        Me.Listcarga1.FormattingEnabled = True
        Me.Listcarga1.Location = New System.Drawing.Point(187, 170)
        Me.Listcarga1.Name = "Listcarga1"
        Me.Listcarga1.Size = New System.Drawing.Size(40, 17)
        Me.Listcarga1.TabIndex = 109
        Me.Listcarga1.Visible = False
        '
        'tabaram
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(247, 218)
        Me.ControlBox = False
        Me.Controls.Add(Me.Listcarga1)
        Me.Controls.Add(Me.Listcarga2)
        Me.Controls.Add(Me.carga)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.largura)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.carga2)
        Me.Controls.Add(Me.distancia)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "tabaram"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tabela de Cargas"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents distancia As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents carga2 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents largura As System.Windows.Forms.ComboBox
    Friend WithEvents carga As System.Windows.Forms.TextBox
    Friend WithEvents Listcarga2 As System.Windows.Forms.ListBox
    Friend WithEvents Listcarga1 As System.Windows.Forms.ListBox
End Class
