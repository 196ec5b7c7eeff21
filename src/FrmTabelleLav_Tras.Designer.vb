<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTabelleLav_Tras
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
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.GrdTrasformazioni = New System.Windows.Forms.DataGridView
        Me.GrdPuntoDiagramma = New System.Windows.Forms.DataGridView
        Me.GrdPuntiTrattamentoCor = New System.Windows.Forms.DataGridView
        Me.Etichetta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.t_bs = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UR100 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.h = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.x_1000 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.v_s = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.p_v = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.t_ru = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.t_BU = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.m_v = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PortataMassica_kg_h = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PortataVolumetrica_m3_h = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DisegnaPunto = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DisegnaLineePunto = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.GrdTrasformazioni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdPuntoDiagramma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdPuntiTrattamentoCor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrdTrasformazioni
        '
        Me.GrdTrasformazioni.AllowUserToAddRows = False
        Me.GrdTrasformazioni.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.GrdTrasformazioni.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.GrdTrasformazioni.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdTrasformazioni.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GrdTrasformazioni.Location = New System.Drawing.Point(0, 221)
        Me.GrdTrasformazioni.Name = "GrdTrasformazioni"
        Me.GrdTrasformazioni.Size = New System.Drawing.Size(1467, 68)
        Me.GrdTrasformazioni.TabIndex = 75
        Me.GrdTrasformazioni.TabStop = False
        '
        'GrdPuntoDiagramma
        '
        Me.GrdPuntoDiagramma.AllowUserToAddRows = False
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GrdPuntoDiagramma.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle26
        Me.GrdPuntoDiagramma.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.GrdPuntoDiagramma.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.GrdPuntoDiagramma.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdPuntoDiagramma.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GrdPuntoDiagramma.Location = New System.Drawing.Point(0, 130)
        Me.GrdPuntoDiagramma.Name = "GrdPuntoDiagramma"
        Me.GrdPuntoDiagramma.Size = New System.Drawing.Size(1467, 91)
        Me.GrdPuntoDiagramma.TabIndex = 74
        Me.GrdPuntoDiagramma.TabStop = False
        '
        'GrdPuntiTrattamentoCor
        '
        Me.GrdPuntiTrattamentoCor.AllowUserToAddRows = False
        Me.GrdPuntiTrattamentoCor.AllowUserToDeleteRows = False
        Me.GrdPuntiTrattamentoCor.AllowUserToOrderColumns = True
        Me.GrdPuntiTrattamentoCor.AllowUserToResizeColumns = False
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle27.Format = "N2"
        DataGridViewCellStyle27.NullValue = Nothing
        Me.GrdPuntiTrattamentoCor.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle27
        Me.GrdPuntiTrattamentoCor.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle28.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrdPuntiTrattamentoCor.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle28
        Me.GrdPuntiTrattamentoCor.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdPuntiTrattamentoCor.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Etichetta, Me.t_bs, Me.UR100, Me.h, Me.x_1000, Me.v_s, Me.p_v, Me.t_ru, Me.t_BU, Me.m_v, Me.PortataMassica_kg_h, Me.PortataVolumetrica_m3_h, Me.DisegnaPunto, Me.DisegnaLineePunto, Me.Column4})
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle29.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle29.Format = "N2"
        DataGridViewCellStyle29.NullValue = Nothing
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GrdPuntiTrattamentoCor.DefaultCellStyle = DataGridViewCellStyle29
        Me.GrdPuntiTrattamentoCor.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrdPuntiTrattamentoCor.Location = New System.Drawing.Point(0, 0)
        Me.GrdPuntiTrattamentoCor.Name = "GrdPuntiTrattamentoCor"
        Me.GrdPuntiTrattamentoCor.RowHeadersWidth = 20
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdPuntiTrattamentoCor.RowsDefaultCellStyle = DataGridViewCellStyle30
        Me.GrdPuntiTrattamentoCor.Size = New System.Drawing.Size(1467, 118)
        Me.GrdPuntiTrattamentoCor.TabIndex = 76
        '
        'Etichetta
        '
        Me.Etichetta.DataPropertyName = "Etichetta"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Etichetta.DefaultCellStyle = DataGridViewCellStyle13
        Me.Etichetta.HeaderText = "Etichetta"
        Me.Etichetta.Name = "Etichetta"
        Me.Etichetta.ReadOnly = True
        Me.Etichetta.Width = 60
        '
        't_bs
        '
        Me.t_bs.DataPropertyName = "t_bs"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle24.Format = "N1"
        DataGridViewCellStyle24.NullValue = Nothing
        DataGridViewCellStyle24.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.t_bs.DefaultCellStyle = DataGridViewCellStyle24
        Me.t_bs.HeaderText = "Temperatura [°C]"
        Me.t_bs.Name = "t_bs"
        Me.t_bs.ReadOnly = True
        Me.t_bs.ToolTipText = "Temperatura a bulbo secco"
        '
        'UR100
        '
        Me.UR100.DataPropertyName = "UR100"
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle25.Format = "N2"
        DataGridViewCellStyle25.NullValue = Nothing
        DataGridViewCellStyle25.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.UR100.DefaultCellStyle = DataGridViewCellStyle25
        Me.UR100.HeaderText = "Umidità Relativa"
        Me.UR100.Name = "UR100"
        Me.UR100.ReadOnly = True
        Me.UR100.ToolTipText = "Umidità Relativa"
        '
        'h
        '
        Me.h.DataPropertyName = "h"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle22.Format = "N2"
        DataGridViewCellStyle22.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.h.DefaultCellStyle = DataGridViewCellStyle22
        Me.h.HeaderText = "Entalpia Totale [kJ/kg]"
        Me.h.Name = "h"
        Me.h.ReadOnly = True
        Me.h.ToolTipText = "Entalpia Totale dell'aria"
        '
        'x_1000
        '
        Me.x_1000.DataPropertyName = "x_1000"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle23.Format = "N4"
        DataGridViewCellStyle23.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.x_1000.DefaultCellStyle = DataGridViewCellStyle23
        Me.x_1000.HeaderText = "Titolo  Vapore [g/kg] "
        Me.x_1000.Name = "x_1000"
        Me.x_1000.ReadOnly = True
        '
        'v_s
        '
        Me.v_s.DataPropertyName = "v_s"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle20.Format = "N3"
        DataGridViewCellStyle20.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.v_s.DefaultCellStyle = DataGridViewCellStyle20
        Me.v_s.HeaderText = "Volume Specifico [m3/kg]"
        Me.v_s.Name = "v_s"
        Me.v_s.ReadOnly = True
        Me.v_s.ToolTipText = "Volume Specifico "
        '
        'p_v
        '
        Me.p_v.DataPropertyName = "p_v"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle21.Format = "N1"
        DataGridViewCellStyle21.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.p_v.DefaultCellStyle = DataGridViewCellStyle21
        Me.p_v.HeaderText = "Pressione Vapore   [Pa]"
        Me.p_v.Name = "p_v"
        Me.p_v.ReadOnly = True
        '
        't_ru
        '
        Me.t_ru.DataPropertyName = "t_ru"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle18.Format = "N1"
        DataGridViewCellStyle18.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.t_ru.DefaultCellStyle = DataGridViewCellStyle18
        Me.t_ru.HeaderText = "Temperat. Rugiada  [°C]"
        Me.t_ru.Name = "t_ru"
        Me.t_ru.ReadOnly = True
        '
        't_BU
        '
        Me.t_BU.DataPropertyName = "t_BU"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle19.Format = "N1"
        DataGridViewCellStyle19.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.t_BU.DefaultCellStyle = DataGridViewCellStyle19
        Me.t_BU.HeaderText = "Temperatura Bulbo Um.   [°C]"
        Me.t_BU.Name = "t_BU"
        Me.t_BU.ReadOnly = True
        '
        'm_v
        '
        Me.m_v.DataPropertyName = "m_v"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.Format = "N4"
        DataGridViewCellStyle14.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.m_v.DefaultCellStyle = DataGridViewCellStyle14
        Me.m_v.HeaderText = "Massa Volumica [kg/m3]"
        Me.m_v.Name = "m_v"
        Me.m_v.ReadOnly = True
        '
        'PortataMassica_kg_h
        '
        Me.PortataMassica_kg_h.DataPropertyName = "Q_mkgh"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.PortataMassica_kg_h.DefaultCellStyle = DataGridViewCellStyle15
        Me.PortataMassica_kg_h.HeaderText = "Portata Massica [kg/h]"
        Me.PortataMassica_kg_h.Name = "PortataMassica_kg_h"
        Me.PortataMassica_kg_h.ReadOnly = True
        '
        'PortataVolumetrica_m3_h
        '
        Me.PortataVolumetrica_m3_h.DataPropertyName = "Q_vm3h"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle16.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.PortataVolumetrica_m3_h.DefaultCellStyle = DataGridViewCellStyle16
        Me.PortataVolumetrica_m3_h.HeaderText = "Portata Volumetrica [m3/h]"
        Me.PortataVolumetrica_m3_h.Name = "PortataVolumetrica_m3_h"
        Me.PortataVolumetrica_m3_h.ReadOnly = True
        '
        'DisegnaPunto
        '
        Me.DisegnaPunto.DataPropertyName = "DisegnaPunto"
        Me.DisegnaPunto.HeaderText = "Disegna Punto"
        Me.DisegnaPunto.Name = "DisegnaPunto"
        Me.DisegnaPunto.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DisegnaPunto.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DisegnaPunto.Width = 50
        '
        'DisegnaLineePunto
        '
        Me.DisegnaLineePunto.DataPropertyName = "DisegnaLineePunto"
        Me.DisegnaLineePunto.HeaderText = "Disegna Linee Punto"
        Me.DisegnaLineePunto.Name = "DisegnaLineePunto"
        Me.DisegnaLineePunto.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DisegnaLineePunto.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DisegnaLineePunto.Width = 50
        '
        'Column4
        '
        Me.Column4.DataPropertyName = "Q_m"
        Me.Column4.HeaderText = "Column4"
        Me.Column4.Name = "Column4"
        '
        'FrmTabelleLav_Tras
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(1467, 289)
        Me.Controls.Add(Me.GrdPuntoDiagramma)
        Me.Controls.Add(Me.GrdPuntiTrattamentoCor)
        Me.Controls.Add(Me.GrdTrasformazioni)
        Me.Name = "FrmTabelleLav_Tras"
        Me.Text = "Tabelle Dati Trasformazione"
        Me.TopMost = True
        CType(Me.GrdTrasformazioni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdPuntoDiagramma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdPuntiTrattamentoCor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrdTrasformazioni As System.Windows.Forms.DataGridView
    Friend WithEvents GrdPuntoDiagramma As System.Windows.Forms.DataGridView
    Friend WithEvents GrdPuntiTrattamentoCor As System.Windows.Forms.DataGridView
    Friend WithEvents Etichetta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents t_bs As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UR100 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents h As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents x_1000 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents v_s As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents p_v As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents t_ru As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents t_BU As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_v As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PortataMassica_kg_h As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PortataVolumetrica_m3_h As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DisegnaPunto As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DisegnaLineePunto As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
