<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmProvaClasse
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
        Me.cmdDraw = New System.Windows.Forms.Button()
        Me.dgvValues = New System.Windows.Forms.DataGridView()
        Me.Valore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Testo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Colore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.imgPreview = New System.Windows.Forms.PictureBox()
        CType(Me.dgvValues, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPreview, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdDraw
        '
        Me.cmdDraw.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdDraw.Location = New System.Drawing.Point(521, 415)
        Me.cmdDraw.Name = "cmdDraw"
        Me.cmdDraw.Size = New System.Drawing.Size(75, 23)
        Me.cmdDraw.TabIndex = 0
        Me.cmdDraw.Text = "Draw"
        Me.cmdDraw.UseVisualStyleBackColor = True
        '
        'dgvValues
        '
        Me.dgvValues.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgvValues.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvValues.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Valore, Me.Testo, Me.Colore})
        Me.dgvValues.Location = New System.Drawing.Point(12, 259)
        Me.dgvValues.Name = "dgvValues"
        Me.dgvValues.Size = New System.Drawing.Size(584, 137)
        Me.dgvValues.TabIndex = 1
        '
        'Valore
        '
        Me.Valore.HeaderText = "Valore"
        Me.Valore.Name = "Valore"
        '
        'Testo
        '
        Me.Testo.HeaderText = "testo"
        Me.Testo.Name = "Testo"
        '
        'Colore
        '
        Me.Colore.HeaderText = "Colore"
        Me.Colore.Name = "Colore"
        '
        'imgPreview
        '
        Me.imgPreview.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.imgPreview.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.imgPreview.Location = New System.Drawing.Point(12, 12)
        Me.imgPreview.Name = "imgPreview"
        Me.imgPreview.Size = New System.Drawing.Size(584, 206)
        Me.imgPreview.TabIndex = 2
        Me.imgPreview.TabStop = False
        '
        'FrmProvaClasse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(638, 450)
        Me.Controls.Add(Me.imgPreview)
        Me.Controls.Add(Me.dgvValues)
        Me.Controls.Add(Me.cmdDraw)
        Me.Name = "FrmProvaClasse"
        Me.Text = "FrmProvaClasse"
        CType(Me.dgvValues, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPreview, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdDraw As System.Windows.Forms.Button
    Friend WithEvents dgvValues As System.Windows.Forms.DataGridView
    Friend WithEvents imgPreview As System.Windows.Forms.PictureBox
    Friend WithEvents Valore As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Testo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Colore As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
