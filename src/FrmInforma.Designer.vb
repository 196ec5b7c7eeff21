<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInforma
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.EtiNotifica = New System.Windows.Forms.Label()
        Me.EtiAutore = New System.Windows.Forms.Label()
        Me.EtiVersione = New System.Windows.Forms.Label()
        Me.CmdChiudi = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(29, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(585, 36)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Programma Diagramma Psicrometrico"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EtiNotifica
        '
        Me.EtiNotifica.BackColor = System.Drawing.Color.White
        Me.EtiNotifica.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiNotifica.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiNotifica.ForeColor = System.Drawing.Color.Black
        Me.EtiNotifica.Location = New System.Drawing.Point(29, 66)
        Me.EtiNotifica.Name = "EtiNotifica"
        Me.EtiNotifica.Size = New System.Drawing.Size(585, 212)
        Me.EtiNotifica.TabIndex = 2
        Me.EtiNotifica.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EtiAutore
        '
        Me.EtiAutore.BackColor = System.Drawing.Color.White
        Me.EtiAutore.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiAutore.ForeColor = System.Drawing.Color.Black
        Me.EtiAutore.Location = New System.Drawing.Point(29, 288)
        Me.EtiAutore.Name = "EtiAutore"
        Me.EtiAutore.Size = New System.Drawing.Size(272, 32)
        Me.EtiAutore.TabIndex = 3
        Me.EtiAutore.Text = "Autore:   prof.  Luca Bianchi  - Città"
        Me.EtiAutore.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EtiVersione
        '
        Me.EtiVersione.BackColor = System.Drawing.Color.White
        Me.EtiVersione.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiVersione.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EtiVersione.Location = New System.Drawing.Point(307, 288)
        Me.EtiVersione.Name = "EtiVersione"
        Me.EtiVersione.Size = New System.Drawing.Size(306, 32)
        Me.EtiVersione.TabIndex = 4
        Me.EtiVersione.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdChiudi
        '
        Me.CmdChiudi.Location = New System.Drawing.Point(485, 334)
        Me.CmdChiudi.Name = "CmdChiudi"
        Me.CmdChiudi.Size = New System.Drawing.Size(128, 44)
        Me.CmdChiudi.TabIndex = 0
        Me.CmdChiudi.Text = "&OK"
        Me.CmdChiudi.UseVisualStyleBackColor = True
        '
        'FrmInforma
        '
        Me.AcceptButton = Me.CmdChiudi
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CmdChiudi
        Me.ClientSize = New System.Drawing.Size(647, 392)
        Me.Controls.Add(Me.CmdChiudi)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.EtiNotifica)
        Me.Controls.Add(Me.EtiAutore)
        Me.Controls.Add(Me.EtiVersione)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmInforma"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Informazioni"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents EtiNotifica As System.Windows.Forms.Label
    Friend WithEvents EtiAutore As System.Windows.Forms.Label
    Friend WithEvents EtiVersione As System.Windows.Forms.Label
    Friend WithEvents CmdChiudi As System.Windows.Forms.Button
End Class
