<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDatiClimatici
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.CmdChiudi = New System.Windows.Forms.Button()
        Me.CmdStampa = New System.Windows.Forms.Button()
        Me.GrdZoneClimatiche = New System.Windows.Forms.DataGridView()
        Me.GrdProvince = New System.Windows.Forms.DataGridView()
        Me.GrdRegioni = New System.Windows.Forms.DataGridView()
        Me.Panel6.SuspendLayout()
        CType(Me.GrdZoneClimatiche, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdProvince, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdRegioni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.CmdChiudi)
        Me.Panel6.Controls.Add(Me.CmdStampa)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1109, 25)
        Me.Panel6.TabIndex = 77
        Me.Panel6.TabStop = True
        '
        'CmdChiudi
        '
        Me.CmdChiudi.BackColor = System.Drawing.SystemColors.Control
        Me.CmdChiudi.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdChiudi.Dock = System.Windows.Forms.DockStyle.Right
        Me.CmdChiudi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdChiudi.ForeColor = System.Drawing.Color.Black
        Me.CmdChiudi.Location = New System.Drawing.Point(1000, 0)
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
        'GrdZoneClimatiche
        '
        Me.GrdZoneClimatiche.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdZoneClimatiche.Location = New System.Drawing.Point(12, 33)
        Me.GrdZoneClimatiche.Name = "GrdZoneClimatiche"
        Me.GrdZoneClimatiche.Size = New System.Drawing.Size(677, 253)
        Me.GrdZoneClimatiche.TabIndex = 78
        '
        'GrdProvince
        '
        Me.GrdProvince.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdProvince.Location = New System.Drawing.Point(717, 65)
        Me.GrdProvince.Name = "GrdProvince"
        Me.GrdProvince.Size = New System.Drawing.Size(327, 366)
        Me.GrdProvince.TabIndex = 79
        '
        'GrdRegioni
        '
        Me.GrdRegioni.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdRegioni.Location = New System.Drawing.Point(57, 304)
        Me.GrdRegioni.Name = "GrdRegioni"
        Me.GrdRegioni.Size = New System.Drawing.Size(449, 212)
        Me.GrdRegioni.TabIndex = 80
        '
        'FrmDatiClimatici
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1109, 528)
        Me.Controls.Add(Me.GrdRegioni)
        Me.Controls.Add(Me.GrdProvince)
        Me.Controls.Add(Me.GrdZoneClimatiche)
        Me.Controls.Add(Me.Panel6)
        Me.Name = "FrmDatiClimatici"
        Me.Text = "Form1"
        Me.Panel6.ResumeLayout(False)
        CType(Me.GrdZoneClimatiche, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdProvince, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdRegioni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents Panel6 As System.Windows.Forms.Panel
    Private WithEvents CmdChiudi As System.Windows.Forms.Button
    Private WithEvents CmdStampa As System.Windows.Forms.Button
    Friend WithEvents GrdZoneClimatiche As System.Windows.Forms.DataGridView
    Friend WithEvents GrdProvince As System.Windows.Forms.DataGridView
    Friend WithEvents GrdRegioni As System.Windows.Forms.DataGridView

End Class
