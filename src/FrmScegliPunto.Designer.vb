<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmScegliPunto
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
    'Può essere modifica in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.CmdAggiungi = New System.Windows.Forms.Button()
        Me.CmdElimina = New System.Windows.Forms.Button()
        Me.CmdChiudi = New System.Windows.Forms.Button()
        Me.CmdScegli = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GrdPuntiTrattamentoCor = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.EtiChiamante = New System.Windows.Forms.Label()
        Me.Ck_Punto1 = New System.Windows.Forms.RadioButton()
        Me.Ck_Punto2 = New System.Windows.Forms.RadioButton()
        Me.Ck_Punto3 = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.EtiPunto1 = New System.Windows.Forms.Label()
        Me.EtiPunto2 = New System.Windows.Forms.Label()
        Me.EtiPunto3 = New System.Windows.Forms.Label()
        Me.CodicePunto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Etichetta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.t_bs = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UR100 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.h = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.x_1000 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.v_s = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.p_v = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.t_BU = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.m_v = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PortataMassica_kg_s = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodicePuntoCollegato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EtichettaPuntoCollegato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodiceTrasformazione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel6.SuspendLayout()
        CType(Me.GrdPuntiTrattamentoCor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.CmdAggiungi)
        Me.Panel6.Controls.Add(Me.CmdElimina)
        Me.Panel6.Controls.Add(Me.CmdChiudi)
        Me.Panel6.Controls.Add(Me.CmdScegli)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(5)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(936, 29)
        Me.Panel6.TabIndex = 89
        Me.Panel6.TabStop = True
        '
        'CmdAggiungi
        '
        Me.CmdAggiungi.BackColor = System.Drawing.SystemColors.Control
        Me.CmdAggiungi.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdAggiungi.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmdAggiungi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdAggiungi.ForeColor = System.Drawing.Color.Black
        Me.CmdAggiungi.Location = New System.Drawing.Point(250, 0)
        Me.CmdAggiungi.Margin = New System.Windows.Forms.Padding(6, 7, 6, 7)
        Me.CmdAggiungi.Name = "CmdAggiungi"
        Me.CmdAggiungi.Size = New System.Drawing.Size(125, 27)
        Me.CmdAggiungi.TabIndex = 5
        Me.CmdAggiungi.TabStop = False
        Me.CmdAggiungi.Text = "Aggiungi"
        Me.CmdAggiungi.UseVisualStyleBackColor = False
        '
        'CmdElimina
        '
        Me.CmdElimina.BackColor = System.Drawing.SystemColors.Control
        Me.CmdElimina.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdElimina.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmdElimina.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdElimina.ForeColor = System.Drawing.Color.Black
        Me.CmdElimina.Location = New System.Drawing.Point(125, 0)
        Me.CmdElimina.Margin = New System.Windows.Forms.Padding(6, 7, 6, 7)
        Me.CmdElimina.Name = "CmdElimina"
        Me.CmdElimina.Size = New System.Drawing.Size(125, 27)
        Me.CmdElimina.TabIndex = 4
        Me.CmdElimina.TabStop = False
        Me.CmdElimina.Text = "Elimina"
        Me.CmdElimina.UseVisualStyleBackColor = False
        '
        'CmdChiudi
        '
        Me.CmdChiudi.BackColor = System.Drawing.SystemColors.Control
        Me.CmdChiudi.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdChiudi.Dock = System.Windows.Forms.DockStyle.Right
        Me.CmdChiudi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdChiudi.ForeColor = System.Drawing.Color.Black
        Me.CmdChiudi.Location = New System.Drawing.Point(809, 0)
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
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 87)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(918, 20)
        Me.Label5.TabIndex = 90
        Me.Label5.Text = "PUNTI IN MEMORIA"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GrdPuntiTrattamentoCor
        '
        Me.GrdPuntiTrattamentoCor.AllowUserToAddRows = False
        Me.GrdPuntiTrattamentoCor.AllowUserToDeleteRows = False
        Me.GrdPuntiTrattamentoCor.AllowUserToOrderColumns = True
        Me.GrdPuntiTrattamentoCor.AllowUserToResizeColumns = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.Format = "N2"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.GrdPuntiTrattamentoCor.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.GrdPuntiTrattamentoCor.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrdPuntiTrattamentoCor.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.GrdPuntiTrattamentoCor.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdPuntiTrattamentoCor.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CodicePunto, Me.Etichetta, Me.t_bs, Me.UR100, Me.h, Me.x_1000, Me.v_s, Me.p_v, Me.t_BU, Me.m_v, Me.PortataMassica_kg_s, Me.CodicePuntoCollegato, Me.EtichettaPuntoCollegato, Me.CodiceTrasformazione})
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle19.Format = "N2"
        DataGridViewCellStyle19.NullValue = Nothing
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GrdPuntiTrattamentoCor.DefaultCellStyle = DataGridViewCellStyle19
        Me.GrdPuntiTrattamentoCor.Location = New System.Drawing.Point(8, 110)
        Me.GrdPuntiTrattamentoCor.Name = "GrdPuntiTrattamentoCor"
        Me.GrdPuntiTrattamentoCor.RowHeadersWidth = 20
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdPuntiTrattamentoCor.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.GrdPuntiTrattamentoCor.Size = New System.Drawing.Size(920, 288)
        Me.GrdPuntiTrattamentoCor.TabIndex = 92
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(32, 452)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 20)
        Me.Label1.TabIndex = 95
        Me.Label1.Text = "Posizione"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EtiChiamante
        '
        Me.EtiChiamante.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiChiamante.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiChiamante.Location = New System.Drawing.Point(169, 452)
        Me.EtiChiamante.Name = "EtiChiamante"
        Me.EtiChiamante.Size = New System.Drawing.Size(142, 20)
        Me.EtiChiamante.TabIndex = 96
        Me.EtiChiamante.Text = "Posizione"
        Me.EtiChiamante.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Ck_Punto1
        '
        Me.Ck_Punto1.AutoSize = True
        Me.Ck_Punto1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ck_Punto1.Location = New System.Drawing.Point(135, 51)
        Me.Ck_Punto1.Name = "Ck_Punto1"
        Me.Ck_Punto1.Size = New System.Drawing.Size(77, 20)
        Me.Ck_Punto1.TabIndex = 97
        Me.Ck_Punto1.TabStop = True
        Me.Ck_Punto1.Text = "Punto 1"
        Me.Ck_Punto1.UseVisualStyleBackColor = True
        '
        'Ck_Punto2
        '
        Me.Ck_Punto2.AutoSize = True
        Me.Ck_Punto2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ck_Punto2.Location = New System.Drawing.Point(432, 51)
        Me.Ck_Punto2.Name = "Ck_Punto2"
        Me.Ck_Punto2.Size = New System.Drawing.Size(77, 20)
        Me.Ck_Punto2.TabIndex = 98
        Me.Ck_Punto2.TabStop = True
        Me.Ck_Punto2.Text = "Punto 2"
        Me.Ck_Punto2.UseVisualStyleBackColor = True
        '
        'Ck_Punto3
        '
        Me.Ck_Punto3.AutoSize = True
        Me.Ck_Punto3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ck_Punto3.Location = New System.Drawing.Point(671, 51)
        Me.Ck_Punto3.Name = "Ck_Punto3"
        Me.Ck_Punto3.Size = New System.Drawing.Size(94, 20)
        Me.Ck_Punto3.TabIndex = 99
        Me.Ck_Punto3.TabStop = True
        Me.Ck_Punto3.Text = "Punto 3/M"
        Me.Ck_Punto3.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(108, 20)
        Me.Label2.TabIndex = 100
        Me.Label2.Text = "Indicare  il punto"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiPunto1
        '
        Me.EtiPunto1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiPunto1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPunto1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiPunto1.Location = New System.Drawing.Point(218, 51)
        Me.EtiPunto1.Name = "EtiPunto1"
        Me.EtiPunto1.Size = New System.Drawing.Size(72, 20)
        Me.EtiPunto1.TabIndex = 101
        Me.EtiPunto1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiPunto2
        '
        Me.EtiPunto2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiPunto2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPunto2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiPunto2.Location = New System.Drawing.Point(515, 51)
        Me.EtiPunto2.Name = "EtiPunto2"
        Me.EtiPunto2.Size = New System.Drawing.Size(72, 20)
        Me.EtiPunto2.TabIndex = 102
        Me.EtiPunto2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiPunto3
        '
        Me.EtiPunto3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiPunto3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPunto3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiPunto3.Location = New System.Drawing.Point(771, 51)
        Me.EtiPunto3.Name = "EtiPunto3"
        Me.EtiPunto3.Size = New System.Drawing.Size(72, 20)
        Me.EtiPunto3.TabIndex = 103
        Me.EtiPunto3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Etichetta.DefaultCellStyle = DataGridViewCellStyle3
        Me.Etichetta.HeaderText = "Etichetta"
        Me.Etichetta.Name = "Etichetta"
        Me.Etichetta.ReadOnly = True
        Me.Etichetta.Width = 55
        '
        't_bs
        '
        Me.t_bs.DataPropertyName = "t_bs"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N1"
        DataGridViewCellStyle4.NullValue = Nothing
        DataGridViewCellStyle4.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.t_bs.DefaultCellStyle = DataGridViewCellStyle4
        Me.t_bs.HeaderText = "Temperat.   [°C]"
        Me.t_bs.Name = "t_bs"
        Me.t_bs.ReadOnly = True
        Me.t_bs.ToolTipText = "Temperatura a bulbo secco"
        Me.t_bs.Width = 65
        '
        'UR100
        '
        Me.UR100.DataPropertyName = "UR100"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = Nothing
        DataGridViewCellStyle5.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.UR100.DefaultCellStyle = DataGridViewCellStyle5
        Me.UR100.HeaderText = "Umidità Relativa"
        Me.UR100.Name = "UR100"
        Me.UR100.ReadOnly = True
        Me.UR100.ToolTipText = "Umidità Relativa"
        Me.UR100.Width = 65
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
        Me.h.Width = 65
        '
        'x_1000
        '
        Me.x_1000.DataPropertyName = "x_1000"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "N4"
        DataGridViewCellStyle7.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.x_1000.DefaultCellStyle = DataGridViewCellStyle7
        Me.x_1000.HeaderText = "Titolo  Vapore [g/kg] "
        Me.x_1000.Name = "x_1000"
        Me.x_1000.ReadOnly = True
        Me.x_1000.Width = 65
        '
        'v_s
        '
        Me.v_s.DataPropertyName = "v_s"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Format = "N3"
        DataGridViewCellStyle8.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.v_s.DefaultCellStyle = DataGridViewCellStyle8
        Me.v_s.HeaderText = "Volume Specifico [m3/kg]"
        Me.v_s.Name = "v_s"
        Me.v_s.ReadOnly = True
        Me.v_s.ToolTipText = "Volume Specifico "
        Me.v_s.Width = 65
        '
        'p_v
        '
        Me.p_v.DataPropertyName = "p_v"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Format = "N1"
        DataGridViewCellStyle9.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.p_v.DefaultCellStyle = DataGridViewCellStyle9
        Me.p_v.HeaderText = "Pressione Vapore   [Pa]"
        Me.p_v.Name = "p_v"
        Me.p_v.ReadOnly = True
        Me.p_v.Width = 65
        '
        't_BU
        '
        Me.t_BU.DataPropertyName = "t_BU"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle16.Format = "N1"
        DataGridViewCellStyle16.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.t_BU.DefaultCellStyle = DataGridViewCellStyle16
        Me.t_BU.HeaderText = "Temperat. Bulbo Um.   [°C]"
        Me.t_BU.Name = "t_BU"
        Me.t_BU.ReadOnly = True
        Me.t_BU.Width = 65
        '
        'm_v
        '
        Me.m_v.DataPropertyName = "m_v"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle17.Format = "N4"
        DataGridViewCellStyle17.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.m_v.DefaultCellStyle = DataGridViewCellStyle17
        Me.m_v.HeaderText = "Massa Volumica [kg/m3]"
        Me.m_v.Name = "m_v"
        Me.m_v.ReadOnly = True
        Me.m_v.Width = 65
        '
        'PortataMassica_kg_s
        '
        Me.PortataMassica_kg_s.DataPropertyName = "Q_m"
        Me.PortataMassica_kg_s.HeaderText = "Portata Massica [kg/s]"
        Me.PortataMassica_kg_s.Name = "PortataMassica_kg_s"
        Me.PortataMassica_kg_s.Width = 65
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
        'CodiceTrasformazione
        '
        Me.CodiceTrasformazione.DataPropertyName = "CodiceTrasformazione"
        Me.CodiceTrasformazione.HeaderText = "Codice Trasformaz."
        Me.CodiceTrasformazione.Name = "CodiceTrasformazione"
        Me.CodiceTrasformazione.Visible = False
        Me.CodiceTrasformazione.Width = 65
        '
        'FrmScegliPunto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(936, 410)
        Me.Controls.Add(Me.EtiPunto3)
        Me.Controls.Add(Me.EtiPunto2)
        Me.Controls.Add(Me.EtiPunto1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Ck_Punto3)
        Me.Controls.Add(Me.Ck_Punto2)
        Me.Controls.Add(Me.Ck_Punto1)
        Me.Controls.Add(Me.EtiChiamante)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GrdPuntiTrattamentoCor)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Label5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmScegliPunto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gestione Punti"
        Me.Panel6.ResumeLayout(False)
        CType(Me.GrdPuntiTrattamentoCor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents Panel6 As System.Windows.Forms.Panel
    Private WithEvents CmdChiudi As System.Windows.Forms.Button
    Private WithEvents CmdScegli As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GrdPuntiTrattamentoCor As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents EtiChiamante As System.Windows.Forms.Label
    Private WithEvents CmdElimina As System.Windows.Forms.Button
    Private WithEvents CmdAggiungi As System.Windows.Forms.Button
    Friend WithEvents Ck_Punto1 As System.Windows.Forms.RadioButton
    Friend WithEvents Ck_Punto2 As System.Windows.Forms.RadioButton
    Friend WithEvents Ck_Punto3 As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents EtiPunto1 As System.Windows.Forms.Label
    Friend WithEvents EtiPunto2 As System.Windows.Forms.Label
    Friend WithEvents EtiPunto3 As System.Windows.Forms.Label
    Friend WithEvents CodicePunto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Etichetta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents t_bs As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UR100 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents h As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents x_1000 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents v_s As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents p_v As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents t_BU As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_v As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PortataMassica_kg_s As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodicePuntoCollegato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EtichettaPuntoCollegato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodiceTrasformazione As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
