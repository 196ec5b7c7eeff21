<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDati
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TlpDati = New System.Windows.Forms.TableLayoutPanel()
        Me.TplQuadri = New System.Windows.Forms.TableLayoutPanel()
        Me.ListZoneTermiche = New System.Windows.Forms.ListBox()
        Me.CmdRicalcola = New System.Windows.Forms.Button()
        Me.CmdDatiProgetto = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CmdCreaZona = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CmdCreaQuadro = New System.Windows.Forms.Button()
        Me.LstTipoDiagramma = New System.Windows.Forms.ListBox()
        Me.EtiDescrizioneProgetto = New System.Windows.Forms.Label()
        Me.LstTrattamenti = New System.Windows.Forms.ListBox()
        Me.DtsCalcoli = New DiagrammaPsicrometrico.DtsCalcoli()
        Me.DtsCalcoliBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TlpDati.SuspendLayout()
        Me.TplQuadri.SuspendLayout()
        CType(Me.DtsCalcoli, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtsCalcoliBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TlpDati
        '
        Me.TlpDati.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TlpDati.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.InsetDouble
        Me.TlpDati.ColumnCount = 1
        Me.TlpDati.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpDati.Controls.Add(Me.TplQuadri, 0, 0)
        Me.TlpDati.Dock = System.Windows.Forms.DockStyle.Left
        Me.TlpDati.Location = New System.Drawing.Point(0, 0)
        Me.TlpDati.Name = "TlpDati"
        Me.TlpDati.RowCount = 2
        Me.TlpDati.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 658.0!))
        Me.TlpDati.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpDati.Size = New System.Drawing.Size(265, 820)
        Me.TlpDati.TabIndex = 40
        '
        'TplQuadri
        '
        Me.TplQuadri.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TplQuadri.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TplQuadri.ColumnCount = 1
        Me.TplQuadri.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TplQuadri.Controls.Add(Me.ListZoneTermiche, 0, 7)
        Me.TplQuadri.Controls.Add(Me.CmdRicalcola, 0, 11)
        Me.TplQuadri.Controls.Add(Me.CmdDatiProgetto, 0, 5)
        Me.TplQuadri.Controls.Add(Me.Label2, 0, 9)
        Me.TplQuadri.Controls.Add(Me.CmdCreaZona, 0, 8)
        Me.TplQuadri.Controls.Add(Me.Label12, 0, 6)
        Me.TplQuadri.Controls.Add(Me.Label11, 0, 3)
        Me.TplQuadri.Controls.Add(Me.Label5, 0, 0)
        Me.TplQuadri.Controls.Add(Me.CmdCreaQuadro, 0, 2)
        Me.TplQuadri.Controls.Add(Me.LstTipoDiagramma, 0, 1)
        Me.TplQuadri.Controls.Add(Me.EtiDescrizioneProgetto, 0, 4)
        Me.TplQuadri.Controls.Add(Me.LstTrattamenti, 0, 10)
        Me.TplQuadri.Location = New System.Drawing.Point(6, 6)
        Me.TplQuadri.Name = "TplQuadri"
        Me.TplQuadri.RowCount = 12
        Me.TplQuadri.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TplQuadri.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TplQuadri.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TplQuadri.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TplQuadri.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TplQuadri.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TplQuadri.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TplQuadri.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TplQuadri.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TplQuadri.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TplQuadri.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TplQuadri.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TplQuadri.Size = New System.Drawing.Size(255, 632)
        Me.TplQuadri.TabIndex = 43
        '
        'ListZoneTermiche
        '
        Me.ListZoneTermiche.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ListZoneTermiche.DisplayMember = "CodTrasf_TracciaBreve"
        Me.ListZoneTermiche.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListZoneTermiche.FormattingEnabled = True
        Me.ListZoneTermiche.ItemHeight = 16
        Me.ListZoneTermiche.Location = New System.Drawing.Point(4, 320)
        Me.ListZoneTermiche.Name = "ListZoneTermiche"
        Me.ListZoneTermiche.Size = New System.Drawing.Size(245, 84)
        Me.ListZoneTermiche.TabIndex = 76
        Me.ListZoneTermiche.ValueMember = "CodiceLavoro"
        '
        'CmdRicalcola
        '
        Me.CmdRicalcola.BackColor = System.Drawing.SystemColors.Control
        Me.CmdRicalcola.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdRicalcola.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdRicalcola.ForeColor = System.Drawing.Color.Black
        Me.CmdRicalcola.Location = New System.Drawing.Point(6, 588)
        Me.CmdRicalcola.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CmdRicalcola.Name = "CmdRicalcola"
        Me.CmdRicalcola.Size = New System.Drawing.Size(243, 32)
        Me.CmdRicalcola.TabIndex = 72
        Me.CmdRicalcola.Text = "Ricalcola"
        Me.CmdRicalcola.UseVisualStyleBackColor = False
        '
        'CmdDatiProgetto
        '
        Me.CmdDatiProgetto.BackColor = System.Drawing.SystemColors.Control
        Me.CmdDatiProgetto.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdDatiProgetto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdDatiProgetto.ForeColor = System.Drawing.Color.Black
        Me.CmdDatiProgetto.Location = New System.Drawing.Point(6, 252)
        Me.CmdDatiProgetto.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CmdDatiProgetto.Name = "CmdDatiProgetto"
        Me.CmdDatiProgetto.Size = New System.Drawing.Size(243, 32)
        Me.CmdDatiProgetto.TabIndex = 75
        Me.CmdDatiProgetto.Text = "Dati Progetto"
        Me.CmdDatiProgetto.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(4, 449)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(247, 27)
        Me.Label2.TabIndex = 73
        Me.Label2.Text = "TRATTAMENTI"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmdCreaZona
        '
        Me.CmdCreaZona.BackColor = System.Drawing.SystemColors.Control
        Me.CmdCreaZona.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdCreaZona.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCreaZona.ForeColor = System.Drawing.Color.Black
        Me.CmdCreaZona.Location = New System.Drawing.Point(6, 412)
        Me.CmdCreaZona.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CmdCreaZona.Name = "CmdCreaZona"
        Me.CmdCreaZona.Size = New System.Drawing.Size(243, 32)
        Me.CmdCreaZona.TabIndex = 71
        Me.CmdCreaZona.Text = "Crea Zona"
        Me.CmdCreaZona.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(4, 289)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(247, 27)
        Me.Label12.TabIndex = 70
        Me.Label12.Text = "ZONE TERMICHE"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(4, 177)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(247, 28)
        Me.Label11.TabIndex = 70
        Me.Label11.Text = "PROGETTO"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(4, 1)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(247, 27)
        Me.Label5.TabIndex = 53
        Me.Label5.Text = "DIAGRAMMI"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmdCreaQuadro
        '
        Me.CmdCreaQuadro.BackColor = System.Drawing.SystemColors.Control
        Me.CmdCreaQuadro.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdCreaQuadro.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCreaQuadro.ForeColor = System.Drawing.Color.Black
        Me.CmdCreaQuadro.Location = New System.Drawing.Point(6, 140)
        Me.CmdCreaQuadro.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CmdCreaQuadro.Name = "CmdCreaQuadro"
        Me.CmdCreaQuadro.Size = New System.Drawing.Size(243, 32)
        Me.CmdCreaQuadro.TabIndex = 9
        Me.CmdCreaQuadro.Text = "Crea  Diagramma"
        Me.CmdCreaQuadro.UseVisualStyleBackColor = False
        '
        'LstTipoDiagramma
        '
        Me.LstTipoDiagramma.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LstTipoDiagramma.DisplayMember = "Tipo"
        Me.LstTipoDiagramma.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LstTipoDiagramma.FormattingEnabled = True
        Me.LstTipoDiagramma.ItemHeight = 16
        Me.LstTipoDiagramma.Location = New System.Drawing.Point(4, 32)
        Me.LstTipoDiagramma.Name = "LstTipoDiagramma"
        Me.LstTipoDiagramma.Size = New System.Drawing.Size(247, 100)
        Me.LstTipoDiagramma.TabIndex = 56
        Me.LstTipoDiagramma.ValueMember = "CodiceDiagramma"
        '
        'EtiDescrizioneProgetto
        '
        Me.EtiDescrizioneProgetto.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiDescrizioneProgetto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiDescrizioneProgetto.Location = New System.Drawing.Point(4, 206)
        Me.EtiDescrizioneProgetto.Name = "EtiDescrizioneProgetto"
        Me.EtiDescrizioneProgetto.Size = New System.Drawing.Size(245, 41)
        Me.EtiDescrizioneProgetto.TabIndex = 44
        Me.EtiDescrizioneProgetto.Text = "************************"
        '
        'LstTrattamenti
        '
        Me.LstTrattamenti.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LstTrattamenti.DisplayMember = "CodTrasf_TracciaBreve"
        Me.LstTrattamenti.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LstTrattamenti.FormattingEnabled = True
        Me.LstTrattamenti.ItemHeight = 16
        Me.LstTrattamenti.Location = New System.Drawing.Point(4, 480)
        Me.LstTrattamenti.Name = "LstTrattamenti"
        Me.LstTrattamenti.Size = New System.Drawing.Size(245, 100)
        Me.LstTrattamenti.TabIndex = 68
        Me.LstTrattamenti.ValueMember = "CodiceLavoro"
        '
        'DtsCalcoli
        '
        Me.DtsCalcoli.DataSetName = "DtsCalcoli"
        Me.DtsCalcoli.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DtsCalcoliBindingSource
        '
        Me.DtsCalcoliBindingSource.DataSource = Me.DtsCalcoli
        Me.DtsCalcoliBindingSource.Position = 0
        '
        'FrmDati
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = False
        Me.ClientSize = New System.Drawing.Size(301, 820)
        Me.Controls.Add(Me.TlpDati)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmDati"
        Me.Text = "FrmDati"
        Me.TlpDati.ResumeLayout(False)
        Me.TplQuadri.ResumeLayout(False)
        CType(Me.DtsCalcoli, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtsCalcoliBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TlpDati As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TplQuadri As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents CmdCreaQuadro As System.Windows.Forms.Button
    Friend WithEvents LstTipoDiagramma As System.Windows.Forms.ListBox
    Friend WithEvents LstTrattamenti As System.Windows.Forms.ListBox
    Friend WithEvents DtsCalcoli As DiagrammaPsicrometrico.DtsCalcoli
    Friend WithEvents DtsCalcoliBindingSource As System.Windows.Forms.BindingSource
    Private WithEvents CmdCreaZona As System.Windows.Forms.Button
    Friend WithEvents EtiDescrizioneProgetto As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents CmdDatiProgetto As System.Windows.Forms.Button
    Private WithEvents CmdRicalcola As System.Windows.Forms.Button
    Friend WithEvents ListZoneTermiche As System.Windows.Forms.ListBox
End Class
