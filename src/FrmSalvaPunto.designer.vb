<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSalvaPunto
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CmdSalva = New System.Windows.Forms.Button()
        Me.CmdAnnulla = New System.Windows.Forms.Button()
        Me.CkAltro = New System.Windows.Forms.RadioButton()
        Me.CkInterno = New System.Windows.Forms.RadioButton()
        Me.CkEsterno = New System.Windows.Forms.RadioButton()
        Me.EtiUR = New System.Windows.Forms.Label()
        Me.EtiTemperatura = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.EtiCodicePunto = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TxtEtichetta = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.EtiEtichetta = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'CmdSalva
        '
        Me.CmdSalva.BackColor = System.Drawing.SystemColors.Control
        Me.CmdSalva.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdSalva.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSalva.ForeColor = System.Drawing.Color.Black
        Me.CmdSalva.Location = New System.Drawing.Point(245, 134)
        Me.CmdSalva.Margin = New System.Windows.Forms.Padding(9, 7, 9, 7)
        Me.CmdSalva.Name = "CmdSalva"
        Me.CmdSalva.Size = New System.Drawing.Size(61, 23)
        Me.CmdSalva.TabIndex = 3
        Me.CmdSalva.Text = "Salva"
        Me.CmdSalva.UseVisualStyleBackColor = False
        '
        'CmdAnnulla
        '
        Me.CmdAnnulla.BackColor = System.Drawing.SystemColors.Control
        Me.CmdAnnulla.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdAnnulla.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.CmdAnnulla.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdAnnulla.ForeColor = System.Drawing.Color.Black
        Me.CmdAnnulla.Location = New System.Drawing.Point(162, 134)
        Me.CmdAnnulla.Margin = New System.Windows.Forms.Padding(9, 7, 9, 7)
        Me.CmdAnnulla.Name = "CmdAnnulla"
        Me.CmdAnnulla.Size = New System.Drawing.Size(64, 23)
        Me.CmdAnnulla.TabIndex = 4
        Me.CmdAnnulla.Text = "Annulla"
        Me.CmdAnnulla.UseVisualStyleBackColor = False
        '
        'CkAltro
        '
        Me.CkAltro.AutoSize = True
        Me.CkAltro.Checked = True
        Me.CkAltro.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkAltro.Location = New System.Drawing.Point(12, 98)
        Me.CkAltro.Name = "CkAltro"
        Me.CkAltro.Size = New System.Drawing.Size(53, 20)
        Me.CkAltro.TabIndex = 85
        Me.CkAltro.TabStop = True
        Me.CkAltro.Text = "Altro"
        Me.CkAltro.UseVisualStyleBackColor = True
        '
        'CkInterno
        '
        Me.CkInterno.AutoSize = True
        Me.CkInterno.Enabled = False
        Me.CkInterno.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkInterno.Location = New System.Drawing.Point(12, 34)
        Me.CkInterno.Name = "CkInterno"
        Me.CkInterno.Size = New System.Drawing.Size(93, 20)
        Me.CkInterno.TabIndex = 83
        Me.CkInterno.Text = "Aria Interna"
        Me.CkInterno.UseVisualStyleBackColor = True
        '
        'CkEsterno
        '
        Me.CkEsterno.AutoSize = True
        Me.CkEsterno.Enabled = False
        Me.CkEsterno.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkEsterno.Location = New System.Drawing.Point(12, 66)
        Me.CkEsterno.Name = "CkEsterno"
        Me.CkEsterno.Size = New System.Drawing.Size(99, 20)
        Me.CkEsterno.TabIndex = 84
        Me.CkEsterno.Text = "Aria Esterna"
        Me.CkEsterno.UseVisualStyleBackColor = True
        '
        'EtiUR
        '
        Me.EtiUR.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiUR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiUR.Location = New System.Drawing.Point(253, 96)
        Me.EtiUR.Name = "EtiUR"
        Me.EtiUR.Size = New System.Drawing.Size(53, 21)
        Me.EtiUR.TabIndex = 129
        Me.EtiUR.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiTemperatura
        '
        Me.EtiTemperatura.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiTemperatura.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiTemperatura.Location = New System.Drawing.Point(253, 71)
        Me.EtiTemperatura.Name = "EtiTemperatura"
        Me.EtiTemperatura.Size = New System.Drawing.Size(53, 21)
        Me.EtiTemperatura.TabIndex = 128
        Me.EtiTemperatura.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(155, 74)
        Me.Label23.Margin = New System.Windows.Forms.Padding(0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(88, 15)
        Me.Label23.TabIndex = 126
        Me.Label23.Text = "Temperatura T"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(147, 99)
        Me.Label25.Margin = New System.Windows.Forms.Padding(0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(96, 15)
        Me.Label25.TabIndex = 127
        Me.Label25.Text = "Umid. Relat. UR"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EtiCodicePunto
        '
        Me.EtiCodicePunto.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiCodicePunto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiCodicePunto.Location = New System.Drawing.Point(253, 21)
        Me.EtiCodicePunto.Name = "EtiCodicePunto"
        Me.EtiCodicePunto.Size = New System.Drawing.Size(45, 22)
        Me.EtiCodicePunto.TabIndex = 132
        Me.EtiCodicePunto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(189, 50)
        Me.Label22.Margin = New System.Windows.Forms.Padding(0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(54, 15)
        Me.Label22.TabIndex = 131
        Me.Label22.Text = "Etichetta"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtEtichetta
        '
        Me.TxtEtichetta.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtEtichetta.Location = New System.Drawing.Point(253, 47)
        Me.TxtEtichetta.Margin = New System.Windows.Forms.Padding(5)
        Me.TxtEtichetta.MaxLength = 3
        Me.TxtEtichetta.Name = "TxtEtichetta"
        Me.TxtEtichetta.Size = New System.Drawing.Size(35, 20)
        Me.TxtEtichetta.TabIndex = 130
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(198, 25)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 15)
        Me.Label1.TabIndex = 134
        Me.Label1.Text = "Codice"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EtiEtichetta
        '
        Me.EtiEtichetta.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiEtichetta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiEtichetta.Location = New System.Drawing.Point(58, 134)
        Me.EtiEtichetta.Name = "EtiEtichetta"
        Me.EtiEtichetta.Size = New System.Drawing.Size(53, 21)
        Me.EtiEtichetta.TabIndex = 135
        Me.EtiEtichetta.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FrmSalvaPunto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(321, 169)
        Me.Controls.Add(Me.EtiEtichetta)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CkEsterno)
        Me.Controls.Add(Me.CkInterno)
        Me.Controls.Add(Me.EtiCodicePunto)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.TxtEtichetta)
        Me.Controls.Add(Me.EtiUR)
        Me.Controls.Add(Me.EtiTemperatura)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.CkAltro)
        Me.Controls.Add(Me.CmdSalva)
        Me.Controls.Add(Me.CmdAnnulla)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSalvaPunto"
        Me.Text = "Salva Punto"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents CmdSalva As System.Windows.Forms.Button
    Private WithEvents CmdAnnulla As System.Windows.Forms.Button
    Friend WithEvents CkAltro As System.Windows.Forms.RadioButton
    Friend WithEvents CkInterno As System.Windows.Forms.RadioButton
    Friend WithEvents CkEsterno As System.Windows.Forms.RadioButton
    Friend WithEvents EtiUR As System.Windows.Forms.Label
    Friend WithEvents EtiTemperatura As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents EtiCodicePunto As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TxtEtichetta As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents EtiEtichetta As System.Windows.Forms.Label
End Class
