<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_UTA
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
        Me.Grafico_UTA = New System.Windows.Forms.PictureBox()
        Me.TlpTrasformazioni = New System.Windows.Forms.TableLayoutPanel()
        Me.CmbDatoErrore = New System.Windows.Forms.ComboBox()
        Me.EtiMessaggio = New System.Windows.Forms.Label()
        Me.Panel6.SuspendLayout()
        CType(Me.Grafico_UTA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlpTrasformazioni.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.CmdChiudi)
        Me.Panel6.Controls.Add(Me.CmdScegli)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(5)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1184, 29)
        Me.Panel6.TabIndex = 87
        Me.Panel6.TabStop = True
        '
        'CmdChiudi
        '
        Me.CmdChiudi.BackColor = System.Drawing.SystemColors.Control
        Me.CmdChiudi.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdChiudi.Dock = System.Windows.Forms.DockStyle.Right
        Me.CmdChiudi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdChiudi.ForeColor = System.Drawing.Color.Black
        Me.CmdChiudi.Location = New System.Drawing.Point(1057, 0)
        Me.CmdChiudi.Margin = New System.Windows.Forms.Padding(6, 7, 6, 7)
        Me.CmdChiudi.Name = "CmdChiudi"
        Me.CmdChiudi.Size = New System.Drawing.Size(125, 27)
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
        Me.CmdScegli.Margin = New System.Windows.Forms.Padding(6, 7, 6, 7)
        Me.CmdScegli.Name = "CmdScegli"
        Me.CmdScegli.Size = New System.Drawing.Size(125, 27)
        Me.CmdScegli.TabIndex = 1
        Me.CmdScegli.TabStop = False
        Me.CmdScegli.Text = "Scegli"
        Me.CmdScegli.UseVisualStyleBackColor = False
        '
        'Grafico_UTA
        '
        Me.Grafico_UTA.BackColor = System.Drawing.Color.LightCyan
        Me.Grafico_UTA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grafico_UTA.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Grafico_UTA.Location = New System.Drawing.Point(275, 29)
        Me.Grafico_UTA.Margin = New System.Windows.Forms.Padding(4)
        Me.Grafico_UTA.Name = "Grafico_UTA"
        Me.Grafico_UTA.Size = New System.Drawing.Size(909, 632)
        Me.Grafico_UTA.TabIndex = 88
        Me.Grafico_UTA.TabStop = False
        '
        'TlpTrasformazioni
        '
        Me.TlpTrasformazioni.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TlpTrasformazioni.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.TlpTrasformazioni.ColumnCount = 1
        Me.TlpTrasformazioni.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpTrasformazioni.Controls.Add(Me.CmbDatoErrore, 0, 1)
        Me.TlpTrasformazioni.Controls.Add(Me.EtiMessaggio, 0, 2)
        Me.TlpTrasformazioni.Dock = System.Windows.Forms.DockStyle.Left
        Me.TlpTrasformazioni.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.TlpTrasformazioni.Location = New System.Drawing.Point(0, 29)
        Me.TlpTrasformazioni.Name = "TlpTrasformazioni"
        Me.TlpTrasformazioni.RowCount = 3
        Me.TlpTrasformazioni.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpTrasformazioni.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpTrasformazioni.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 42.0!))
        Me.TlpTrasformazioni.Size = New System.Drawing.Size(275, 632)
        Me.TlpTrasformazioni.TabIndex = 89
        '
        'CmbDatoErrore
        '
        Me.CmbDatoErrore.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbDatoErrore.FormattingEnabled = True
        Me.CmbDatoErrore.Location = New System.Drawing.Point(5, 562)
        Me.CmbDatoErrore.Name = "CmbDatoErrore"
        Me.CmbDatoErrore.Size = New System.Drawing.Size(265, 21)
        Me.CmbDatoErrore.TabIndex = 47
        Me.CmbDatoErrore.Visible = False
        '
        'EtiMessaggio
        '
        Me.EtiMessaggio.BackColor = System.Drawing.Color.Cyan
        Me.EtiMessaggio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiMessaggio.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.EtiMessaggio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiMessaggio.Location = New System.Drawing.Point(5, 590)
        Me.EtiMessaggio.Name = "EtiMessaggio"
        Me.EtiMessaggio.Size = New System.Drawing.Size(265, 40)
        Me.EtiMessaggio.TabIndex = 85
        Me.EtiMessaggio.Text = "Pronto"
        Me.EtiMessaggio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Frm_UTA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1184, 661)
        Me.Controls.Add(Me.Grafico_UTA)
        Me.Controls.Add(Me.TlpTrasformazioni)
        Me.Controls.Add(Me.Panel6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "Frm_UTA"
        Me.Text = "Frm_UTA"
        Me.Panel6.ResumeLayout(False)
        CType(Me.Grafico_UTA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlpTrasformazioni.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents Panel6 As System.Windows.Forms.Panel
    Private WithEvents CmdChiudi As System.Windows.Forms.Button
    Private WithEvents CmdScegli As System.Windows.Forms.Button
    Friend WithEvents Grafico_UTA As System.Windows.Forms.PictureBox
    Friend WithEvents TlpTrasformazioni As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CmbDatoErrore As System.Windows.Forms.ComboBox
    Friend WithEvents EtiMessaggio As System.Windows.Forms.Label
End Class
