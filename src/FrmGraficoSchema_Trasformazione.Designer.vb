<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGraficoSchema_Trasformazione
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
        Me.Grafico_Schema = New System.Windows.Forms.PictureBox()
        CType(Me.Grafico_Schema, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Grafico_Schema
        '
        Me.Grafico_Schema.BackColor = System.Drawing.Color.LightCyan
        Me.Grafico_Schema.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grafico_Schema.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Grafico_Schema.Location = New System.Drawing.Point(0, 0)
        Me.Grafico_Schema.Margin = New System.Windows.Forms.Padding(4)
        Me.Grafico_Schema.Name = "Grafico_Schema"
        Me.Grafico_Schema.Size = New System.Drawing.Size(284, 186)
        Me.Grafico_Schema.TabIndex = 3
        Me.Grafico_Schema.TabStop = False
        '
        'FrmGraficoSchema_Trasformazione
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 186)
        Me.Controls.Add(Me.Grafico_Schema)
        Me.Name = "FrmGraficoSchema_Trasformazione"
        Me.Text = "FrmGraficoSchema_Trasformazione"
        CType(Me.Grafico_Schema, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Grafico_Schema As System.Windows.Forms.PictureBox
End Class
