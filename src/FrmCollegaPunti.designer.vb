<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCollegaPunti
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.CmdAggiungi = New System.Windows.Forms.Button()
        Me.CmdElimina = New System.Windows.Forms.Button()
        Me.CmdChiudi = New System.Windows.Forms.Button()
        Me.CmdScegli = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GrdPuntiTrattamentoCor = New System.Windows.Forms.DataGridView()
        Me.Ck_Punto1 = New System.Windows.Forms.RadioButton()
        Me.Ck_Punto2 = New System.Windows.Forms.RadioButton()
        Me.Ck_Punto3 = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.EtiPunto1 = New System.Windows.Forms.Label()
        Me.EtiPunto2 = New System.Windows.Forms.Label()
        Me.EtiPunto3 = New System.Windows.Forms.Label()
        Me.CK_NessunaScelta = New System.Windows.Forms.RadioButton()
        Me.CK_Entalpia = New System.Windows.Forms.RadioButton()
        Me.CK_Titolo = New System.Windows.Forms.RadioButton()
        Me.CK_Umidità_Relativa = New System.Windows.Forms.RadioButton()
        Me.CK_Temperatura = New System.Windows.Forms.RadioButton()
        Me.EtiChiamante = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GrdPuntiCollegati = New System.Windows.Forms.DataGridView()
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
        Me.Parametro_Collagato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Parametro_Collegato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel6.SuspendLayout()
        CType(Me.GrdPuntiTrattamentoCor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.GrdPuntiCollegati, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Panel6.Size = New System.Drawing.Size(848, 29)
        Me.Panel6.TabIndex = 89
        Me.Panel6.TabStop = True
        '
        'CmdAggiungi
        '
        Me.CmdAggiungi.BackColor = System.Drawing.SystemColors.Control
        Me.CmdAggiungi.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdAggiungi.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmdAggiungi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.CmdElimina.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.CmdChiudi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdChiudi.ForeColor = System.Drawing.Color.Black
        Me.CmdChiudi.Location = New System.Drawing.Point(721, 0)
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
        Me.CmdScegli.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 178)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(828, 20)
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
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.Format = "N2"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.GrdPuntiTrattamentoCor.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.GrdPuntiTrattamentoCor.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrdPuntiTrattamentoCor.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.GrdPuntiTrattamentoCor.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdPuntiTrattamentoCor.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CodicePunto, Me.Etichetta, Me.t_bs, Me.UR100, Me.h, Me.x_1000, Me.v_s, Me.p_v, Me.t_BU, Me.m_v, Me.PortataMassica_kg_s, Me.CodicePuntoCollegato, Me.EtichettaPuntoCollegato, Me.CodiceTrasformazione, Me.Parametro_Collagato})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GrdPuntiTrattamentoCor.DefaultCellStyle = DataGridViewCellStyle3
        Me.GrdPuntiTrattamentoCor.Location = New System.Drawing.Point(12, 201)
        Me.GrdPuntiTrattamentoCor.Name = "GrdPuntiTrattamentoCor"
        Me.GrdPuntiTrattamentoCor.RowHeadersWidth = 20
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdPuntiTrattamentoCor.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.GrdPuntiTrattamentoCor.Size = New System.Drawing.Size(828, 179)
        Me.GrdPuntiTrattamentoCor.TabIndex = 92
        '
        'Ck_Punto1
        '
        Me.Ck_Punto1.AutoSize = True
        Me.Ck_Punto1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ck_Punto1.Location = New System.Drawing.Point(118, 19)
        Me.Ck_Punto1.Name = "Ck_Punto1"
        Me.Ck_Punto1.Size = New System.Drawing.Size(74, 19)
        Me.Ck_Punto1.TabIndex = 97
        Me.Ck_Punto1.TabStop = True
        Me.Ck_Punto1.Text = "Punto 1"
        Me.Ck_Punto1.UseVisualStyleBackColor = True
        '
        'Ck_Punto2
        '
        Me.Ck_Punto2.AutoSize = True
        Me.Ck_Punto2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ck_Punto2.Location = New System.Drawing.Point(118, 43)
        Me.Ck_Punto2.Name = "Ck_Punto2"
        Me.Ck_Punto2.Size = New System.Drawing.Size(74, 19)
        Me.Ck_Punto2.TabIndex = 98
        Me.Ck_Punto2.TabStop = True
        Me.Ck_Punto2.Text = "Punto 2"
        Me.Ck_Punto2.UseVisualStyleBackColor = True
        '
        'Ck_Punto3
        '
        Me.Ck_Punto3.AutoSize = True
        Me.Ck_Punto3.Enabled = False
        Me.Ck_Punto3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ck_Punto3.Location = New System.Drawing.Point(118, 67)
        Me.Ck_Punto3.Name = "Ck_Punto3"
        Me.Ck_Punto3.Size = New System.Drawing.Size(90, 19)
        Me.Ck_Punto3.TabIndex = 99
        Me.Ck_Punto3.TabStop = True
        Me.Ck_Punto3.Text = "Punto 3/M"
        Me.Ck_Punto3.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(4, 19)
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
        Me.EtiPunto1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiPunto1.Location = New System.Drawing.Point(222, 19)
        Me.EtiPunto1.Name = "EtiPunto1"
        Me.EtiPunto1.Size = New System.Drawing.Size(72, 20)
        Me.EtiPunto1.TabIndex = 101
        Me.EtiPunto1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiPunto2
        '
        Me.EtiPunto2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiPunto2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPunto2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiPunto2.Location = New System.Drawing.Point(222, 43)
        Me.EtiPunto2.Name = "EtiPunto2"
        Me.EtiPunto2.Size = New System.Drawing.Size(72, 20)
        Me.EtiPunto2.TabIndex = 102
        Me.EtiPunto2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiPunto3
        '
        Me.EtiPunto3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiPunto3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPunto3.Enabled = False
        Me.EtiPunto3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiPunto3.Location = New System.Drawing.Point(222, 67)
        Me.EtiPunto3.Name = "EtiPunto3"
        Me.EtiPunto3.Size = New System.Drawing.Size(72, 20)
        Me.EtiPunto3.TabIndex = 103
        Me.EtiPunto3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CK_NessunaScelta
        '
        Me.CK_NessunaScelta.AutoSize = True
        Me.CK_NessunaScelta.Checked = True
        Me.CK_NessunaScelta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CK_NessunaScelta.Location = New System.Drawing.Point(54, 19)
        Me.CK_NessunaScelta.Name = "CK_NessunaScelta"
        Me.CK_NessunaScelta.Size = New System.Drawing.Size(123, 19)
        Me.CK_NessunaScelta.TabIndex = 110
        Me.CK_NessunaScelta.TabStop = True
        Me.CK_NessunaScelta.Text = "Nessuna scelta"
        Me.CK_NessunaScelta.UseVisualStyleBackColor = True
        '
        'CK_Entalpia
        '
        Me.CK_Entalpia.AutoSize = True
        Me.CK_Entalpia.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CK_Entalpia.Location = New System.Drawing.Point(359, 43)
        Me.CK_Entalpia.Name = "CK_Entalpia"
        Me.CK_Entalpia.Size = New System.Drawing.Size(78, 19)
        Me.CK_Entalpia.TabIndex = 109
        Me.CK_Entalpia.Text = "Entalpia"
        Me.CK_Entalpia.UseVisualStyleBackColor = True
        '
        'CK_Titolo
        '
        Me.CK_Titolo.AutoSize = True
        Me.CK_Titolo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CK_Titolo.Location = New System.Drawing.Point(359, 19)
        Me.CK_Titolo.Name = "CK_Titolo"
        Me.CK_Titolo.Size = New System.Drawing.Size(61, 19)
        Me.CK_Titolo.TabIndex = 108
        Me.CK_Titolo.Text = "Titolo"
        Me.CK_Titolo.UseVisualStyleBackColor = True
        '
        'CK_Umidità_Relativa
        '
        Me.CK_Umidità_Relativa.AutoSize = True
        Me.CK_Umidità_Relativa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CK_Umidità_Relativa.Location = New System.Drawing.Point(194, 19)
        Me.CK_Umidità_Relativa.Name = "CK_Umidità_Relativa"
        Me.CK_Umidità_Relativa.Size = New System.Drawing.Size(131, 19)
        Me.CK_Umidità_Relativa.TabIndex = 107
        Me.CK_Umidità_Relativa.Text = "Umidità Relativa"
        Me.CK_Umidità_Relativa.UseVisualStyleBackColor = True
        '
        'CK_Temperatura
        '
        Me.CK_Temperatura.AutoSize = True
        Me.CK_Temperatura.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CK_Temperatura.Location = New System.Drawing.Point(194, 43)
        Me.CK_Temperatura.Name = "CK_Temperatura"
        Me.CK_Temperatura.Size = New System.Drawing.Size(107, 19)
        Me.CK_Temperatura.TabIndex = 106
        Me.CK_Temperatura.Text = "Temperatura"
        Me.CK_Temperatura.UseVisualStyleBackColor = True
        '
        'EtiChiamante
        '
        Me.EtiChiamante.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiChiamante.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiChiamante.Location = New System.Drawing.Point(34, 45)
        Me.EtiChiamante.Name = "EtiChiamante"
        Me.EtiChiamante.Size = New System.Drawing.Size(313, 20)
        Me.EtiChiamante.TabIndex = 107
        Me.EtiChiamante.Text = "Indicare  il parametro "
        Me.EtiChiamante.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.CK_NessunaScelta)
        Me.GroupBox1.Controls.Add(Me.CK_Entalpia)
        Me.GroupBox1.Controls.Add(Me.CK_Temperatura)
        Me.GroupBox1.Controls.Add(Me.CK_Titolo)
        Me.GroupBox1.Controls.Add(Me.CK_Umidità_Relativa)
        Me.GroupBox1.Location = New System.Drawing.Point(366, 68)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(452, 98)
        Me.GroupBox1.TabIndex = 108
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Parametro Collegato"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 67)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(411, 20)
        Me.Label1.TabIndex = 110
        Me.Label1.Text = "Si può scegliere un solo parametro    preimpostati: TE e U.R."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Ck_Punto1)
        Me.GroupBox2.Controls.Add(Me.Ck_Punto2)
        Me.GroupBox2.Controls.Add(Me.Ck_Punto3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.EtiPunto3)
        Me.GroupBox2.Controls.Add(Me.EtiPunto1)
        Me.GroupBox2.Controls.Add(Me.EtiPunto2)
        Me.GroupBox2.Location = New System.Drawing.Point(30, 68)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(317, 98)
        Me.GroupBox2.TabIndex = 109
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Punti Trasformazione"
        '
        'GrdPuntiCollegati
        '
        Me.GrdPuntiCollegati.AllowUserToAddRows = False
        Me.GrdPuntiCollegati.AllowUserToDeleteRows = False
        Me.GrdPuntiCollegati.AllowUserToOrderColumns = True
        Me.GrdPuntiCollegati.AllowUserToResizeColumns = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.GrdPuntiCollegati.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.GrdPuntiCollegati.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrdPuntiCollegati.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.GrdPuntiCollegati.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdPuntiCollegati.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.Parametro_Collegato, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn14})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = Nothing
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GrdPuntiCollegati.DefaultCellStyle = DataGridViewCellStyle5
        Me.GrdPuntiCollegati.Location = New System.Drawing.Point(12, 386)
        Me.GrdPuntiCollegati.Name = "GrdPuntiCollegati"
        Me.GrdPuntiCollegati.RowHeadersWidth = 20
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdPuntiCollegati.RowsDefaultCellStyle = DataGridViewCellStyle19
        Me.GrdPuntiCollegati.Size = New System.Drawing.Size(828, 156)
        Me.GrdPuntiCollegati.TabIndex = 110
        '
        'CodicePunto
        '
        Me.CodicePunto.DataPropertyName = "CodicePunto"
        Me.CodicePunto.HeaderText = "Codice Punto"
        Me.CodicePunto.Name = "CodicePunto"
        Me.CodicePunto.ReadOnly = True
        Me.CodicePunto.Width = 45
        '
        'Etichetta
        '
        Me.Etichetta.DataPropertyName = "Etichetta"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Etichetta.DefaultCellStyle = DataGridViewCellStyle10
        Me.Etichetta.HeaderText = "Etichetta"
        Me.Etichetta.Name = "Etichetta"
        Me.Etichetta.ReadOnly = True
        Me.Etichetta.Width = 50
        '
        't_bs
        '
        Me.t_bs.DataPropertyName = "t_bs"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "N1"
        DataGridViewCellStyle6.NullValue = Nothing
        DataGridViewCellStyle6.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.t_bs.DefaultCellStyle = DataGridViewCellStyle6
        Me.t_bs.HeaderText = "Temperat.   [°C]"
        Me.t_bs.Name = "t_bs"
        Me.t_bs.ReadOnly = True
        Me.t_bs.ToolTipText = "Temperatura a bulbo secco"
        Me.t_bs.Width = 60
        '
        'UR100
        '
        Me.UR100.DataPropertyName = "UR100"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = Nothing
        DataGridViewCellStyle7.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.UR100.DefaultCellStyle = DataGridViewCellStyle7
        Me.UR100.HeaderText = "Umidità Relativa"
        Me.UR100.Name = "UR100"
        Me.UR100.ReadOnly = True
        Me.UR100.ToolTipText = "Umidità Relativa"
        Me.UR100.Width = 60
        '
        'h
        '
        Me.h.DataPropertyName = "h"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle18.Format = "N2"
        DataGridViewCellStyle18.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.h.DefaultCellStyle = DataGridViewCellStyle18
        Me.h.HeaderText = "Entalpia Totale [kJ/kg]"
        Me.h.Name = "h"
        Me.h.ReadOnly = True
        Me.h.ToolTipText = "Entalpia Totale dell'aria"
        Me.h.Width = 60
        '
        'x_1000
        '
        Me.x_1000.DataPropertyName = "x_1000"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Format = "N4"
        DataGridViewCellStyle11.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.x_1000.DefaultCellStyle = DataGridViewCellStyle11
        Me.x_1000.HeaderText = "Titolo  Vapore [g/kg] "
        Me.x_1000.Name = "x_1000"
        Me.x_1000.ReadOnly = True
        Me.x_1000.Width = 60
        '
        'v_s
        '
        Me.v_s.DataPropertyName = "v_s"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.Format = "N3"
        DataGridViewCellStyle12.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.v_s.DefaultCellStyle = DataGridViewCellStyle12
        Me.v_s.HeaderText = "Volume Specifico [m3/kg]"
        Me.v_s.Name = "v_s"
        Me.v_s.ReadOnly = True
        Me.v_s.ToolTipText = "Volume Specifico "
        Me.v_s.Width = 60
        '
        'p_v
        '
        Me.p_v.DataPropertyName = "p_v"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle13.Format = "N1"
        DataGridViewCellStyle13.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.p_v.DefaultCellStyle = DataGridViewCellStyle13
        Me.p_v.HeaderText = "Pressione Vapore   [Pa]"
        Me.p_v.Name = "p_v"
        Me.p_v.ReadOnly = True
        Me.p_v.Width = 60
        '
        't_BU
        '
        Me.t_BU.DataPropertyName = "t_BU"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.Format = "N1"
        DataGridViewCellStyle14.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.t_BU.DefaultCellStyle = DataGridViewCellStyle14
        Me.t_BU.HeaderText = "Temperat. Bulbo Um.   [°C]"
        Me.t_BU.Name = "t_BU"
        Me.t_BU.ReadOnly = True
        Me.t_BU.Width = 60
        '
        'm_v
        '
        Me.m_v.DataPropertyName = "m_v"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.Format = "N4"
        DataGridViewCellStyle15.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.m_v.DefaultCellStyle = DataGridViewCellStyle15
        Me.m_v.HeaderText = "Massa Volumica [kg/m3]"
        Me.m_v.Name = "m_v"
        Me.m_v.ReadOnly = True
        Me.m_v.Width = 60
        '
        'PortataMassica_kg_s
        '
        Me.PortataMassica_kg_s.DataPropertyName = "Q_m"
        Me.PortataMassica_kg_s.HeaderText = "Portata Massica [kg/s]"
        Me.PortataMassica_kg_s.Name = "PortataMassica_kg_s"
        Me.PortataMassica_kg_s.Width = 60
        '
        'CodicePuntoCollegato
        '
        Me.CodicePuntoCollegato.DataPropertyName = "CodicePuntoCollegato"
        Me.CodicePuntoCollegato.HeaderText = "Codice Punto Colleg."
        Me.CodicePuntoCollegato.Name = "CodicePuntoCollegato"
        Me.CodicePuntoCollegato.Width = 45
        '
        'EtichettaPuntoCollegato
        '
        Me.EtichettaPuntoCollegato.DataPropertyName = "EtichettaPuntoCollegato"
        Me.EtichettaPuntoCollegato.HeaderText = "Etichetta Punto Colleg."
        Me.EtichettaPuntoCollegato.Name = "EtichettaPuntoCollegato"
        Me.EtichettaPuntoCollegato.Width = 50
        '
        'CodiceTrasformazione
        '
        Me.CodiceTrasformazione.DataPropertyName = "CodiceTrasformazione"
        Me.CodiceTrasformazione.HeaderText = "Codice Trasformaz."
        Me.CodiceTrasformazione.Name = "CodiceTrasformazione"
        Me.CodiceTrasformazione.Visible = False
        Me.CodiceTrasformazione.Width = 60
        '
        'Parametro_Collagato
        '
        Me.Parametro_Collagato.DataPropertyName = "ParametroCollegato"
        Me.Parametro_Collagato.HeaderText = "Param. Colleg."
        Me.Parametro_Collagato.Name = "Parametro_Collagato"
        Me.Parametro_Collagato.Width = 50
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "CodicePunto"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Codice Punto"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 45
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Etichetta"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn2.HeaderText = "Etichetta"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 50
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "CodicePuntoCollegato"
        Me.DataGridViewTextBoxColumn12.HeaderText = "Codice Punto Colleg."
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Width = 45
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "EtichettaPuntoCollegato"
        Me.DataGridViewTextBoxColumn13.HeaderText = "Etichetta Punto Colleg."
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.Width = 50
        '
        'Parametro_Collegato
        '
        Me.Parametro_Collegato.DataPropertyName = "ParametroCollegato"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Parametro_Collegato.DefaultCellStyle = DataGridViewCellStyle17
        Me.Parametro_Collegato.HeaderText = "Param. Colleg."
        Me.Parametro_Collegato.Name = "Parametro_Collegato"
        Me.Parametro_Collegato.Width = 45
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "t_bs"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle20.Format = "N1"
        DataGridViewCellStyle20.NullValue = Nothing
        DataGridViewCellStyle20.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn3.HeaderText = "Temperat.   [°C]"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.ToolTipText = "Temperatura a bulbo secco"
        Me.DataGridViewTextBoxColumn3.Width = 60
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "UR100"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle21.Format = "N2"
        DataGridViewCellStyle21.NullValue = Nothing
        DataGridViewCellStyle21.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn4.HeaderText = "Umidità Relativa"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.ToolTipText = "Umidità Relativa"
        Me.DataGridViewTextBoxColumn4.Width = 60
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "h"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle22.Format = "N2"
        DataGridViewCellStyle22.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn5.HeaderText = "Entalpia Totale [kJ/kg]"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.ToolTipText = "Entalpia Totale dell'aria"
        Me.DataGridViewTextBoxColumn5.Width = 60
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "x_1000"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle23.Format = "N4"
        DataGridViewCellStyle23.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn6.HeaderText = "Titolo  Vapore [g/kg] "
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 60
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "v_s"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle24.Format = "N3"
        DataGridViewCellStyle24.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn7.HeaderText = "Volume Specifico [m3/kg]"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.ToolTipText = "Volume Specifico "
        Me.DataGridViewTextBoxColumn7.Width = 60
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "p_v"
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle25.Format = "N1"
        DataGridViewCellStyle25.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn8.HeaderText = "Pressione Vapore   [Pa]"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 60
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "t_BU"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle26.Format = "N1"
        DataGridViewCellStyle26.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn9.HeaderText = "Temperat. Bulbo Um.   [°C]"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 60
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "m_v"
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle27.Format = "N4"
        DataGridViewCellStyle27.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn10.HeaderText = "Massa Volumica [kg/m3]"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 60
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Q_m"
        Me.DataGridViewTextBoxColumn11.HeaderText = "Portata Massica [kg/s]"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Width = 60
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "CodiceTrasformazione"
        Me.DataGridViewTextBoxColumn14.HeaderText = "Codice Trasformaz."
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.Visible = False
        Me.DataGridViewTextBoxColumn14.Width = 60
        '
        'FrmCollegaPunti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(848, 551)
        Me.Controls.Add(Me.GrdPuntiCollegati)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.EtiChiamante)
        Me.Controls.Add(Me.GrdPuntiTrattamentoCor)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Label5)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmCollegaPunti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Gestione Punti"
        Me.Panel6.ResumeLayout(False)
        CType(Me.GrdPuntiTrattamentoCor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.GrdPuntiCollegati, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents Panel6 As System.Windows.Forms.Panel
    Private WithEvents CmdChiudi As System.Windows.Forms.Button
    Private WithEvents CmdScegli As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GrdPuntiTrattamentoCor As System.Windows.Forms.DataGridView
    Private WithEvents CmdElimina As System.Windows.Forms.Button
    Private WithEvents CmdAggiungi As System.Windows.Forms.Button
    Friend WithEvents Ck_Punto1 As System.Windows.Forms.RadioButton
    Friend WithEvents Ck_Punto2 As System.Windows.Forms.RadioButton
    Friend WithEvents Ck_Punto3 As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents EtiPunto1 As System.Windows.Forms.Label
    Friend WithEvents EtiPunto2 As System.Windows.Forms.Label
    Friend WithEvents EtiPunto3 As System.Windows.Forms.Label
    Friend WithEvents CK_NessunaScelta As System.Windows.Forms.RadioButton
    Friend WithEvents CK_Entalpia As System.Windows.Forms.RadioButton
    Friend WithEvents CK_Titolo As System.Windows.Forms.RadioButton
    Friend WithEvents CK_Umidità_Relativa As System.Windows.Forms.RadioButton
    Friend WithEvents CK_Temperatura As System.Windows.Forms.RadioButton
    Friend WithEvents EtiChiamante As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GrdPuntiCollegati As System.Windows.Forms.DataGridView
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
    Friend WithEvents Parametro_Collagato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Parametro_Collegato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
