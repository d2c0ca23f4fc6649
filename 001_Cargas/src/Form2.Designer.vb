<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.CbLeitos = New System.Windows.Forms.ComboBox()
        Me.CbEletroCalhas = New System.Windows.Forms.ComboBox()
        Me.CbPerfilados = New System.Windows.Forms.ComboBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(150, 12)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(196, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Tabela de Cargas de Leitos"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(150, 46)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(196, 23)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Tabela de Cargas de Eletrocalhas"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(150, 80)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(196, 23)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "Tabela de Cargas de Perfilados"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'CbLeitos
        '
        Me.CbLeitos.FormattingEnabled = True
        Me.CbLeitos.Items.AddRange(New Object() {"DP800", "DP802-200", "DP802-250", "DP802-500", "DP803-200", "DP803-250", "DP803-500", "DP804-200", "DP804-250", "DP804-500", "DP805-250", "DP805-500"})
        Me.CbLeitos.Location = New System.Drawing.Point(23, 12)
        Me.CbLeitos.Name = "CbLeitos"
        Me.CbLeitos.Size = New System.Drawing.Size(121, 21)
        Me.CbLeitos.TabIndex = 5
        '
        'CbEletroCalhas
        '
        Me.CbEletroCalhas.FormattingEnabled = True
        Me.CbEletroCalhas.Items.AddRange(New Object() {"DP700", "DP701", "DP701E", "DP702", "DP703", "DP703E"})
        Me.CbEletroCalhas.Location = New System.Drawing.Point(23, 48)
        Me.CbEletroCalhas.Name = "CbEletroCalhas"
        Me.CbEletroCalhas.Size = New System.Drawing.Size(121, 21)
        Me.CbEletroCalhas.TabIndex = 6
        '
        'CbPerfilados
        '
        Me.CbPerfilados.FormattingEnabled = True
        Me.CbPerfilados.Items.AddRange(New Object() {"DP502", "DP504", "DP506", "DP510"})
        Me.CbPerfilados.Location = New System.Drawing.Point(23, 82)
        Me.CbPerfilados.Name = "CbPerfilados"
        Me.CbPerfilados.Size = New System.Drawing.Size(121, 21)
        Me.CbPerfilados.TabIndex = 7
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(165, 116)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 8
        Me.Button4.Text = "Fechar"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(404, 153)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.CbPerfilados)
        Me.Controls.Add(Me.CbEletroCalhas)
        Me.Controls.Add(Me.CbLeitos)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "Form2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Teste de Tabela de Cargas"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents CbLeitos As System.Windows.Forms.ComboBox
    Friend WithEvents CbEletroCalhas As System.Windows.Forms.ComboBox
    Friend WithEvents CbPerfilados As System.Windows.Forms.ComboBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
End Class
