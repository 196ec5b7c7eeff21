<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDati_Vari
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
    'Non modificarla all'interno dell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Eti_Rici_Cod = New System.Windows.Forms.Label()
        Me.Eti_Rica_Cod = New System.Windows.Forms.Label()
        Me.Eti_Tot_Cod = New System.Windows.Forms.Label()
        Me.Eti_Rici = New System.Windows.Forms.Label()
        Me.Eti_Rica = New System.Windows.Forms.Label()
        Me.Eti_Tot = New System.Windows.Forms.Label()
        Me.EtiRici = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.EtiRica = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.EtiTot = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CmdChiudi = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CmdAzzera = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout
        Me.SuspendLayout
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Eti_Rici_Cod)
        Me.Panel1.Controls.Add(Me.Eti_Rica_Cod)
        Me.Panel1.Controls.Add(Me.Eti_Tot_Cod)
        Me.Panel1.Controls.Add(Me.Eti_Rici)
        Me.Panel1.Controls.Add(Me.Eti_Rica)
        Me.Panel1.Controls.Add(Me.Eti_Tot)
        Me.Panel1.Controls.Add(Me.EtiRici)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.EtiRica)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.EtiTot)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(426, 124)
        Me.Panel1.TabIndex = 56
        '
        'Eti_Rici_Cod
        '
        Me.Eti_Rici_Cod.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Eti_Rici_Cod.Location = New System.Drawing.Point(324, 84)
        Me.Eti_Rici_Cod.Name = "Eti_Rici_Cod"
        Me.Eti_Rici_Cod.Size = New System.Drawing.Size(89, 20)
        Me.Eti_Rici_Cod.TabIndex = 11
        Me.Eti_Rici_Cod.Text = "Label2"
        '
        'Eti_Rica_Cod
        '
        Me.Eti_Rica_Cod.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Eti_Rica_Cod.Location = New System.Drawing.Point(324, 57)
        Me.Eti_Rica_Cod.Name = "Eti_Rica_Cod"
        Me.Eti_Rica_Cod.Size = New System.Drawing.Size(89, 20)
        Me.Eti_Rica_Cod.TabIndex = 10
        Me.Eti_Rica_Cod.Text = "Label2"
        '
        'Eti_Tot_Cod
        '
        Me.Eti_Tot_Cod.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Eti_Tot_Cod.Location = New System.Drawing.Point(324, 30)
        Me.Eti_Tot_Cod.Name = "Eti_Tot_Cod"
        Me.Eti_Tot_Cod.Size = New System.Drawing.Size(89, 20)
        Me.Eti_Tot_Cod.TabIndex = 9
        Me.Eti_Tot_Cod.Text = "Label2"
        '
        'Eti_Rici
        '
        Me.Eti_Rici.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Eti_Rici.Location = New System.Drawing.Point(214, 84)
        Me.Eti_Rici.Name = "Eti_Rici"
        Me.Eti_Rici.Size = New System.Drawing.Size(89, 20)
        Me.Eti_Rici.TabIndex = 8
        Me.Eti_Rici.Text = "Label2"
        '
        'Eti_Rica
        '
        Me.Eti_Rica.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Eti_Rica.Location = New System.Drawing.Point(214, 57)
        Me.Eti_Rica.Name = "Eti_Rica"
        Me.Eti_Rica.Size = New System.Drawing.Size(89, 20)
        Me.Eti_Rica.TabIndex = 7
        Me.Eti_Rica.Text = "Label2"
        '
        'Eti_Tot
        '
        Me.Eti_Tot.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Eti_Tot.Location = New System.Drawing.Point(214, 30)
        Me.Eti_Tot.Name = "Eti_Tot"
        Me.Eti_Tot.Size = New System.Drawing.Size(89, 20)
        Me.Eti_Tot.TabIndex = 6
        Me.Eti_Tot.Text = "Label2"
        '
        'EtiRici
        '
        Me.EtiRici.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.EtiRici.Location = New System.Drawing.Point(104, 84)
        Me.EtiRici.Name = "EtiRici"
        Me.EtiRici.Size = New System.Drawing.Size(89, 20)
        Me.EtiRici.TabIndex = 5
        Me.EtiRici.Text = "Label2"
        '
        'Label5
        '
        Me.Label5.AutoSize = true
        Me.Label5.Location = New System.Drawing.Point(35, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Ricircolo"
        '
        'EtiRica
        '
        Me.EtiRica.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.EtiRica.Location = New System.Drawing.Point(104, 57)
        Me.EtiRica.Name = "EtiRica"
        Me.EtiRica.Size = New System.Drawing.Size(89, 20)
        Me.EtiRica.TabIndex = 3
        Me.EtiRica.Text = "Label2"
        '
        'Label3
        '
        Me.Label3.AutoSize = true
        Me.Label3.Location = New System.Drawing.Point(35, 61)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Ricambio"
        '
        'EtiTot
        '
        Me.EtiTot.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.EtiTot.Location = New System.Drawing.Point(104, 30)
        Me.EtiTot.Name = "EtiTot"
        Me.EtiTot.Size = New System.Drawing.Size(89, 20)
        Me.EtiTot.TabIndex = 1
        Me.EtiTot.Text = "Label2"
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.Location = New System.Drawing.Point(35, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Totali"
        '
        'CmdChiudi
        '
        Me.CmdChiudi.Location = New System.Drawing.Point(327, 142)
        Me.CmdChiudi.Name = "CmdChiudi"
        Me.CmdChiudi.Size = New System.Drawing.Size(111, 22)
        Me.CmdChiudi.TabIndex = 57
        Me.CmdChiudi.Text = "Chiudi"
        Me.CmdChiudi.UseVisualStyleBackColor = true
        '
        'Label2
        '
        Me.Label2.AutoSize = true
        Me.Label2.Location = New System.Drawing.Point(104, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 13)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "dati Complessivi"
        '
        'Label4
        '
        Me.Label4.AutoSize = true
        Me.Label4.Location = New System.Drawing.Point(324, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 13)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Codici"
        '
        'Label6
        '
        Me.Label6.AutoSize = true
        Me.Label6.Location = New System.Drawing.Point(214, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(63, 13)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Dati Portate"
        '
        'CmdAzzera
        '
        Me.CmdAzzera.Location = New System.Drawing.Point(204, 142)
        Me.CmdAzzera.Name = "CmdAzzera"
        Me.CmdAzzera.Size = New System.Drawing.Size(111, 22)
        Me.CmdAzzera.TabIndex = 58
        Me.CmdAzzera.Text = "Azzera"
        Me.CmdAzzera.UseVisualStyleBackColor = true
        '
        'FrmDati_Vari
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(442, 167)
        Me.Controls.Add(Me.CmdAzzera)
        Me.Controls.Add(Me.CmdChiudi)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "FrmDati_Vari"
        Me.Text = "FrmDati_Vari"
        Me.TopMost = true
        Me.Panel1.ResumeLayout(false)
        Me.Panel1.PerformLayout
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents EtiRici As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents EtiRica As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents EtiTot As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CmdChiudi As System.Windows.Forms.Button
    Friend WithEvents Eti_Rici As System.Windows.Forms.Label
    Friend WithEvents Eti_Rica As System.Windows.Forms.Label
    Friend WithEvents Eti_Tot As System.Windows.Forms.Label
    Friend WithEvents Eti_Tot_Cod As System.Windows.Forms.Label
    Friend WithEvents Eti_Rici_Cod As System.Windows.Forms.Label
    Friend WithEvents Eti_Rica_Cod As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CmdAzzera As System.Windows.Forms.Button
End Class
