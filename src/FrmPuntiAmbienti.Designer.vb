<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPuntiAmbienti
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
        Me.components = New System.ComponentModel.Container()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TxtT_Bs_Int = New System.Windows.Forms.TextBox()
        Me.Txt_UR100_Int = New System.Windows.Forms.TextBox()
        Me.CmdCalcola = New System.Windows.Forms.Button()
        Me.CkLineeGrafico = New System.Windows.Forms.CheckBox()
        Me.CmdDatiProva = New System.Windows.Forms.Button()
        Me.CkGraficoEtichetta = New System.Windows.Forms.CheckBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.EtiUM2 = New System.Windows.Forms.Label()
        Me.EtiUM1 = New System.Windows.Forms.Label()
        Me.EtiV1 = New System.Windows.Forms.Label()
        Me.EtiV2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CmdCancela = New System.Windows.Forms.Button()
        Me.CmdSalva = New System.Windows.Forms.Button()
        Me.CmdChiudi = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.EtiPvInt = New System.Windows.Forms.Label()
        Me.CkScriveValoriPunto = New System.Windows.Forms.CheckBox()
        Me.Quota = New System.Windows.Forms.StatusBarPanel()
        Me.Tipo = New System.Windows.Forms.StatusBarPanel()
        Me.DatoErrore = New System.Windows.Forms.StatusBarPanel()
        Me.BarraStato = New System.Windows.Forms.StatusBar()
        Me.Codice_Trasformazione = New System.Windows.Forms.StatusBarPanel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.EtiPvSatInt = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.EtiT_dsInt = New System.Windows.Forms.Label()
        Me.EtiT_bsInt = New System.Windows.Forms.Label()
        Me.EtiT_buInt = New System.Windows.Forms.Label()
        Me.EtiXInt = New System.Windows.Forms.Label()
        Me.EtiHInt = New System.Windows.Forms.Label()
        Me.EtiURInt = New System.Windows.Forms.Label()
        Me.EtiV_sInt = New System.Windows.Forms.Label()
        Me.EtiT_saInt = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NUQuota = New System.Windows.Forms.NumericUpDown()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.EtiPressAtm = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.CmdSalvaINT = New System.Windows.Forms.Button()
        Me.CkAriaInterna = New System.Windows.Forms.CheckBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.CmdSalvaEST = New System.Windows.Forms.Button()
        Me.CkAriaEsterna = New System.Windows.Forms.CheckBox()
        Me.TxtT_Bs_Est = New System.Windows.Forms.TextBox()
        Me.Txt_UR100_Est = New System.Windows.Forms.TextBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        CType(Me.Quota, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tipo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DatoErrore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Codice_Trasformazione, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.NUQuota, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Blue
        Me.Label23.Location = New System.Drawing.Point(157, 283)
        Me.Label23.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(37, 16)
        Me.Label23.TabIndex = 76
        Me.Label23.Text = "[Pa]"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label23, "Temperatura bulbo secco")
        '
        'TxtT_Bs_Int
        '
        Me.TxtT_Bs_Int.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtT_Bs_Int.Location = New System.Drawing.Point(80, 35)
        Me.TxtT_Bs_Int.Name = "TxtT_Bs_Int"
        Me.TxtT_Bs_Int.Size = New System.Drawing.Size(60, 22)
        Me.TxtT_Bs_Int.TabIndex = 0
        Me.TxtT_Bs_Int.Text = "25"
        Me.TxtT_Bs_Int.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_UR100_Int
        '
        Me.Txt_UR100_Int.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_UR100_Int.Location = New System.Drawing.Point(80, 65)
        Me.Txt_UR100_Int.Name = "Txt_UR100_Int"
        Me.Txt_UR100_Int.Size = New System.Drawing.Size(60, 22)
        Me.Txt_UR100_Int.TabIndex = 1
        Me.Txt_UR100_Int.Text = "50"
        Me.Txt_UR100_Int.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CmdCalcola
        '
        Me.CmdCalcola.BackColor = System.Drawing.SystemColors.Control
        Me.CmdCalcola.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdCalcola.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmdCalcola.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCalcola.ForeColor = System.Drawing.Color.Black
        Me.CmdCalcola.Location = New System.Drawing.Point(0, 0)
        Me.CmdCalcola.Margin = New System.Windows.Forms.Padding(9, 7, 9, 7)
        Me.CmdCalcola.Name = "CmdCalcola"
        Me.CmdCalcola.Size = New System.Drawing.Size(87, 27)
        Me.CmdCalcola.TabIndex = 1
        Me.CmdCalcola.Text = "Calcola"
        Me.CmdCalcola.UseVisualStyleBackColor = False
        '
        'CkLineeGrafico
        '
        Me.CkLineeGrafico.AutoSize = True
        Me.CkLineeGrafico.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkLineeGrafico.Location = New System.Drawing.Point(13, 35)
        Me.CkLineeGrafico.Name = "CkLineeGrafico"
        Me.CkLineeGrafico.Size = New System.Drawing.Size(60, 20)
        Me.CkLineeGrafico.TabIndex = 82
        Me.CkLineeGrafico.Text = "Linee"
        Me.CkLineeGrafico.UseVisualStyleBackColor = True
        '
        'CmdDatiProva
        '
        Me.CmdDatiProva.BackColor = System.Drawing.SystemColors.Control
        Me.CmdDatiProva.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdDatiProva.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmdDatiProva.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdDatiProva.ForeColor = System.Drawing.Color.Black
        Me.CmdDatiProva.Location = New System.Drawing.Point(261, 0)
        Me.CmdDatiProva.Margin = New System.Windows.Forms.Padding(9, 7, 9, 7)
        Me.CmdDatiProva.Name = "CmdDatiProva"
        Me.CmdDatiProva.Size = New System.Drawing.Size(87, 27)
        Me.CmdDatiProva.TabIndex = 4
        Me.CmdDatiProva.Text = "Dati Prova"
        Me.CmdDatiProva.UseVisualStyleBackColor = False
        Me.CmdDatiProva.Visible = False
        '
        'CkGraficoEtichetta
        '
        Me.CkGraficoEtichetta.AutoSize = True
        Me.CkGraficoEtichetta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkGraficoEtichetta.Location = New System.Drawing.Point(13, 12)
        Me.CkGraficoEtichetta.Name = "CkGraficoEtichetta"
        Me.CkGraficoEtichetta.Size = New System.Drawing.Size(70, 20)
        Me.CkGraficoEtichetta.TabIndex = 81
        Me.CkGraficoEtichetta.Text = "Grafico"
        Me.CkGraficoEtichetta.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(19, 253)
        Me.Label22.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(33, 16)
        Me.Label22.TabIndex = 70
        Me.Label22.Text = "pvs"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label22, "Temperatura di rugiada")
        '
        'EtiUM2
        '
        Me.EtiUM2.AutoSize = True
        Me.EtiUM2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiUM2.ForeColor = System.Drawing.Color.Blue
        Me.EtiUM2.Location = New System.Drawing.Point(149, 68)
        Me.EtiUM2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.EtiUM2.Name = "EtiUM2"
        Me.EtiUM2.Size = New System.Drawing.Size(31, 16)
        Me.EtiUM2.TabIndex = 60
        Me.EtiUM2.Text = "[%]"
        Me.EtiUM2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.EtiUM2, "Temperatura bulbo secco")
        '
        'EtiUM1
        '
        Me.EtiUM1.AutoSize = True
        Me.EtiUM1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiUM1.ForeColor = System.Drawing.Color.Blue
        Me.EtiUM1.Location = New System.Drawing.Point(148, 38)
        Me.EtiUM1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.EtiUM1.Name = "EtiUM1"
        Me.EtiUM1.Size = New System.Drawing.Size(33, 16)
        Me.EtiUM1.TabIndex = 59
        Me.EtiUM1.Text = "[°C]"
        Me.EtiUM1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.EtiUM1, "Temperatura bulbo secco")
        '
        'EtiV1
        '
        Me.EtiV1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiV1.Location = New System.Drawing.Point(13, 36)
        Me.EtiV1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.EtiV1.Name = "EtiV1"
        Me.EtiV1.Size = New System.Drawing.Size(53, 20)
        Me.EtiV1.TabIndex = 47
        Me.EtiV1.Text = "t_bs"
        Me.EtiV1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.EtiV1, "titolo - umidità assoluta")
        '
        'EtiV2
        '
        Me.EtiV2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiV2.Location = New System.Drawing.Point(13, 66)
        Me.EtiV2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.EtiV2.Name = "EtiV2"
        Me.EtiV2.Size = New System.Drawing.Size(53, 20)
        Me.EtiV2.TabIndex = 48
        Me.EtiV2.Text = "UR"
        Me.EtiV2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.EtiV2, "Temperatura bulbo secco")
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.CmdDatiProva)
        Me.Panel1.Controls.Add(Me.CmdCancela)
        Me.Panel1.Controls.Add(Me.CmdSalva)
        Me.Panel1.Controls.Add(Me.CmdCalcola)
        Me.Panel1.Controls.Add(Me.CmdChiudi)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(471, 29)
        Me.Panel1.TabIndex = 83
        '
        'CmdCancela
        '
        Me.CmdCancela.BackColor = System.Drawing.SystemColors.Control
        Me.CmdCancela.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdCancela.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmdCancela.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCancela.ForeColor = System.Drawing.Color.Black
        Me.CmdCancela.Location = New System.Drawing.Point(174, 0)
        Me.CmdCancela.Margin = New System.Windows.Forms.Padding(9, 7, 9, 7)
        Me.CmdCancela.Name = "CmdCancela"
        Me.CmdCancela.Size = New System.Drawing.Size(87, 27)
        Me.CmdCancela.TabIndex = 5
        Me.CmdCancela.Text = "Cancella"
        Me.CmdCancela.UseVisualStyleBackColor = False
        '
        'CmdSalva
        '
        Me.CmdSalva.BackColor = System.Drawing.SystemColors.Control
        Me.CmdSalva.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdSalva.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmdSalva.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSalva.ForeColor = System.Drawing.Color.Black
        Me.CmdSalva.Location = New System.Drawing.Point(87, 0)
        Me.CmdSalva.Margin = New System.Windows.Forms.Padding(9, 7, 9, 7)
        Me.CmdSalva.Name = "CmdSalva"
        Me.CmdSalva.Size = New System.Drawing.Size(87, 27)
        Me.CmdSalva.TabIndex = 3
        Me.CmdSalva.Text = "Salva"
        Me.CmdSalva.UseVisualStyleBackColor = False
        '
        'CmdChiudi
        '
        Me.CmdChiudi.BackColor = System.Drawing.SystemColors.Control
        Me.CmdChiudi.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdChiudi.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.CmdChiudi.Dock = System.Windows.Forms.DockStyle.Right
        Me.CmdChiudi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdChiudi.ForeColor = System.Drawing.Color.Black
        Me.CmdChiudi.Location = New System.Drawing.Point(382, 0)
        Me.CmdChiudi.Margin = New System.Windows.Forms.Padding(9, 7, 9, 7)
        Me.CmdChiudi.Name = "CmdChiudi"
        Me.CmdChiudi.Size = New System.Drawing.Size(87, 27)
        Me.CmdChiudi.TabIndex = 2
        Me.CmdChiudi.Text = "Chiudi"
        Me.CmdChiudi.UseVisualStyleBackColor = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Blue
        Me.Label21.Location = New System.Drawing.Point(157, 253)
        Me.Label21.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(37, 16)
        Me.Label21.TabIndex = 75
        Me.Label21.Text = "[Pa]"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label21, "Temperatura bulbo secco")
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(27, 283)
        Me.Label24.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(25, 16)
        Me.Label24.TabIndex = 73
        Me.Label24.Text = "pv"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label24, "Temperatura di rugiada")
        '
        'EtiPvInt
        '
        Me.EtiPvInt.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPvInt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPvInt.Location = New System.Drawing.Point(62, 279)
        Me.EtiPvInt.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.EtiPvInt.Name = "EtiPvInt"
        Me.EtiPvInt.Size = New System.Drawing.Size(80, 24)
        Me.EtiPvInt.TabIndex = 74
        Me.EtiPvInt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.EtiPvInt, "Pressione parziale vapore")
        '
        'CkScriveValoriPunto
        '
        Me.CkScriveValoriPunto.AutoSize = True
        Me.CkScriveValoriPunto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkScriveValoriPunto.Location = New System.Drawing.Point(13, 58)
        Me.CkScriveValoriPunto.Name = "CkScriveValoriPunto"
        Me.CkScriveValoriPunto.Size = New System.Drawing.Size(121, 20)
        Me.CkScriveValoriPunto.TabIndex = 97
        Me.CkScriveValoriPunto.Text = "Valori del Punto"
        Me.CkScriveValoriPunto.UseVisualStyleBackColor = True
        '
        'Quota
        '
        Me.Quota.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.Quota.Name = "Quota"
        Me.Quota.Text = My.MySettings.Default.Quota
        Me.Quota.Width = 50
        '
        'Tipo
        '
        Me.Tipo.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.Tipo.Name = "Tipo"
        Me.Tipo.Style = System.Windows.Forms.StatusBarPanelStyle.OwnerDraw
        Me.Tipo.Width = 50
        '
        'DatoErrore
        '
        Me.DatoErrore.BorderStyle = System.Windows.Forms.StatusBarPanelBorderStyle.Raised
        Me.DatoErrore.Name = "DatoErrore"
        Me.DatoErrore.Text = "Pronto"
        Me.DatoErrore.Width = 400
        '
        'BarraStato
        '
        Me.BarraStato.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarraStato.Location = New System.Drawing.Point(0, 422)
        Me.BarraStato.Margin = New System.Windows.Forms.Padding(4)
        Me.BarraStato.Name = "BarraStato"
        Me.BarraStato.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.DatoErrore, Me.Tipo, Me.Quota, Me.Codice_Trasformazione})
        Me.BarraStato.ShowPanels = True
        Me.BarraStato.Size = New System.Drawing.Size(471, 25)
        Me.BarraStato.SizingGrip = False
        Me.BarraStato.TabIndex = 96
        '
        'Codice_Trasformazione
        '
        Me.Codice_Trasformazione.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.Codice_Trasformazione.BorderStyle = System.Windows.Forms.StatusBarPanelBorderStyle.Raised
        Me.Codice_Trasformazione.Name = "Codice_Trasformazione"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.Label23)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.Label21)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.Label24)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.EtiPvInt)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.Label22)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.EtiPvSatInt)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Controls.Add(Me.EtiT_dsInt)
        Me.Panel3.Controls.Add(Me.EtiT_bsInt)
        Me.Panel3.Controls.Add(Me.EtiT_buInt)
        Me.Panel3.Controls.Add(Me.EtiXInt)
        Me.Panel3.Controls.Add(Me.EtiHInt)
        Me.Panel3.Controls.Add(Me.EtiURInt)
        Me.Panel3.Controls.Add(Me.EtiV_sInt)
        Me.Panel3.Controls.Add(Me.EtiT_saInt)
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.Label16)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Location = New System.Drawing.Point(219, 100)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(237, 317)
        Me.Panel3.TabIndex = 95
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(37, 73)
        Me.Label8.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(15, 16)
        Me.Label8.TabIndex = 36
        Me.Label8.Text = "x"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label8, "titolo - umidità assoluta")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 13)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 16)
        Me.Label1.TabIndex = 31
        Me.Label1.Text = "t_bs"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label1, "Temperatura bulbo secco")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(15, 193)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 16)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "t_sa"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label4, "Temperatura saturazione adiabatica")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(20, 163)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 16)
        Me.Label5.TabIndex = 33
        Me.Label5.Text = "v_s"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label5, "volume specifico")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(22, 133)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(30, 16)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "UR"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label6, "umidità relativa")
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(36, 103)
        Me.Label7.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(16, 16)
        Me.Label7.TabIndex = 35
        Me.Label7.Text = "h"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label7, "entalpia")
        '
        'EtiPvSatInt
        '
        Me.EtiPvSatInt.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPvSatInt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPvSatInt.Location = New System.Drawing.Point(62, 249)
        Me.EtiPvSatInt.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.EtiPvSatInt.Name = "EtiPvSatInt"
        Me.EtiPvSatInt.Size = New System.Drawing.Size(80, 24)
        Me.EtiPvSatInt.TabIndex = 71
        Me.EtiPvSatInt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.EtiPvSatInt, "Pressione di saturazione alla temperatura T_bs")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(15, 43)
        Me.Label9.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(37, 16)
        Me.Label9.TabIndex = 37
        Me.Label9.Text = "t_bu"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label9, "Temperatura bulbo umido")
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Blue
        Me.Label20.Location = New System.Drawing.Point(157, 163)
        Me.Label20.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(57, 16)
        Me.Label20.TabIndex = 69
        Me.Label20.Text = "[m³/kg]"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label20, "Temperatura bulbo secco")
        '
        'EtiT_dsInt
        '
        Me.EtiT_dsInt.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiT_dsInt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiT_dsInt.Location = New System.Drawing.Point(76, 219)
        Me.EtiT_dsInt.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.EtiT_dsInt.Name = "EtiT_dsInt"
        Me.EtiT_dsInt.Size = New System.Drawing.Size(66, 24)
        Me.EtiT_dsInt.TabIndex = 46
        Me.EtiT_dsInt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.EtiT_dsInt, "Temperatura di rugiada")
        '
        'EtiT_bsInt
        '
        Me.EtiT_bsInt.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiT_bsInt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiT_bsInt.Location = New System.Drawing.Point(76, 9)
        Me.EtiT_bsInt.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.EtiT_bsInt.Name = "EtiT_bsInt"
        Me.EtiT_bsInt.Size = New System.Drawing.Size(66, 24)
        Me.EtiT_bsInt.TabIndex = 38
        Me.EtiT_bsInt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.EtiT_bsInt, "Temperatura bulbo secco")
        '
        'EtiT_buInt
        '
        Me.EtiT_buInt.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiT_buInt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiT_buInt.Location = New System.Drawing.Point(76, 39)
        Me.EtiT_buInt.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.EtiT_buInt.Name = "EtiT_buInt"
        Me.EtiT_buInt.Size = New System.Drawing.Size(66, 24)
        Me.EtiT_buInt.TabIndex = 39
        Me.EtiT_buInt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.EtiT_buInt, "Temperatura bulbo umido")
        '
        'EtiXInt
        '
        Me.EtiXInt.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiXInt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiXInt.Location = New System.Drawing.Point(76, 69)
        Me.EtiXInt.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.EtiXInt.Name = "EtiXInt"
        Me.EtiXInt.Size = New System.Drawing.Size(66, 24)
        Me.EtiXInt.TabIndex = 40
        Me.EtiXInt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.EtiXInt, "Titolo")
        '
        'EtiHInt
        '
        Me.EtiHInt.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiHInt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiHInt.Location = New System.Drawing.Point(76, 99)
        Me.EtiHInt.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.EtiHInt.Name = "EtiHInt"
        Me.EtiHInt.Size = New System.Drawing.Size(66, 24)
        Me.EtiHInt.TabIndex = 41
        Me.EtiHInt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.EtiHInt, "Entalpia")
        '
        'EtiURInt
        '
        Me.EtiURInt.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiURInt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiURInt.Location = New System.Drawing.Point(76, 129)
        Me.EtiURInt.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.EtiURInt.Name = "EtiURInt"
        Me.EtiURInt.Size = New System.Drawing.Size(66, 24)
        Me.EtiURInt.TabIndex = 42
        Me.EtiURInt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.EtiURInt, "Umidità relativa")
        '
        'EtiV_sInt
        '
        Me.EtiV_sInt.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiV_sInt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiV_sInt.Location = New System.Drawing.Point(76, 159)
        Me.EtiV_sInt.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.EtiV_sInt.Name = "EtiV_sInt"
        Me.EtiV_sInt.Size = New System.Drawing.Size(66, 24)
        Me.EtiV_sInt.TabIndex = 43
        Me.EtiV_sInt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.EtiV_sInt, "Volume specifico")
        '
        'EtiT_saInt
        '
        Me.EtiT_saInt.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiT_saInt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiT_saInt.Location = New System.Drawing.Point(76, 189)
        Me.EtiT_saInt.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.EtiT_saInt.Name = "EtiT_saInt"
        Me.EtiT_saInt.Size = New System.Drawing.Size(66, 24)
        Me.EtiT_saInt.TabIndex = 44
        Me.EtiT_saInt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.EtiT_saInt, "Temperatura saturazione adiabatica")
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Blue
        Me.Label17.Location = New System.Drawing.Point(157, 223)
        Me.Label17.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(33, 16)
        Me.Label17.TabIndex = 61
        Me.Label17.Text = "[°C]"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label17, "Temperatura bulbo secco")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(19, 223)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 16)
        Me.Label3.TabIndex = 45
        Me.Label3.Text = "t_ru"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label3, "Temperatura di rugiada")
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Blue
        Me.Label16.Location = New System.Drawing.Point(157, 193)
        Me.Label16.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(33, 16)
        Me.Label16.TabIndex = 60
        Me.Label16.Text = "[°C]"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label16, "Temperatura bulbo secco")
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.Location = New System.Drawing.Point(157, 13)
        Me.Label11.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(33, 16)
        Me.Label11.TabIndex = 55
        Me.Label11.Text = "[°C]"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label11, "Temperatura bulbo secco")
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Blue
        Me.Label15.Location = New System.Drawing.Point(157, 133)
        Me.Label15.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(31, 16)
        Me.Label15.TabIndex = 59
        Me.Label15.Text = "[%]"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label15, "Temperatura bulbo secco")
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.Location = New System.Drawing.Point(157, 43)
        Me.Label12.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(33, 16)
        Me.Label12.TabIndex = 56
        Me.Label12.Text = "[°C]"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label12, "Temperatura bulbo secco")
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Blue
        Me.Label14.Location = New System.Drawing.Point(157, 103)
        Me.Label14.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 16)
        Me.Label14.TabIndex = 58
        Me.Label14.Text = "[kJ/kg]"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label14, "Temperatura bulbo secco")
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Blue
        Me.Label13.Location = New System.Drawing.Point(157, 73)
        Me.Label13.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(49, 16)
        Me.Label13.TabIndex = 57
        Me.Label13.Text = "[g/kg]"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label13, "Temperatura bulbo secco")
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(11, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 18)
        Me.Label2.TabIndex = 89
        Me.Label2.Text = "Quota"
        '
        'NUQuota
        '
        Me.NUQuota.AccessibleName = "0"
        Me.NUQuota.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUQuota.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUQuota.Location = New System.Drawing.Point(74, 15)
        Me.NUQuota.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.NUQuota.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.NUQuota.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.NUQuota.Name = "NUQuota"
        Me.NUQuota.Size = New System.Drawing.Size(78, 22)
        Me.NUQuota.TabIndex = 88
        Me.NUQuota.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(204, 17)
        Me.Label18.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(50, 16)
        Me.Label18.TabIndex = 91
        Me.Label18.Text = "p_atm"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label18, "Temperatura di rugiada")
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Blue
        Me.Label19.Location = New System.Drawing.Point(160, 19)
        Me.Label19.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(30, 16)
        Me.Label19.TabIndex = 93
        Me.Label19.Text = "[m]"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label19, "Temperatura bulbo secco")
        '
        'EtiPressAtm
        '
        Me.EtiPressAtm.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPressAtm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPressAtm.Location = New System.Drawing.Point(264, 13)
        Me.EtiPressAtm.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.EtiPressAtm.Name = "EtiPressAtm"
        Me.EtiPressAtm.Size = New System.Drawing.Size(67, 24)
        Me.EtiPressAtm.TabIndex = 90
        Me.EtiPressAtm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.EtiPressAtm, "Pressione atmosferica")
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.Location = New System.Drawing.Point(346, 17)
        Me.Label10.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(37, 16)
        Me.Label10.TabIndex = 92
        Me.Label10.Text = "[Pa]"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label10, "Temperatura bulbo secco")
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Blue
        Me.Label26.Location = New System.Drawing.Point(149, 68)
        Me.Label26.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(31, 16)
        Me.Label26.TabIndex = 60
        Me.Label26.Text = "[%]"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label26, "Temperatura bulbo secco")
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Blue
        Me.Label28.Location = New System.Drawing.Point(148, 38)
        Me.Label28.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(33, 16)
        Me.Label28.TabIndex = 59
        Me.Label28.Text = "[°C]"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label28, "Temperatura bulbo secco")
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(13, 66)
        Me.Label29.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(53, 20)
        Me.Label29.TabIndex = 48
        Me.Label29.Text = "UR"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label29, "Temperatura bulbo secco")
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(13, 36)
        Me.Label30.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(53, 20)
        Me.Label30.TabIndex = 47
        Me.Label30.Text = "t_bs"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label30, "titolo - umidità assoluta")
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.LightSeaGreen
        Me.Panel2.Controls.Add(Me.CmdSalvaINT)
        Me.Panel2.Controls.Add(Me.CkAriaInterna)
        Me.Panel2.Controls.Add(Me.EtiUM2)
        Me.Panel2.Controls.Add(Me.EtiUM1)
        Me.Panel2.Controls.Add(Me.TxtT_Bs_Int)
        Me.Panel2.Controls.Add(Me.EtiV2)
        Me.Panel2.Controls.Add(Me.EtiV1)
        Me.Panel2.Controls.Add(Me.Txt_UR100_Int)
        Me.Panel2.Location = New System.Drawing.Point(12, 100)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(201, 101)
        Me.Panel2.TabIndex = 99
        '
        'CmdSalvaINT
        '
        Me.CmdSalvaINT.BackColor = System.Drawing.SystemColors.Control
        Me.CmdSalvaINT.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdSalvaINT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSalvaINT.ForeColor = System.Drawing.Color.Black
        Me.CmdSalvaINT.Location = New System.Drawing.Point(120, 8)
        Me.CmdSalvaINT.Margin = New System.Windows.Forms.Padding(9, 7, 9, 7)
        Me.CmdSalvaINT.Name = "CmdSalvaINT"
        Me.CmdSalvaINT.Size = New System.Drawing.Size(71, 21)
        Me.CmdSalvaINT.TabIndex = 100
        Me.CmdSalvaINT.Text = "Salva INT"
        Me.CmdSalvaINT.UseVisualStyleBackColor = False
        '
        'CkAriaInterna
        '
        Me.CkAriaInterna.AutoSize = True
        Me.CkAriaInterna.FlatAppearance.CheckedBackColor = System.Drawing.Color.Blue
        Me.CkAriaInterna.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkAriaInterna.Location = New System.Drawing.Point(9, 10)
        Me.CkAriaInterna.Name = "CkAriaInterna"
        Me.CkAriaInterna.Size = New System.Drawing.Size(106, 20)
        Me.CkAriaInterna.TabIndex = 99
        Me.CkAriaInterna.Text = "Aria Interna"
        Me.CkAriaInterna.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.LightSeaGreen
        Me.Panel4.Controls.Add(Me.CmdSalvaEST)
        Me.Panel4.Controls.Add(Me.CkAriaEsterna)
        Me.Panel4.Controls.Add(Me.Label26)
        Me.Panel4.Controls.Add(Me.Label28)
        Me.Panel4.Controls.Add(Me.TxtT_Bs_Est)
        Me.Panel4.Controls.Add(Me.Label29)
        Me.Panel4.Controls.Add(Me.Label30)
        Me.Panel4.Controls.Add(Me.Txt_UR100_Est)
        Me.Panel4.Location = New System.Drawing.Point(12, 207)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(201, 101)
        Me.Panel4.TabIndex = 100
        '
        'CmdSalvaEST
        '
        Me.CmdSalvaEST.BackColor = System.Drawing.SystemColors.Control
        Me.CmdSalvaEST.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdSalvaEST.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSalvaEST.ForeColor = System.Drawing.Color.Black
        Me.CmdSalvaEST.Location = New System.Drawing.Point(120, 4)
        Me.CmdSalvaEST.Margin = New System.Windows.Forms.Padding(9, 7, 9, 7)
        Me.CmdSalvaEST.Name = "CmdSalvaEST"
        Me.CmdSalvaEST.Size = New System.Drawing.Size(71, 21)
        Me.CmdSalvaEST.TabIndex = 101
        Me.CmdSalvaEST.Text = "Salva EST"
        Me.CmdSalvaEST.UseVisualStyleBackColor = False
        '
        'CkAriaEsterna
        '
        Me.CkAriaEsterna.AutoSize = True
        Me.CkAriaEsterna.FlatAppearance.CheckedBackColor = System.Drawing.Color.Blue
        Me.CkAriaEsterna.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkAriaEsterna.Location = New System.Drawing.Point(9, 6)
        Me.CkAriaEsterna.Name = "CkAriaEsterna"
        Me.CkAriaEsterna.Size = New System.Drawing.Size(112, 20)
        Me.CkAriaEsterna.TabIndex = 100
        Me.CkAriaEsterna.Text = "Aria Esterna"
        Me.CkAriaEsterna.UseVisualStyleBackColor = True
        '
        'TxtT_Bs_Est
        '
        Me.TxtT_Bs_Est.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtT_Bs_Est.Location = New System.Drawing.Point(80, 35)
        Me.TxtT_Bs_Est.Name = "TxtT_Bs_Est"
        Me.TxtT_Bs_Est.Size = New System.Drawing.Size(60, 22)
        Me.TxtT_Bs_Est.TabIndex = 0
        Me.TxtT_Bs_Est.Text = "37"
        Me.TxtT_Bs_Est.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_UR100_Est
        '
        Me.Txt_UR100_Est.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_UR100_Est.Location = New System.Drawing.Point(80, 65)
        Me.Txt_UR100_Est.Name = "Txt_UR100_Est"
        Me.Txt_UR100_Est.Size = New System.Drawing.Size(60, 22)
        Me.Txt_UR100_Est.TabIndex = 1
        Me.Txt_UR100_Est.Text = "50"
        Me.Txt_UR100_Est.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.LightSeaGreen
        Me.Panel5.Controls.Add(Me.Label2)
        Me.Panel5.Controls.Add(Me.NUQuota)
        Me.Panel5.Controls.Add(Me.Label19)
        Me.Panel5.Controls.Add(Me.Label18)
        Me.Panel5.Controls.Add(Me.Label10)
        Me.Panel5.Controls.Add(Me.EtiPressAtm)
        Me.Panel5.Location = New System.Drawing.Point(12, 42)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(444, 42)
        Me.Panel5.TabIndex = 101
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.CkScriveValoriPunto)
        Me.Panel6.Controls.Add(Me.CkLineeGrafico)
        Me.Panel6.Controls.Add(Me.CkGraficoEtichetta)
        Me.Panel6.Location = New System.Drawing.Point(12, 325)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(193, 87)
        Me.Panel6.TabIndex = 102
        '
        'FrmPuntiAmbienti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(471, 447)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.BarraStato)
        Me.Controls.Add(Me.Panel3)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmPuntiAmbienti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Punti Ambienti"
        Me.Panel1.ResumeLayout(False)
        CType(Me.Quota, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tipo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DatoErrore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Codice_Trasformazione, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.NUQuota, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TxtT_Bs_Int As System.Windows.Forms.TextBox
    Friend WithEvents Txt_UR100_Int As System.Windows.Forms.TextBox
    Private WithEvents CmdCalcola As System.Windows.Forms.Button
    Friend WithEvents CkLineeGrafico As System.Windows.Forms.CheckBox
    Friend WithEvents CmdDatiProva As System.Windows.Forms.Button
    Friend WithEvents CkGraficoEtichetta As System.Windows.Forms.CheckBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents EtiUM2 As System.Windows.Forms.Label
    Friend WithEvents EtiUM1 As System.Windows.Forms.Label
    Friend WithEvents EtiV1 As System.Windows.Forms.Label
    Friend WithEvents EtiV2 As System.Windows.Forms.Label
    Private WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CmdSalva As System.Windows.Forms.Button
    Private WithEvents CmdChiudi As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents EtiPvInt As System.Windows.Forms.Label
    Friend WithEvents CkScriveValoriPunto As System.Windows.Forms.CheckBox
    Public WithEvents Quota As System.Windows.Forms.StatusBarPanel
    Friend WithEvents Tipo As System.Windows.Forms.StatusBarPanel
    Public WithEvents DatoErrore As System.Windows.Forms.StatusBarPanel
    Public WithEvents BarraStato As System.Windows.Forms.StatusBar
    Friend WithEvents Codice_Trasformazione As System.Windows.Forms.StatusBarPanel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents EtiPvSatInt As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents EtiT_dsInt As System.Windows.Forms.Label
    Friend WithEvents EtiT_bsInt As System.Windows.Forms.Label
    Friend WithEvents EtiT_buInt As System.Windows.Forms.Label
    Friend WithEvents EtiXInt As System.Windows.Forms.Label
    Friend WithEvents EtiHInt As System.Windows.Forms.Label
    Friend WithEvents EtiURInt As System.Windows.Forms.Label
    Friend WithEvents EtiV_sInt As System.Windows.Forms.Label
    Friend WithEvents EtiT_saInt As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NUQuota As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents EtiPressAtm As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents TxtT_Bs_Est As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Txt_UR100_Est As System.Windows.Forms.TextBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents CkAriaInterna As System.Windows.Forms.CheckBox
    Friend WithEvents CkAriaEsterna As System.Windows.Forms.CheckBox
    Friend WithEvents CmdCancela As System.Windows.Forms.Button
    Friend WithEvents CmdSalvaINT As System.Windows.Forms.Button
    Friend WithEvents CmdSalvaEST As System.Windows.Forms.Button
End Class
