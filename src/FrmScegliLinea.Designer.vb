<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmScegliLinea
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
        Me.CmdScegli = New System.Windows.Forms.Button()
        Me.CdmColoreLinea = New System.Windows.Forms.Button()
        Me.ColoreLinee = New System.Windows.Forms.ColorDialog()
        Me.TBSpessoreLinea = New System.Windows.Forms.TrackBar()
        Me.PctGraficoLinea = New System.Windows.Forms.PictureBox()
        Me.EtiColoreLinea = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel6.SuspendLayout()
        CType(Me.TBSpessoreLinea, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PctGraficoLinea, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.CmdChiudi)
        Me.Panel6.Controls.Add(Me.CmdScegli)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(417, 25)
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
        Me.CmdChiudi.Location = New System.Drawing.Point(308, 0)
        Me.CmdChiudi.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.CmdChiudi.Name = "CmdChiudi"
        Me.CmdChiudi.Size = New System.Drawing.Size(107, 23)
        Me.CmdChiudi.TabIndex = 3
        Me.CmdChiudi.TabStop = False
        Me.CmdChiudi.Text = "&Chiudi"
        Me.CmdChiudi.UseVisualStyleBackColor = False
        '
        'CmdScegli
        '
        Me.CmdScegli.BackColor = System.Drawing.SystemColors.Control
        Me.CmdScegli.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdScegli.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmdScegli.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdScegli.ForeColor = System.Drawing.Color.Black
        Me.CmdScegli.Location = New System.Drawing.Point(0, 0)
        Me.CmdScegli.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.CmdScegli.Name = "CmdScegli"
        Me.CmdScegli.Size = New System.Drawing.Size(107, 23)
        Me.CmdScegli.TabIndex = 1
        Me.CmdScegli.TabStop = False
        Me.CmdScegli.Text = "Scegli"
        Me.CmdScegli.UseVisualStyleBackColor = False
        '
        'CdmColoreLinea
        '
        Me.CdmColoreLinea.BackColor = System.Drawing.SystemColors.Control
        Me.CdmColoreLinea.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CdmColoreLinea.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CdmColoreLinea.ForeColor = System.Drawing.Color.Black
        Me.CdmColoreLinea.Location = New System.Drawing.Point(276, 21)
        Me.CdmColoreLinea.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.CdmColoreLinea.Name = "CdmColoreLinea"
        Me.CdmColoreLinea.Size = New System.Drawing.Size(107, 23)
        Me.CdmColoreLinea.TabIndex = 0
        Me.CdmColoreLinea.TabStop = False
        Me.CdmColoreLinea.Text = "Colore"
        Me.CdmColoreLinea.UseVisualStyleBackColor = False
        '
        'TBSpessoreLinea
        '
        Me.TBSpessoreLinea.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TBSpessoreLinea.LargeChange = 1
        Me.TBSpessoreLinea.Location = New System.Drawing.Point(6, 119)
        Me.TBSpessoreLinea.Maximum = 5
        Me.TBSpessoreLinea.Minimum = 1
        Me.TBSpessoreLinea.Name = "TBSpessoreLinea"
        Me.TBSpessoreLinea.Size = New System.Drawing.Size(259, 45)
        Me.TBSpessoreLinea.TabIndex = 84
        Me.TBSpessoreLinea.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.TBSpessoreLinea.Value = 1
        '
        'PctGraficoLinea
        '
        Me.PctGraficoLinea.BackColor = System.Drawing.SystemColors.Control
        Me.PctGraficoLinea.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PctGraficoLinea.Location = New System.Drawing.Point(6, 21)
        Me.PctGraficoLinea.Name = "PctGraficoLinea"
        Me.PctGraficoLinea.Size = New System.Drawing.Size(259, 100)
        Me.PctGraficoLinea.TabIndex = 85
        Me.PctGraficoLinea.TabStop = False
        '
        'EtiColoreLinea
        '
        Me.EtiColoreLinea.BackColor = System.Drawing.Color.White
        Me.EtiColoreLinea.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiColoreLinea.Location = New System.Drawing.Point(276, 51)
        Me.EtiColoreLinea.Name = "EtiColoreLinea"
        Me.EtiColoreLinea.Size = New System.Drawing.Size(101, 70)
        Me.EtiColoreLinea.TabIndex = 86
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.PctGraficoLinea)
        Me.GroupBox1.Controls.Add(Me.CdmColoreLinea)
        Me.GroupBox1.Controls.Add(Me.EtiColoreLinea)
        Me.GroupBox1.Controls.Add(Me.TBSpessoreLinea)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 46)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(391, 170)
        Me.GroupBox1.TabIndex = 87
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Trasformazione"
        '
        'FrmScegliLinea
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(417, 231)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmScegliLinea"
        Me.Text = "Tipo Linee"
        Me.Panel6.ResumeLayout(False)
        CType(Me.TBSpessoreLinea, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PctGraficoLinea, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents Panel6 As System.Windows.Forms.Panel
    Private WithEvents CdmColoreLinea As System.Windows.Forms.Button
    Private WithEvents CmdChiudi As System.Windows.Forms.Button
    Private WithEvents CmdScegli As System.Windows.Forms.Button
    Friend WithEvents ColoreLinee As System.Windows.Forms.ColorDialog
    Friend WithEvents TBSpessoreLinea As System.Windows.Forms.TrackBar
    Friend WithEvents PctGraficoLinea As System.Windows.Forms.PictureBox
    Friend WithEvents EtiColoreLinea As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
