<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPuntiInMemoria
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
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.GrdPuntiTrattamentoCor = New System.Windows.Forms.DataGridView
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.CmdChiudi = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.CmdStampa = New System.Windows.Forms.Button
        Me.CodicePunto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Etichetta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.t_bs = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UR100 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.h = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.x_1000 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.v_s = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.p_v = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.t_BU = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Temperatura_Rugiada = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.m_v = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PortataMassica_kg__h = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Portata_Volumetrica = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CodicePuntoCollegato = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EtichettaPuntoCollegato = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Disegna_Punto = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DisegnaLinee_Punto = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.ScriveValori_Punto = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.CodiceTrasformazione = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.GrdPuntiTrattamentoCor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrdPuntiTrattamentoCor
        '
        Me.GrdPuntiTrattamentoCor.AllowUserToAddRows = False
        Me.GrdPuntiTrattamentoCor.AllowUserToDeleteRows = False
        Me.GrdPuntiTrattamentoCor.AllowUserToOrderColumns = True
        Me.GrdPuntiTrattamentoCor.AllowUserToResizeColumns = False
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle16.NullValue = Nothing
        Me.GrdPuntiTrattamentoCor.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle16
        Me.GrdPuntiTrattamentoCor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdPuntiTrattamentoCor.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrdPuntiTrattamentoCor.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.GrdPuntiTrattamentoCor.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdPuntiTrattamentoCor.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CodicePunto, Me.Etichetta, Me.t_bs, Me.UR100, Me.h, Me.x_1000, Me.v_s, Me.p_v, Me.t_BU, Me.Temperatura_Rugiada, Me.m_v, Me.PortataMassica_kg__h, Me.Portata_Volumetrica, Me.CodicePuntoCollegato, Me.EtichettaPuntoCollegato, Me.Disegna_Punto, Me.DisegnaLinee_Punto, Me.ScriveValori_Punto, Me.CodiceTrasformazione})
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.Format = "N2"
        DataGridViewCellStyle13.NullValue = Nothing
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GrdPuntiTrattamentoCor.DefaultCellStyle = DataGridViewCellStyle13
        Me.GrdPuntiTrattamentoCor.Location = New System.Drawing.Point(14, 58)
        Me.GrdPuntiTrattamentoCor.Name = "GrdPuntiTrattamentoCor"
        Me.GrdPuntiTrattamentoCor.RowHeadersWidth = 20
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdPuntiTrattamentoCor.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.GrdPuntiTrattamentoCor.Size = New System.Drawing.Size(1127, 302)
        Me.GrdPuntiTrattamentoCor.TabIndex = 95
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.CmdStampa)
        Me.Panel6.Controls.Add(Me.CmdChiudi)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(5)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1153, 29)
        Me.Panel6.TabIndex = 93
        Me.Panel6.TabStop = True
        '
        'CmdChiudi
        '
        Me.CmdChiudi.BackColor = System.Drawing.SystemColors.Control
        Me.CmdChiudi.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdChiudi.Dock = System.Windows.Forms.DockStyle.Right
        Me.CmdChiudi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdChiudi.ForeColor = System.Drawing.Color.Black
        Me.CmdChiudi.Location = New System.Drawing.Point(1026, 0)
        Me.CmdChiudi.Margin = New System.Windows.Forms.Padding(6, 7, 6, 7)
        Me.CmdChiudi.Name = "CmdChiudi"
        Me.CmdChiudi.Size = New System.Drawing.Size(125, 27)
        Me.CmdChiudi.TabIndex = 3
        Me.CmdChiudi.TabStop = False
        Me.CmdChiudi.Text = "&Chiudi"
        Me.CmdChiudi.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 35)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(1129, 20)
        Me.Label5.TabIndex = 94
        Me.Label5.Text = "PUNTI IN MEMORIA"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmdStampa
        '
        Me.CmdStampa.BackColor = System.Drawing.SystemColors.Control
        Me.CmdStampa.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdStampa.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmdStampa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdStampa.ForeColor = System.Drawing.Color.Black
        Me.CmdStampa.Location = New System.Drawing.Point(0, 0)
        Me.CmdStampa.Margin = New System.Windows.Forms.Padding(6, 7, 6, 7)
        Me.CmdStampa.Name = "CmdStampa"
        Me.CmdStampa.Size = New System.Drawing.Size(125, 27)
        Me.CmdStampa.TabIndex = 4
        Me.CmdStampa.TabStop = False
        Me.CmdStampa.Text = "&Stampa"
        Me.CmdStampa.UseVisualStyleBackColor = False
        '
        'CodicePunto
        '
        Me.CodicePunto.DataPropertyName = "CodicePunto"
        Me.CodicePunto.HeaderText = "Codice Punto"
        Me.CodicePunto.Name = "CodicePunto"
        Me.CodicePunto.ReadOnly = True
        Me.CodicePunto.Width = 50
        '
        'Etichetta
        '
        Me.Etichetta.DataPropertyName = "Etichetta"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Etichetta.DefaultCellStyle = DataGridViewCellStyle2
        Me.Etichetta.HeaderText = "Etichetta"
        Me.Etichetta.Name = "Etichetta"
        Me.Etichetta.ReadOnly = True
        Me.Etichetta.Width = 55
        '
        't_bs
        '
        Me.t_bs.DataPropertyName = "t_bs"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N1"
        DataGridViewCellStyle5.NullValue = Nothing
        DataGridViewCellStyle5.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.t_bs.DefaultCellStyle = DataGridViewCellStyle5
        Me.t_bs.HeaderText = "Temperat.   [°C]"
        Me.t_bs.Name = "t_bs"
        Me.t_bs.ReadOnly = True
        Me.t_bs.ToolTipText = "Temperatura a bulbo secco"
        Me.t_bs.Width = 65
        '
        'UR100
        '
        Me.UR100.DataPropertyName = "UR100"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = Nothing
        DataGridViewCellStyle4.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.UR100.DefaultCellStyle = DataGridViewCellStyle4
        Me.UR100.HeaderText = "Umidità Relativa"
        Me.UR100.Name = "UR100"
        Me.UR100.ReadOnly = True
        Me.UR100.ToolTipText = "Umidità Relativa"
        Me.UR100.Width = 55
        '
        'h
        '
        Me.h.DataPropertyName = "h"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.h.DefaultCellStyle = DataGridViewCellStyle6
        Me.h.HeaderText = "Entalpia Totale [kJ/kg]"
        Me.h.Name = "h"
        Me.h.ReadOnly = True
        Me.h.ToolTipText = "Entalpia Totale dell'aria"
        Me.h.Width = 60
        '
        'x_1000
        '
        Me.x_1000.DataPropertyName = "x_1000"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.x_1000.DefaultCellStyle = DataGridViewCellStyle3
        Me.x_1000.HeaderText = "Titolo  Vapore [g/kg] "
        Me.x_1000.Name = "x_1000"
        Me.x_1000.ReadOnly = True
        Me.x_1000.Width = 60
        '
        'v_s
        '
        Me.v_s.DataPropertyName = "v_s"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "N3"
        DataGridViewCellStyle7.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.v_s.DefaultCellStyle = DataGridViewCellStyle7
        Me.v_s.HeaderText = "Volume Specifico [m3/kg]"
        Me.v_s.Name = "v_s"
        Me.v_s.ReadOnly = True
        Me.v_s.ToolTipText = "Volume Specifico "
        Me.v_s.Width = 60
        '
        'p_v
        '
        Me.p_v.DataPropertyName = "p_v"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Format = "N1"
        DataGridViewCellStyle8.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.p_v.DefaultCellStyle = DataGridViewCellStyle8
        Me.p_v.HeaderText = "Pressione Vapore   [Pa]"
        Me.p_v.Name = "p_v"
        Me.p_v.ReadOnly = True
        Me.p_v.Width = 65
        '
        't_bu
        '
        Me.t_BU.DataPropertyName = "t_BU"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Format = "N1"
        DataGridViewCellStyle9.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.t_BU.DefaultCellStyle = DataGridViewCellStyle9
        Me.t_BU.HeaderText = "Temperat. Bulbo Um.   [°C]"
        Me.t_BU.Name = "t_BU"
        Me.t_BU.ReadOnly = True
        Me.t_BU.Width = 65
        '
        'Temperatura_Rugiada
        '
        Me.Temperatura_Rugiada.DataPropertyName = "t_ru"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.Temperatura_Rugiada.DefaultCellStyle = DataGridViewCellStyle10
        Me.Temperatura_Rugiada.FillWeight = 65.0!
        Me.Temperatura_Rugiada.HeaderText = "Tempert. Rugiada    [°C]"
        Me.Temperatura_Rugiada.Name = "Temperatura_Rugiada"
        Me.Temperatura_Rugiada.Width = 65
        '
        'm_v
        '
        Me.m_v.DataPropertyName = "m_v"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Format = "N4"
        DataGridViewCellStyle11.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.m_v.DefaultCellStyle = DataGridViewCellStyle11
        Me.m_v.HeaderText = "Massa Volumica [kg/m3]"
        Me.m_v.Name = "m_v"
        Me.m_v.ReadOnly = True
        Me.m_v.Width = 60
        '
        'PortataMassica_kg__h
        '
        Me.PortataMassica_kg__h.DataPropertyName = "Q_mkgh"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.PortataMassica_kg__h.DefaultCellStyle = DataGridViewCellStyle12
        Me.PortataMassica_kg__h.HeaderText = "Portata Massica [kg/h]"
        Me.PortataMassica_kg__h.Name = "PortataMassica_kg__h"
        Me.PortataMassica_kg__h.Width = 70
        '
        'Portata_Volumetrica
        '
        Me.Portata_Volumetrica.DataPropertyName = "Q_vm3h"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.Portata_Volumetrica.DefaultCellStyle = DataGridViewCellStyle15
        Me.Portata_Volumetrica.FillWeight = 90.0!
        Me.Portata_Volumetrica.HeaderText = "Portata Volumet. [m3/h"
        Me.Portata_Volumetrica.Name = "Portata_Volumetrica"
        Me.Portata_Volumetrica.Width = 70
        '
        'CodicePuntoCollegato
        '
        Me.CodicePuntoCollegato.DataPropertyName = "CodicePuntoCollegato"
        Me.CodicePuntoCollegato.HeaderText = "Codice Punto Colleg."
        Me.CodicePuntoCollegato.Name = "CodicePuntoCollegato"
        Me.CodicePuntoCollegato.Width = 50
        '
        'EtichettaPuntoCollegato
        '
        Me.EtichettaPuntoCollegato.DataPropertyName = "EtichettaPuntoCollegato"
        Me.EtichettaPuntoCollegato.HeaderText = "Etichetta Punto Colleg."
        Me.EtichettaPuntoCollegato.Name = "EtichettaPuntoCollegato"
        Me.EtichettaPuntoCollegato.Width = 55
        '
        'Disegna_Punto
        '
        Me.Disegna_Punto.DataPropertyName = "DisegnaPunto"
        Me.Disegna_Punto.HeaderText = "Disegna Punto"
        Me.Disegna_Punto.Name = "Disegna_Punto"
        Me.Disegna_Punto.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Disegna_Punto.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Disegna_Punto.Width = 55
        '
        'DisegnaLinee_Punto
        '
        Me.DisegnaLinee_Punto.DataPropertyName = "DisegnaLineePunto"
        Me.DisegnaLinee_Punto.HeaderText = "Disegna Linee Punto"
        Me.DisegnaLinee_Punto.Name = "DisegnaLinee_Punto"
        Me.DisegnaLinee_Punto.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DisegnaLinee_Punto.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DisegnaLinee_Punto.Width = 55
        '
        'ScriveValori_Punto
        '
        Me.ScriveValori_Punto.DataPropertyName = "ScriveValoriPunto"
        Me.ScriveValori_Punto.HeaderText = "Scrive Valori Punto"
        Me.ScriveValori_Punto.Name = "ScriveValori_Punto"
        Me.ScriveValori_Punto.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ScriveValori_Punto.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ScriveValori_Punto.Width = 55
        '
        'CodiceTrasformazione
        '
        Me.CodiceTrasformazione.DataPropertyName = "CodiceTrasformazione"
        Me.CodiceTrasformazione.HeaderText = "Codice Trasformaz."
        Me.CodiceTrasformazione.Name = "CodiceTrasformazione"
        Me.CodiceTrasformazione.Visible = False
        Me.CodiceTrasformazione.Width = 65
        '
        'FrmPuntiInMemoria
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1153, 372)
        Me.Controls.Add(Me.GrdPuntiTrattamentoCor)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Label5)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmPuntiInMemoria"
        Me.Text = "Punti In Memoria"
        CType(Me.GrdPuntiTrattamentoCor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrdPuntiTrattamentoCor As System.Windows.Forms.DataGridView
    Private WithEvents Panel6 As System.Windows.Forms.Panel
    Private WithEvents CmdChiudi As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CodicePunto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Etichetta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents t_bs As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UR100 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents h As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents x_1000 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents v_s As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents p_v As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents t_BU As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Temperatura_Rugiada As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_v As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PortataMassica_kg__h As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Portata_Volumetrica As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodicePuntoCollegato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EtichettaPuntoCollegato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Disegna_Punto As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DisegnaLinee_Punto As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ScriveValori_Punto As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents CodiceTrasformazione As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents CmdStampa As System.Windows.Forms.Button
End Class
