<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmProvaRoutine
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.CmdChiudi = New System.Windows.Forms.Button
        Me.CmdStampa = New System.Windows.Forms.Button
        Me.CmdCalcola = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.TxtValoreIniziale = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TxtIntervallo = New System.Windows.Forms.TextBox
        Me.GrdRisultati = New System.Windows.Forms.DataGridView
        Me.Label4 = New System.Windows.Forms.Label
        Me.TxtValoreFinale = New System.Windows.Forms.TextBox
        Me.Valore = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Tsa1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TSA2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TSA3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Tempo1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Tempo2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Tempo3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel6.SuspendLayout()
        CType(Me.GrdRisultati, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Panel6.Size = New System.Drawing.Size(1332, 25)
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
        Me.CmdChiudi.Location = New System.Drawing.Point(1223, 0)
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
        'CmdCalcola
        '
        Me.CmdCalcola.Location = New System.Drawing.Point(140, 229)
        Me.CmdCalcola.Name = "CmdCalcola"
        Me.CmdCalcola.Size = New System.Drawing.Size(101, 30)
        Me.CmdCalcola.TabIndex = 78
        Me.CmdCalcola.Text = "Calcola"
        Me.CmdCalcola.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(42, 93)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(179, 13)
        Me.Label1.TabIndex = 79
        Me.Label1.Text = "Temperatura Saturazione Adiabatica"
        '
        'TxtValoreIniziale
        '
        Me.TxtValoreIniziale.Location = New System.Drawing.Point(140, 151)
        Me.TxtValoreIniziale.Name = "TxtValoreIniziale"
        Me.TxtValoreIniziale.Size = New System.Drawing.Size(101, 20)
        Me.TxtValoreIniziale.TabIndex = 80
        Me.TxtValoreIniziale.Text = "1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(42, 158)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 13)
        Me.Label2.TabIndex = 81
        Me.Label2.Text = "Valore Iniziale H"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(44, 210)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 13)
        Me.Label3.TabIndex = 83
        Me.Label3.Text = "Intervallo  H"
        '
        'TxtIntervallo
        '
        Me.TxtIntervallo.Location = New System.Drawing.Point(140, 203)
        Me.TxtIntervallo.Name = "TxtIntervallo"
        Me.TxtIntervallo.Size = New System.Drawing.Size(101, 20)
        Me.TxtIntervallo.TabIndex = 82
        Me.TxtIntervallo.Text = "1"
        '
        'GrdRisultati
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GrdRisultati.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.GrdRisultati.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdRisultati.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdRisultati.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Valore, Me.Tsa1, Me.TSA2, Me.TSA3, Me.Tempo1, Me.Tempo2, Me.Tempo3})
        Me.GrdRisultati.Location = New System.Drawing.Point(297, 33)
        Me.GrdRisultati.Name = "GrdRisultati"
        Me.GrdRisultati.Size = New System.Drawing.Size(1025, 682)
        Me.GrdRisultati.TabIndex = 84
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(44, 184)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 13)
        Me.Label4.TabIndex = 86
        Me.Label4.Text = "Valore Finale H"
        '
        'TxtValoreFinale
        '
        Me.TxtValoreFinale.Location = New System.Drawing.Point(140, 177)
        Me.TxtValoreFinale.Name = "TxtValoreFinale"
        Me.TxtValoreFinale.Size = New System.Drawing.Size(101, 20)
        Me.TxtValoreFinale.TabIndex = 85
        Me.TxtValoreFinale.Tag = ""
        Me.TxtValoreFinale.Text = "20"
        '
        'Valore
        '
        Me.Valore.DataPropertyName = "Hcor"
        Me.Valore.HeaderText = "H"
        Me.Valore.Name = "Valore"
        Me.Valore.Width = 50
        '
        'Tsa1
        '
        Me.Tsa1.DataPropertyName = "TSA1"
        Me.Tsa1.HeaderText = "T.S.A1"
        Me.Tsa1.Name = "Tsa1"
        '
        'TSA2
        '
        Me.TSA2.DataPropertyName = "TSA2"
        Me.TSA2.HeaderText = "TSA2"
        Me.TSA2.Name = "TSA2"
        '
        'TSA3
        '
        Me.TSA3.DataPropertyName = "TSA3"
        Me.TSA3.HeaderText = "TSA3"
        Me.TSA3.Name = "TSA3"
        '
        'Tempo1
        '
        Me.Tempo1.DataPropertyName = "Tempo1"
        Me.Tempo1.HeaderText = "Tempo1"
        Me.Tempo1.Name = "Tempo1"
        Me.Tempo1.Width = 60
        '
        'Tempo2
        '
        Me.Tempo2.DataPropertyName = "Tempo2"
        Me.Tempo2.HeaderText = "Tempo 2"
        Me.Tempo2.Name = "Tempo2"
        Me.Tempo2.Width = 60
        '
        'Tempo3
        '
        Me.Tempo3.DataPropertyName = "Tempo3"
        Me.Tempo3.HeaderText = "Tempo3"
        Me.Tempo3.Name = "Tempo3"
        Me.Tempo3.Width = 60
        '
        'FrmProvaRoutine
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1332, 727)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TxtValoreFinale)
        Me.Controls.Add(Me.GrdRisultati)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TxtIntervallo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TxtValoreIniziale)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CmdCalcola)
        Me.Controls.Add(Me.Panel6)
        Me.Name = "FrmProvaRoutine"
        Me.Text = "FrmProvaRoutine"
        Me.Panel6.ResumeLayout(False)
        CType(Me.GrdRisultati, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents Panel6 As System.Windows.Forms.Panel
    Private WithEvents CmdChiudi As System.Windows.Forms.Button
    Private WithEvents CmdStampa As System.Windows.Forms.Button
    Friend WithEvents CmdCalcola As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtValoreIniziale As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtIntervallo As System.Windows.Forms.TextBox
    Friend WithEvents GrdRisultati As System.Windows.Forms.DataGridView
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtValoreFinale As System.Windows.Forms.TextBox
    Friend WithEvents Valore As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tsa1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TSA2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TSA3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tempo1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tempo2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tempo3 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
