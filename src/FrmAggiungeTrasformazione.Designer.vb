<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAggiungeTrasformazione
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
    'Può essere modificata usando Progettazione Windows Form.  
    'Non modificarla usando l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.CmdChiudi = New System.Windows.Forms.Button
        Me.CmdStampa = New System.Windows.Forms.Button
        Me.CmbDatiTrasformazione = New System.Windows.Forms.ComboBox
        Me.LstDatiTrasformazione = New System.Windows.Forms.ListBox
        Me.Panel6.SuspendLayout()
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
        Me.Panel6.Size = New System.Drawing.Size(530, 30)
        Me.Panel6.TabIndex = 82
        Me.Panel6.TabStop = True
        '
        'CmdChiudi
        '
        Me.CmdChiudi.BackColor = System.Drawing.SystemColors.Control
        Me.CmdChiudi.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdChiudi.Dock = System.Windows.Forms.DockStyle.Right
        Me.CmdChiudi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdChiudi.ForeColor = System.Drawing.Color.Black
        Me.CmdChiudi.Location = New System.Drawing.Point(421, 0)
        Me.CmdChiudi.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.CmdChiudi.Name = "CmdChiudi"
        Me.CmdChiudi.Size = New System.Drawing.Size(107, 28)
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
        Me.CmdStampa.Size = New System.Drawing.Size(107, 28)
        Me.CmdStampa.TabIndex = 0
        Me.CmdStampa.TabStop = False
        Me.CmdStampa.Text = "Stampa"
        Me.CmdStampa.UseVisualStyleBackColor = False
        '
        'CmbDatiTrasformazione
        '
        Me.CmbDatiTrasformazione.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbDatiTrasformazione.FormattingEnabled = True
        Me.CmbDatiTrasformazione.Location = New System.Drawing.Point(12, 62)
        Me.CmbDatiTrasformazione.Name = "CmbDatiTrasformazione"
        Me.CmbDatiTrasformazione.Size = New System.Drawing.Size(298, 23)
        Me.CmbDatiTrasformazione.Sorted = False
        Me.CmbDatiTrasformazione.TabIndex = 83
        '
        'LstDatiTrasformazione
        '
        Me.LstDatiTrasformazione.FormattingEnabled = True
        Me.LstDatiTrasformazione.ItemHeight = 16
        Me.LstDatiTrasformazione.Location = New System.Drawing.Point(12, 91)
        Me.LstDatiTrasformazione.Name = "LstDatiTrasformazione"
        Me.LstDatiTrasformazione.Size = New System.Drawing.Size(298, 116)
        Me.LstDatiTrasformazione.TabIndex = 84
        '
        'FrmAggiungeTrasformazione
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(530, 476)
        Me.Controls.Add(Me.LstDatiTrasformazione)
        Me.Controls.Add(Me.CmbDatiTrasformazione)
        Me.Controls.Add(Me.Panel6)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmAggiungeTrasformazione"
        Me.Text = "Aggiunge  Trasformazione"
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents Panel6 As System.Windows.Forms.Panel
    Private WithEvents CmdChiudi As System.Windows.Forms.Button
    Private WithEvents CmdStampa As System.Windows.Forms.Button
    Friend WithEvents CmbDatiTrasformazione As System.Windows.Forms.ComboBox
    Friend WithEvents LstDatiTrasformazione As System.Windows.Forms.ListBox
End Class
