<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDatiComuni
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
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.CmdNuovo = New System.Windows.Forms.Button()
        Me.CmdChiudi = New System.Windows.Forms.Button()
        Me.CmdStampa = New System.Windows.Forms.Button()
        Me.GrpGeografici = New System.Windows.Forms.GroupBox()
        Me.EtiCodice = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.MtxtLongitudine = New System.Windows.Forms.MaskedTextBox()
        Me.MTxtLatitudine = New System.Windows.Forms.MaskedTextBox()
        Me.CmbNomeComune = New System.Windows.Forms.ComboBox()
        Me.Panel6.SuspendLayout()
        Me.GrpGeografici.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.CmdNuovo)
        Me.Panel6.Controls.Add(Me.CmdChiudi)
        Me.Panel6.Controls.Add(Me.CmdStampa)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(368, 25)
        Me.Panel6.TabIndex = 78
        Me.Panel6.TabStop = True
        '
        'CmdNuovo
        '
        Me.CmdNuovo.BackColor = System.Drawing.SystemColors.Control
        Me.CmdNuovo.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdNuovo.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmdNuovo.Enabled = False
        Me.CmdNuovo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdNuovo.ForeColor = System.Drawing.Color.Black
        Me.CmdNuovo.Location = New System.Drawing.Point(107, 0)
        Me.CmdNuovo.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.CmdNuovo.Name = "CmdNuovo"
        Me.CmdNuovo.Size = New System.Drawing.Size(107, 23)
        Me.CmdNuovo.TabIndex = 6
        Me.CmdNuovo.TabStop = False
        Me.CmdNuovo.Text = "Nuovo"
        Me.CmdNuovo.UseVisualStyleBackColor = False
        '
        'CmdChiudi
        '
        Me.CmdChiudi.BackColor = System.Drawing.SystemColors.Control
        Me.CmdChiudi.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdChiudi.Dock = System.Windows.Forms.DockStyle.Right
        Me.CmdChiudi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdChiudi.ForeColor = System.Drawing.Color.Black
        Me.CmdChiudi.Location = New System.Drawing.Point(259, 0)
        Me.CmdChiudi.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.CmdChiudi.Name = "CmdChiudi"
        Me.CmdChiudi.Size = New System.Drawing.Size(107, 23)
        Me.CmdChiudi.TabIndex = 5
        Me.CmdChiudi.TabStop = False
        Me.CmdChiudi.Text = "&Chiudi"
        Me.CmdChiudi.UseVisualStyleBackColor = False
        '
        'CmdStampa
        '
        Me.CmdStampa.BackColor = System.Drawing.SystemColors.Control
        Me.CmdStampa.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdStampa.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmdStampa.Enabled = False
        Me.CmdStampa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdStampa.ForeColor = System.Drawing.Color.Black
        Me.CmdStampa.Location = New System.Drawing.Point(0, 0)
        Me.CmdStampa.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.CmdStampa.Name = "CmdStampa"
        Me.CmdStampa.Size = New System.Drawing.Size(107, 23)
        Me.CmdStampa.TabIndex = 0
        Me.CmdStampa.TabStop = False
        Me.CmdStampa.Text = "Stampa"
        Me.CmdStampa.UseVisualStyleBackColor = False
        '
        'GrpGeografici
        '
        Me.GrpGeografici.Controls.Add(Me.EtiCodice)
        Me.GrpGeografici.Controls.Add(Me.Label3)
        Me.GrpGeografici.Controls.Add(Me.Label2)
        Me.GrpGeografici.Controls.Add(Me.Label1)
        Me.GrpGeografici.Controls.Add(Me.Label23)
        Me.GrpGeografici.Controls.Add(Me.MtxtLongitudine)
        Me.GrpGeografici.Controls.Add(Me.MTxtLatitudine)
        Me.GrpGeografici.Controls.Add(Me.CmbNomeComune)
        Me.GrpGeografici.Location = New System.Drawing.Point(19, 42)
        Me.GrpGeografici.Name = "GrpGeografici"
        Me.GrpGeografici.Size = New System.Drawing.Size(231, 149)
        Me.GrpGeografici.TabIndex = 79
        Me.GrpGeografici.TabStop = False
        Me.GrpGeografici.Text = "Località"
        '
        'EtiCodice
        '
        Me.EtiCodice.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiCodice.Location = New System.Drawing.Point(168, 41)
        Me.EtiCodice.Name = "EtiCodice"
        Me.EtiCodice.Size = New System.Drawing.Size(40, 17)
        Me.EtiCodice.TabIndex = 18
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(164, 20)
        Me.Label3.Margin = New System.Windows.Forms.Padding(0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 15)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "Codice"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 104)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 15)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Longitudine"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 59)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 15)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Latitudine"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(12, 20)
        Me.Label23.Margin = New System.Windows.Forms.Padding(0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(54, 15)
        Me.Label23.TabIndex = 14
        Me.Label23.Text = "Comune"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MtxtLongitudine
        '
        Me.MtxtLongitudine.Location = New System.Drawing.Point(15, 122)
        Me.MtxtLongitudine.Name = "MtxtLongitudine"
        Me.MtxtLongitudine.Size = New System.Drawing.Size(82, 20)
        Me.MtxtLongitudine.TabIndex = 2
        '
        'MTxtLatitudine
        '
        Me.MTxtLatitudine.Location = New System.Drawing.Point(15, 77)
        Me.MTxtLatitudine.Name = "MTxtLatitudine"
        Me.MTxtLatitudine.Size = New System.Drawing.Size(82, 20)
        Me.MTxtLatitudine.TabIndex = 1
        '
        'CmbNomeComune
        '
        Me.CmbNomeComune.FormattingEnabled = True
        Me.CmbNomeComune.Location = New System.Drawing.Point(15, 38)
        Me.CmbNomeComune.Name = "CmbNomeComune"
        Me.CmbNomeComune.Size = New System.Drawing.Size(146, 21)
        Me.CmbNomeComune.TabIndex = 0
        '
        'FrmDatiComuni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(368, 230)
        Me.Controls.Add(Me.GrpGeografici)
        Me.Controls.Add(Me.Panel6)
        Me.Name = "FrmDatiComuni"
        Me.Text = "FrmDatiComuni"
        Me.Panel6.ResumeLayout(False)
        Me.GrpGeografici.ResumeLayout(False)
        Me.GrpGeografici.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents Panel6 As System.Windows.Forms.Panel
    Private WithEvents CmdChiudi As System.Windows.Forms.Button
    Private WithEvents CmdStampa As System.Windows.Forms.Button
    Private WithEvents CmdNuovo As System.Windows.Forms.Button
    Friend WithEvents GrpGeografici As System.Windows.Forms.GroupBox
    Friend WithEvents MtxtLongitudine As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MTxtLatitudine As System.Windows.Forms.MaskedTextBox
    Friend WithEvents CmbNomeComune As System.Windows.Forms.ComboBox
    Friend WithEvents EtiCodice As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
End Class
