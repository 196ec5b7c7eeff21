<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTrattamentiLavoro_Scelta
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
    'Non modificarla _mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.OpzUmidità_relativa_costante = New System.Windows.Forms.RadioButton()
        Me.OpzRaffreddamento_TitoloCostante = New System.Windows.Forms.RadioButton()
        Me.OpzMiscela = New System.Windows.Forms.RadioButton()
        Me.OpzRiscaldamento_TitoloCostante = New System.Windows.Forms.RadioButton()
        Me.OpzRaffreddamento_Deumidificazione = New System.Windows.Forms.RadioButton()
        Me.OpzUmdifica_Saturazione_Adiabatica = New System.Windows.Forms.RadioButton()
        Me.OpzUmidificazione_Acqua_Liquida = New System.Windows.Forms.RadioButton()
        Me.OpzUmidicazione_Iniezione_Vapore = New System.Windows.Forms.RadioButton()
        Me.CmdAggiunge = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.CmdPuntiAmbiente = New System.Windows.Forms.Button()
        Me.CmdCalcola = New System.Windows.Forms.Button()
        Me.CmdChiudi = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GrdTrasformazione = New System.Windows.Forms.DataGridView()
        Me.Descrizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.EtiUnitaPortataTotale = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.EtiPortataTotaleAria = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.EtiTemperaturaImmissione = New System.Windows.Forms.Label()
        Me.CmbUM_PortataRicambioAria_Zona = New System.Windows.Forms.ComboBox()
        Me.EtiNumeroRicambioAriaEsterna_Zona = New System.Windows.Forms.Label()
        Me.EtiPortataRicambioAria_Zona = New System.Windows.Forms.Label()
        Me.EtiVolumeAmbiente_Zona = New System.Windows.Forms.Label()
        Me.EtiSuperficie_Zona = New System.Windows.Forms.Label()
        Me.EtiPotenzaSensibile_Zona = New System.Windows.Forms.Label()
        Me.EtiPotenzalatente_Zona = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.EtiDescrizioneZona = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.EtiPotenzaTotale_Zona = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.EtiFattoreTermico_Zona = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.EtiDescrizioneProgetto = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TxtTemperaturaIm = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.BarraStato_Trattamento = New System.Windows.Forms.StatusBar()
        Me.Codice_Progetto = New System.Windows.Forms.StatusBarPanel()
        Me.Codice_Zona = New System.Windows.Forms.StatusBarPanel()
        Me.TempInt = New System.Windows.Forms.StatusBarPanel()
        Me.URInt = New System.Windows.Forms.StatusBarPanel()
        Me.TempEst = New System.Windows.Forms.StatusBarPanel()
        Me.UREst = New System.Windows.Forms.StatusBarPanel()
        Me.Temp_Batt = New System.Windows.Forms.StatusBarPanel()
        Me.Fatt_ByPass = New System.Windows.Forms.StatusBarPanel()
        Me.EtiRettaAmbiente = New System.Windows.Forms.Label()
        Me.EtiRettaEsercizio = New System.Windows.Forms.Label()
        Me.EtiMescolamentoAdiabatico = New System.Windows.Forms.Label()
        Me.CkRettaAmbiente = New System.Windows.Forms.CheckBox()
        Me.CkMiscela = New System.Windows.Forms.CheckBox()
        Me.CkRettaEsecizio = New System.Windows.Forms.CheckBox()
        Me.CmdElimina = New System.Windows.Forms.Button()
        Me.EtiMessaggio = New System.Windows.Forms.Label()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.GrdTrasformazione, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Codice_Progetto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Codice_Zona, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TempInt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.URInt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TempEst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UREst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Temp_Batt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Fatt_ByPass, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.OpzUmidità_relativa_costante)
        Me.Panel2.Controls.Add(Me.OpzRaffreddamento_TitoloCostante)
        Me.Panel2.Controls.Add(Me.OpzMiscela)
        Me.Panel2.Controls.Add(Me.OpzRiscaldamento_TitoloCostante)
        Me.Panel2.Controls.Add(Me.OpzRaffreddamento_Deumidificazione)
        Me.Panel2.Controls.Add(Me.OpzUmdifica_Saturazione_Adiabatica)
        Me.Panel2.Controls.Add(Me.OpzUmidificazione_Acqua_Liquida)
        Me.Panel2.Controls.Add(Me.OpzUmidicazione_Iniezione_Vapore)
        Me.Panel2.Location = New System.Drawing.Point(3, 337)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(235, 215)
        Me.Panel2.TabIndex = 181
        '
        'OpzUmidità_relativa_costante
        '
        Me.OpzUmidità_relativa_costante.Appearance = System.Windows.Forms.Appearance.Button
        Me.OpzUmidità_relativa_costante.BackColor = System.Drawing.SystemColors.Control
        Me.OpzUmidità_relativa_costante.Enabled = False
        Me.OpzUmidità_relativa_costante.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpzUmidità_relativa_costante.Location = New System.Drawing.Point(3, 186)
        Me.OpzUmidità_relativa_costante.Name = "OpzUmidità_relativa_costante"
        Me.OpzUmidità_relativa_costante.Size = New System.Drawing.Size(226, 25)
        Me.OpzUmidità_relativa_costante.TabIndex = 8
        Me.OpzUmidità_relativa_costante.TabStop = True
        Me.OpzUmidità_relativa_costante.Text = "Umidità Relativa Costante"
        Me.OpzUmidità_relativa_costante.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.OpzUmidità_relativa_costante.UseVisualStyleBackColor = False
        '
        'OpzRaffreddamento_TitoloCostante
        '
        Me.OpzRaffreddamento_TitoloCostante.Appearance = System.Windows.Forms.Appearance.Button
        Me.OpzRaffreddamento_TitoloCostante.BackColor = System.Drawing.SystemColors.Control
        Me.OpzRaffreddamento_TitoloCostante.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpzRaffreddamento_TitoloCostante.Location = New System.Drawing.Point(4, 56)
        Me.OpzRaffreddamento_TitoloCostante.Name = "OpzRaffreddamento_TitoloCostante"
        Me.OpzRaffreddamento_TitoloCostante.Size = New System.Drawing.Size(226, 25)
        Me.OpzRaffreddamento_TitoloCostante.TabIndex = 7
        Me.OpzRaffreddamento_TitoloCostante.TabStop = True
        Me.OpzRaffreddamento_TitoloCostante.Text = "Raffreddamento  titolo costante"
        Me.OpzRaffreddamento_TitoloCostante.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.OpzRaffreddamento_TitoloCostante.UseVisualStyleBackColor = False
        '
        'OpzMiscela
        '
        Me.OpzMiscela.Appearance = System.Windows.Forms.Appearance.Button
        Me.OpzMiscela.BackColor = System.Drawing.SystemColors.Control
        Me.OpzMiscela.Enabled = False
        Me.OpzMiscela.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OpzMiscela.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpzMiscela.Location = New System.Drawing.Point(4, 2)
        Me.OpzMiscela.Name = "OpzMiscela"
        Me.OpzMiscela.Size = New System.Drawing.Size(226, 25)
        Me.OpzMiscela.TabIndex = 0
        Me.OpzMiscela.TabStop = True
        Me.OpzMiscela.Text = "Miscela"
        Me.OpzMiscela.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.OpzMiscela.UseVisualStyleBackColor = False
        '
        'OpzRiscaldamento_TitoloCostante
        '
        Me.OpzRiscaldamento_TitoloCostante.Appearance = System.Windows.Forms.Appearance.Button
        Me.OpzRiscaldamento_TitoloCostante.BackColor = System.Drawing.SystemColors.Control
        Me.OpzRiscaldamento_TitoloCostante.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpzRiscaldamento_TitoloCostante.Location = New System.Drawing.Point(4, 29)
        Me.OpzRiscaldamento_TitoloCostante.Name = "OpzRiscaldamento_TitoloCostante"
        Me.OpzRiscaldamento_TitoloCostante.Size = New System.Drawing.Size(226, 25)
        Me.OpzRiscaldamento_TitoloCostante.TabIndex = 1
        Me.OpzRiscaldamento_TitoloCostante.TabStop = True
        Me.OpzRiscaldamento_TitoloCostante.Text = "Riscaldamento titolo costante"
        Me.OpzRiscaldamento_TitoloCostante.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.OpzRiscaldamento_TitoloCostante.UseVisualStyleBackColor = False
        '
        'OpzRaffreddamento_Deumidificazione
        '
        Me.OpzRaffreddamento_Deumidificazione.Appearance = System.Windows.Forms.Appearance.Button
        Me.OpzRaffreddamento_Deumidificazione.BackColor = System.Drawing.SystemColors.Control
        Me.OpzRaffreddamento_Deumidificazione.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpzRaffreddamento_Deumidificazione.Location = New System.Drawing.Point(4, 82)
        Me.OpzRaffreddamento_Deumidificazione.Name = "OpzRaffreddamento_Deumidificazione"
        Me.OpzRaffreddamento_Deumidificazione.Size = New System.Drawing.Size(226, 25)
        Me.OpzRaffreddamento_Deumidificazione.TabIndex = 2
        Me.OpzRaffreddamento_Deumidificazione.TabStop = True
        Me.OpzRaffreddamento_Deumidificazione.Text = "Raffreddamento con Deumidificazione"
        Me.OpzRaffreddamento_Deumidificazione.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.OpzRaffreddamento_Deumidificazione.UseVisualStyleBackColor = False
        '
        'OpzUmdifica_Saturazione_Adiabatica
        '
        Me.OpzUmdifica_Saturazione_Adiabatica.Appearance = System.Windows.Forms.Appearance.Button
        Me.OpzUmdifica_Saturazione_Adiabatica.BackColor = System.Drawing.SystemColors.Control
        Me.OpzUmdifica_Saturazione_Adiabatica.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpzUmdifica_Saturazione_Adiabatica.Location = New System.Drawing.Point(4, 160)
        Me.OpzUmdifica_Saturazione_Adiabatica.Name = "OpzUmdifica_Saturazione_Adiabatica"
        Me.OpzUmdifica_Saturazione_Adiabatica.Size = New System.Drawing.Size(226, 25)
        Me.OpzUmdifica_Saturazione_Adiabatica.TabIndex = 5
        Me.OpzUmdifica_Saturazione_Adiabatica.TabStop = True
        Me.OpzUmdifica_Saturazione_Adiabatica.Text = "Umidifica Saturazione Adiabatica"
        Me.OpzUmdifica_Saturazione_Adiabatica.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.OpzUmdifica_Saturazione_Adiabatica.UseVisualStyleBackColor = False
        '
        'OpzUmidificazione_Acqua_Liquida
        '
        Me.OpzUmidificazione_Acqua_Liquida.Appearance = System.Windows.Forms.Appearance.Button
        Me.OpzUmidificazione_Acqua_Liquida.BackColor = System.Drawing.SystemColors.Control
        Me.OpzUmidificazione_Acqua_Liquida.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpzUmidificazione_Acqua_Liquida.Location = New System.Drawing.Point(4, 108)
        Me.OpzUmidificazione_Acqua_Liquida.Name = "OpzUmidificazione_Acqua_Liquida"
        Me.OpzUmidificazione_Acqua_Liquida.Size = New System.Drawing.Size(226, 25)
        Me.OpzUmidificazione_Acqua_Liquida.TabIndex = 3
        Me.OpzUmidificazione_Acqua_Liquida.TabStop = True
        Me.OpzUmidificazione_Acqua_Liquida.Text = "Umidificazione con Acqua Liquida"
        Me.OpzUmidificazione_Acqua_Liquida.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.OpzUmidificazione_Acqua_Liquida.UseVisualStyleBackColor = False
        '
        'OpzUmidicazione_Iniezione_Vapore
        '
        Me.OpzUmidicazione_Iniezione_Vapore.Appearance = System.Windows.Forms.Appearance.Button
        Me.OpzUmidicazione_Iniezione_Vapore.BackColor = System.Drawing.SystemColors.Control
        Me.OpzUmidicazione_Iniezione_Vapore.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpzUmidicazione_Iniezione_Vapore.Location = New System.Drawing.Point(4, 135)
        Me.OpzUmidicazione_Iniezione_Vapore.Name = "OpzUmidicazione_Iniezione_Vapore"
        Me.OpzUmidicazione_Iniezione_Vapore.Size = New System.Drawing.Size(226, 25)
        Me.OpzUmidicazione_Iniezione_Vapore.TabIndex = 4
        Me.OpzUmidicazione_Iniezione_Vapore.TabStop = True
        Me.OpzUmidicazione_Iniezione_Vapore.Text = "Umidificazione con Iniezione Vapore"
        Me.OpzUmidicazione_Iniezione_Vapore.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.OpzUmidicazione_Iniezione_Vapore.UseVisualStyleBackColor = False
        '
        'CmdAggiunge
        '
        Me.CmdAggiunge.BackColor = System.Drawing.SystemColors.Control
        Me.CmdAggiunge.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdAggiunge.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdAggiunge.ForeColor = System.Drawing.Color.Black
        Me.CmdAggiunge.Location = New System.Drawing.Point(3, 556)
        Me.CmdAggiunge.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.CmdAggiunge.Name = "CmdAggiunge"
        Me.CmdAggiunge.Size = New System.Drawing.Size(226, 25)
        Me.CmdAggiunge.TabIndex = 180
        Me.CmdAggiunge.Text = "Aggiungi"
        Me.CmdAggiunge.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label31)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label35)
        Me.Panel1.Controls.Add(Me.Label36)
        Me.Panel1.Controls.Add(Me.CmdPuntiAmbiente)
        Me.Panel1.Controls.Add(Me.CmdCalcola)
        Me.Panel1.Controls.Add(Me.CmdChiudi)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(501, 30)
        Me.Panel1.TabIndex = 178
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(-19, 29)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(28, 15)
        Me.Label31.TabIndex = 165
        Me.Label31.Text = "[m²]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(497, 29)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(26, 15)
        Me.Label2.TabIndex = 164
        Me.Label2.Text = "[°C]"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(246, -15)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(28, 15)
        Me.Label35.TabIndex = 163
        Me.Label35.Text = "[m³]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(-19, -14)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(30, 13)
        Me.Label36.TabIndex = 162
        Me.Label36.Text = "[kW]"
        '
        'CmdPuntiAmbiente
        '
        Me.CmdPuntiAmbiente.BackColor = System.Drawing.SystemColors.Control
        Me.CmdPuntiAmbiente.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdPuntiAmbiente.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmdPuntiAmbiente.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdPuntiAmbiente.ForeColor = System.Drawing.Color.Black
        Me.CmdPuntiAmbiente.Location = New System.Drawing.Point(80, 0)
        Me.CmdPuntiAmbiente.Margin = New System.Windows.Forms.Padding(10, 8, 10, 8)
        Me.CmdPuntiAmbiente.Name = "CmdPuntiAmbiente"
        Me.CmdPuntiAmbiente.Size = New System.Drawing.Size(80, 28)
        Me.CmdPuntiAmbiente.TabIndex = 13
        Me.CmdPuntiAmbiente.Text = "Punti Amb."
        Me.CmdPuntiAmbiente.UseVisualStyleBackColor = False
        Me.CmdPuntiAmbiente.Visible = False
        '
        'CmdCalcola
        '
        Me.CmdCalcola.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdCalcola.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdCalcola.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmdCalcola.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCalcola.ForeColor = System.Drawing.Color.Black
        Me.CmdCalcola.Location = New System.Drawing.Point(0, 0)
        Me.CmdCalcola.Margin = New System.Windows.Forms.Padding(10, 8, 10, 8)
        Me.CmdCalcola.Name = "CmdCalcola"
        Me.CmdCalcola.Size = New System.Drawing.Size(80, 28)
        Me.CmdCalcola.TabIndex = 12
        Me.CmdCalcola.Text = "Calcola"
        Me.CmdCalcola.UseVisualStyleBackColor = False
        '
        'CmdChiudi
        '
        Me.CmdChiudi.BackColor = System.Drawing.SystemColors.Control
        Me.CmdChiudi.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdChiudi.Dock = System.Windows.Forms.DockStyle.Right
        Me.CmdChiudi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdChiudi.ForeColor = System.Drawing.Color.Black
        Me.CmdChiudi.Location = New System.Drawing.Point(419, 0)
        Me.CmdChiudi.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmdChiudi.Name = "CmdChiudi"
        Me.CmdChiudi.Size = New System.Drawing.Size(80, 28)
        Me.CmdChiudi.TabIndex = 2
        Me.CmdChiudi.Text = "Chiudi"
        Me.CmdChiudi.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 303)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(238, 24)
        Me.Label1.TabIndex = 183
        Me.Label1.Text = "Trasformazoni     (scelta  max 2)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GrdTrasformazione
        '
        Me.GrdTrasformazione.AllowUserToAddRows = False
        Me.GrdTrasformazione.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrdTrasformazione.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.GrdTrasformazione.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.GrdTrasformazione.BackgroundColor = System.Drawing.SystemColors.Control
        Me.GrdTrasformazione.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GrdTrasformazione.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrdTrasformazione.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.GrdTrasformazione.ColumnHeadersHeight = 30
        Me.GrdTrasformazione.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GrdTrasformazione.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Descrizione})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrdTrasformazione.DefaultCellStyle = DataGridViewCellStyle3
        Me.GrdTrasformazione.Location = New System.Drawing.Point(251, 392)
        Me.GrdTrasformazione.MultiSelect = False
        Me.GrdTrasformazione.Name = "GrdTrasformazione"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrdTrasformazione.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GrdTrasformazione.RowHeadersWidth = 20
        Me.GrdTrasformazione.RowTemplate.Height = 30
        Me.GrdTrasformazione.RowTemplate.ReadOnly = True
        Me.GrdTrasformazione.Size = New System.Drawing.Size(238, 158)
        Me.GrdTrasformazione.TabIndex = 182
        '
        'Descrizione
        '
        Me.Descrizione.DataPropertyName = "Descrizione"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Blue
        Me.Descrizione.DefaultCellStyle = DataGridViewCellStyle5
        Me.Descrizione.HeaderText = "Trattamento"
        Me.Descrizione.Name = "Descrizione"
        Me.Descrizione.ReadOnly = True
        Me.Descrizione.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Descrizione.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Descrizione.Width = 200
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.EtiUnitaPortataTotale)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.EtiPortataTotaleAria)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.EtiTemperaturaImmissione)
        Me.GroupBox2.Controls.Add(Me.CmbUM_PortataRicambioAria_Zona)
        Me.GroupBox2.Controls.Add(Me.EtiNumeroRicambioAriaEsterna_Zona)
        Me.GroupBox2.Controls.Add(Me.EtiPortataRicambioAria_Zona)
        Me.GroupBox2.Controls.Add(Me.EtiVolumeAmbiente_Zona)
        Me.GroupBox2.Controls.Add(Me.EtiSuperficie_Zona)
        Me.GroupBox2.Controls.Add(Me.EtiPotenzaSensibile_Zona)
        Me.GroupBox2.Controls.Add(Me.EtiPotenzalatente_Zona)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.EtiDescrizioneZona)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.Label33)
        Me.GroupBox2.Controls.Add(Me.Label41)
        Me.GroupBox2.Controls.Add(Me.EtiPotenzaTotale_Zona)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.EtiFattoreTermico_Zona)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(10, 96)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(488, 170)
        Me.GroupBox2.TabIndex = 189
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Zona Termica"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(416, 72)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(28, 15)
        Me.Label11.TabIndex = 191
        Me.Label11.Text = "[m³]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(416, 49)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(28, 15)
        Me.Label10.TabIndex = 190
        Me.Label10.Text = "[m²]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'EtiUnitaPortataTotale
        '
        Me.EtiUnitaPortataTotale.AutoSize = True
        Me.EtiUnitaPortataTotale.Location = New System.Drawing.Point(420, 138)
        Me.EtiUnitaPortataTotale.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.EtiUnitaPortataTotale.Name = "EtiUnitaPortataTotale"
        Me.EtiUnitaPortataTotale.Size = New System.Drawing.Size(13, 15)
        Me.EtiUnitaPortataTotale.TabIndex = 189
        Me.EtiUnitaPortataTotale.Text = "[]"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(179, 141)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(26, 15)
        Me.Label8.TabIndex = 188
        Me.Label8.Text = "[°C]"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(179, 94)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(30, 15)
        Me.Label7.TabIndex = 187
        Me.Label7.Text = "[kW]"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(179, 74)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(30, 15)
        Me.Label6.TabIndex = 186
        Me.Label6.Text = "[kW]"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(179, 49)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(30, 15)
        Me.Label5.TabIndex = 185
        Me.Label5.Text = "[kW]"
        '
        'EtiPortataTotaleAria
        '
        Me.EtiPortataTotaleAria.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPortataTotaleAria.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPortataTotaleAria.Location = New System.Drawing.Point(360, 138)
        Me.EtiPortataTotaleAria.Name = "EtiPortataTotaleAria"
        Me.EtiPortataTotaleAria.Size = New System.Drawing.Size(53, 20)
        Me.EtiPortataTotaleAria.TabIndex = 184
        Me.EtiPortataTotaleAria.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(225, 141)
        Me.Label3.Margin = New System.Windows.Forms.Padding(0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(107, 15)
        Me.Label3.TabIndex = 183
        Me.Label3.Text = "Portata Totale Aria"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(13, 141)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 15)
        Me.Label4.TabIndex = 181
        Me.Label4.Text = "Temp. Immiss."
        '
        'EtiTemperaturaImmissione
        '
        Me.EtiTemperaturaImmissione.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiTemperaturaImmissione.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiTemperaturaImmissione.Location = New System.Drawing.Point(122, 138)
        Me.EtiTemperaturaImmissione.Name = "EtiTemperaturaImmissione"
        Me.EtiTemperaturaImmissione.Size = New System.Drawing.Size(53, 20)
        Me.EtiTemperaturaImmissione.TabIndex = 182
        Me.EtiTemperaturaImmissione.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbUM_PortataRicambioAria_Zona
        '
        Me.CmbUM_PortataRicambioAria_Zona.FormattingEnabled = True
        Me.CmbUM_PortataRicambioAria_Zona.Items.AddRange(New Object() {"Acqua", "Olio"})
        Me.CmbUM_PortataRicambioAria_Zona.Location = New System.Drawing.Point(419, 91)
        Me.CmbUM_PortataRicambioAria_Zona.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbUM_PortataRicambioAria_Zona.Name = "CmbUM_PortataRicambioAria_Zona"
        Me.CmbUM_PortataRicambioAria_Zona.Size = New System.Drawing.Size(55, 23)
        Me.CmbUM_PortataRicambioAria_Zona.TabIndex = 180
        Me.CmbUM_PortataRicambioAria_Zona.TabStop = False
        '
        'EtiNumeroRicambioAriaEsterna_Zona
        '
        Me.EtiNumeroRicambioAriaEsterna_Zona.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiNumeroRicambioAriaEsterna_Zona.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiNumeroRicambioAriaEsterna_Zona.Location = New System.Drawing.Point(360, 115)
        Me.EtiNumeroRicambioAriaEsterna_Zona.Name = "EtiNumeroRicambioAriaEsterna_Zona"
        Me.EtiNumeroRicambioAriaEsterna_Zona.Size = New System.Drawing.Size(53, 20)
        Me.EtiNumeroRicambioAriaEsterna_Zona.TabIndex = 179
        Me.EtiNumeroRicambioAriaEsterna_Zona.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiPortataRicambioAria_Zona
        '
        Me.EtiPortataRicambioAria_Zona.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPortataRicambioAria_Zona.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPortataRicambioAria_Zona.Location = New System.Drawing.Point(360, 92)
        Me.EtiPortataRicambioAria_Zona.Name = "EtiPortataRicambioAria_Zona"
        Me.EtiPortataRicambioAria_Zona.Size = New System.Drawing.Size(53, 20)
        Me.EtiPortataRicambioAria_Zona.TabIndex = 178
        Me.EtiPortataRicambioAria_Zona.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiVolumeAmbiente_Zona
        '
        Me.EtiVolumeAmbiente_Zona.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiVolumeAmbiente_Zona.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiVolumeAmbiente_Zona.Location = New System.Drawing.Point(360, 69)
        Me.EtiVolumeAmbiente_Zona.Name = "EtiVolumeAmbiente_Zona"
        Me.EtiVolumeAmbiente_Zona.Size = New System.Drawing.Size(53, 20)
        Me.EtiVolumeAmbiente_Zona.TabIndex = 176
        Me.EtiVolumeAmbiente_Zona.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiSuperficie_Zona
        '
        Me.EtiSuperficie_Zona.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiSuperficie_Zona.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiSuperficie_Zona.Location = New System.Drawing.Point(360, 46)
        Me.EtiSuperficie_Zona.Name = "EtiSuperficie_Zona"
        Me.EtiSuperficie_Zona.Size = New System.Drawing.Size(53, 20)
        Me.EtiSuperficie_Zona.TabIndex = 174
        Me.EtiSuperficie_Zona.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiPotenzaSensibile_Zona
        '
        Me.EtiPotenzaSensibile_Zona.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPotenzaSensibile_Zona.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPotenzaSensibile_Zona.Location = New System.Drawing.Point(122, 46)
        Me.EtiPotenzaSensibile_Zona.Name = "EtiPotenzaSensibile_Zona"
        Me.EtiPotenzaSensibile_Zona.Size = New System.Drawing.Size(53, 20)
        Me.EtiPotenzaSensibile_Zona.TabIndex = 172
        Me.EtiPotenzaSensibile_Zona.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiPotenzalatente_Zona
        '
        Me.EtiPotenzalatente_Zona.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPotenzalatente_Zona.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPotenzalatente_Zona.Location = New System.Drawing.Point(122, 69)
        Me.EtiPotenzalatente_Zona.Name = "EtiPotenzalatente_Zona"
        Me.EtiPotenzalatente_Zona.Size = New System.Drawing.Size(53, 20)
        Me.EtiPotenzalatente_Zona.TabIndex = 173
        Me.EtiPotenzalatente_Zona.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(13, 21)
        Me.Label19.Margin = New System.Windows.Forms.Padding(0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(72, 15)
        Me.Label19.TabIndex = 121
        Me.Label19.Text = "Descrizione"
        '
        'EtiDescrizioneZona
        '
        Me.EtiDescrizioneZona.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiDescrizioneZona.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiDescrizioneZona.Location = New System.Drawing.Point(123, 18)
        Me.EtiDescrizioneZona.Name = "EtiDescrizioneZona"
        Me.EtiDescrizioneZona.Size = New System.Drawing.Size(351, 20)
        Me.EtiDescrizioneZona.TabIndex = 122
        Me.EtiDescrizioneZona.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(13, 49)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(106, 15)
        Me.Label27.TabIndex = 153
        Me.Label27.Text = "Potenza Sensibile"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(13, 72)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(96, 15)
        Me.Label24.TabIndex = 152
        Me.Label24.Text = "Potenza Latente"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(225, 95)
        Me.Label33.Margin = New System.Windows.Forms.Padding(0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(126, 15)
        Me.Label33.TabIndex = 168
        Me.Label33.Text = "Portata Ricambio Aria"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(225, 118)
        Me.Label41.Margin = New System.Windows.Forms.Padding(0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(129, 15)
        Me.Label41.TabIndex = 167
        Me.Label41.Text = "N. Ricambio Aria Este."
        '
        'EtiPotenzaTotale_Zona
        '
        Me.EtiPotenzaTotale_Zona.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPotenzaTotale_Zona.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPotenzaTotale_Zona.Location = New System.Drawing.Point(122, 92)
        Me.EtiPotenzaTotale_Zona.Name = "EtiPotenzaTotale_Zona"
        Me.EtiPotenzaTotale_Zona.Size = New System.Drawing.Size(53, 20)
        Me.EtiPotenzaTotale_Zona.TabIndex = 151
        Me.EtiPotenzaTotale_Zona.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(13, 95)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(89, 15)
        Me.Label21.TabIndex = 154
        Me.Label21.Text = "Potenza Totale"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(13, 118)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(93, 15)
        Me.Label20.TabIndex = 155
        Me.Label20.Text = "Fattore Termico"
        '
        'EtiFattoreTermico_Zona
        '
        Me.EtiFattoreTermico_Zona.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiFattoreTermico_Zona.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiFattoreTermico_Zona.Location = New System.Drawing.Point(122, 115)
        Me.EtiFattoreTermico_Zona.Name = "EtiFattoreTermico_Zona"
        Me.EtiFattoreTermico_Zona.Size = New System.Drawing.Size(53, 20)
        Me.EtiFattoreTermico_Zona.TabIndex = 156
        Me.EtiFattoreTermico_Zona.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(225, 72)
        Me.Label30.Margin = New System.Windows.Forms.Padding(0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(117, 15)
        Me.Label30.TabIndex = 160
        Me.Label30.Text = "Volume Totale Zona"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(225, 49)
        Me.Label29.Margin = New System.Windows.Forms.Padding(0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(130, 15)
        Me.Label29.TabIndex = 161
        Me.Label29.Text = "Superficie Totale Zona"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.EtiDescrizioneProgetto)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(10, 37)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(488, 53)
        Me.GroupBox1.TabIndex = 188
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Progetto"
        '
        'EtiDescrizioneProgetto
        '
        Me.EtiDescrizioneProgetto.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiDescrizioneProgetto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiDescrizioneProgetto.Location = New System.Drawing.Point(94, 28)
        Me.EtiDescrizioneProgetto.Name = "EtiDescrizioneProgetto"
        Me.EtiDescrizioneProgetto.Size = New System.Drawing.Size(379, 18)
        Me.EtiDescrizioneProgetto.TabIndex = 120
        Me.EtiDescrizioneProgetto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(12, 28)
        Me.Label16.Margin = New System.Windows.Forms.Padding(0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 15)
        Me.Label16.TabIndex = 119
        Me.Label16.Text = "Descrizione"
        '
        'TxtTemperaturaIm
        '
        Me.TxtTemperaturaIm.Location = New System.Drawing.Point(135, 275)
        Me.TxtTemperaturaIm.Margin = New System.Windows.Forms.Padding(5)
        Me.TxtTemperaturaIm.MaxLength = 5
        Me.TxtTemperaturaIm.Name = "TxtTemperaturaIm"
        Me.TxtTemperaturaIm.Size = New System.Drawing.Size(53, 20)
        Me.TxtTemperaturaIm.TabIndex = 190
        Me.TxtTemperaturaIm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(196, 278)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(26, 15)
        Me.Label13.TabIndex = 192
        Me.Label13.Text = "[°C]"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(12, 278)
        Me.Label15.Margin = New System.Windows.Forms.Padding(0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(118, 15)
        Me.Label15.TabIndex = 191
        Me.Label15.Text = "Temperatura Immis."
        '
        'BarraStato_Trattamento
        '
        Me.BarraStato_Trattamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarraStato_Trattamento.Location = New System.Drawing.Point(0, 608)
        Me.BarraStato_Trattamento.Margin = New System.Windows.Forms.Padding(4)
        Me.BarraStato_Trattamento.Name = "BarraStato_Trattamento"
        Me.BarraStato_Trattamento.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.Codice_Progetto, Me.Codice_Zona, Me.TempInt, Me.URInt, Me.TempEst, Me.UREst, Me.Temp_Batt, Me.Fatt_ByPass})
        Me.BarraStato_Trattamento.ShowPanels = True
        Me.BarraStato_Trattamento.Size = New System.Drawing.Size(501, 25)
        Me.BarraStato_Trattamento.TabIndex = 193
        '
        'Codice_Progetto
        '
        Me.Codice_Progetto.Name = "Codice_Progetto"
        Me.Codice_Progetto.Style = System.Windows.Forms.StatusBarPanelStyle.OwnerDraw
        Me.Codice_Progetto.Text = "----"
        Me.Codice_Progetto.ToolTipText = "Codice Progetto corrente"
        Me.Codice_Progetto.Width = 70
        '
        'Codice_Zona
        '
        Me.Codice_Zona.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.Codice_Zona.Name = "Codice_Zona"
        Me.Codice_Zona.ToolTipText = "Codice Zona Corrente"
        Me.Codice_Zona.Width = 60
        '
        'TempInt
        '
        Me.TempInt.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.TempInt.Name = "TempInt"
        Me.TempInt.Style = System.Windows.Forms.StatusBarPanelStyle.OwnerDraw
        Me.TempInt.ToolTipText = "Temperatura Interna"
        Me.TempInt.Width = 40
        '
        'URInt
        '
        Me.URInt.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.URInt.Name = "URInt"
        Me.URInt.Style = System.Windows.Forms.StatusBarPanelStyle.OwnerDraw
        Me.URInt.ToolTipText = "Umidità relativa interna"
        Me.URInt.Width = 40
        '
        'TempEst
        '
        Me.TempEst.Name = "TempEst"
        Me.TempEst.Style = System.Windows.Forms.StatusBarPanelStyle.OwnerDraw
        Me.TempEst.ToolTipText = "Temperatura Esterna"
        Me.TempEst.Width = 40
        '
        'UREst
        '
        Me.UREst.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.UREst.Name = "UREst"
        Me.UREst.Style = System.Windows.Forms.StatusBarPanelStyle.OwnerDraw
        Me.UREst.ToolTipText = "Umidità relativa Esterna"
        Me.UREst.Width = 40
        '
        'Temp_Batt
        '
        Me.Temp_Batt.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.Temp_Batt.Name = "Temp_Batt"
        Me.Temp_Batt.ToolTipText = "Temperatura Batteria"
        Me.Temp_Batt.Width = 40
        '
        'Fatt_ByPass
        '
        Me.Fatt_ByPass.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.Fatt_ByPass.BorderStyle = System.Windows.Forms.StatusBarPanelBorderStyle.Raised
        Me.Fatt_ByPass.Name = "Fatt_ByPass"
        Me.Fatt_ByPass.ToolTipText = "Fattore di By Pass"
        Me.Fatt_ByPass.Width = 40
        '
        'EtiRettaAmbiente
        '
        Me.EtiRettaAmbiente.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiRettaAmbiente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiRettaAmbiente.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiRettaAmbiente.Location = New System.Drawing.Point(292, 323)
        Me.EtiRettaAmbiente.Name = "EtiRettaAmbiente"
        Me.EtiRettaAmbiente.Size = New System.Drawing.Size(196, 20)
        Me.EtiRettaAmbiente.TabIndex = 194
        Me.EtiRettaAmbiente.Text = "Retta Ambiente"
        Me.EtiRettaAmbiente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EtiRettaEsercizio
        '
        Me.EtiRettaEsercizio.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiRettaEsercizio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiRettaEsercizio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiRettaEsercizio.Location = New System.Drawing.Point(292, 365)
        Me.EtiRettaEsercizio.Name = "EtiRettaEsercizio"
        Me.EtiRettaEsercizio.Size = New System.Drawing.Size(196, 20)
        Me.EtiRettaEsercizio.TabIndex = 195
        Me.EtiRettaEsercizio.Text = "Retta Esercizio"
        Me.EtiRettaEsercizio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EtiMescolamentoAdiabatico
        '
        Me.EtiMescolamentoAdiabatico.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiMescolamentoAdiabatico.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiMescolamentoAdiabatico.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiMescolamentoAdiabatico.Location = New System.Drawing.Point(292, 344)
        Me.EtiMescolamentoAdiabatico.Name = "EtiMescolamentoAdiabatico"
        Me.EtiMescolamentoAdiabatico.Size = New System.Drawing.Size(196, 20)
        Me.EtiMescolamentoAdiabatico.TabIndex = 196
        Me.EtiMescolamentoAdiabatico.Text = "Mescolamento Adiabatico "
        Me.EtiMescolamentoAdiabatico.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CkRettaAmbiente
        '
        Me.CkRettaAmbiente.AutoSize = True
        Me.CkRettaAmbiente.Enabled = False
        Me.CkRettaAmbiente.Location = New System.Drawing.Point(256, 326)
        Me.CkRettaAmbiente.Name = "CkRettaAmbiente"
        Me.CkRettaAmbiente.Size = New System.Drawing.Size(15, 14)
        Me.CkRettaAmbiente.TabIndex = 197
        Me.CkRettaAmbiente.UseVisualStyleBackColor = True
        '
        'CkMiscela
        '
        Me.CkMiscela.AutoSize = True
        Me.CkMiscela.Enabled = False
        Me.CkMiscela.Location = New System.Drawing.Point(256, 347)
        Me.CkMiscela.Name = "CkMiscela"
        Me.CkMiscela.Size = New System.Drawing.Size(15, 14)
        Me.CkMiscela.TabIndex = 198
        Me.CkMiscela.UseVisualStyleBackColor = True
        '
        'CkRettaEsecizio
        '
        Me.CkRettaEsecizio.AutoSize = True
        Me.CkRettaEsecizio.Enabled = False
        Me.CkRettaEsecizio.Location = New System.Drawing.Point(256, 368)
        Me.CkRettaEsecizio.Name = "CkRettaEsecizio"
        Me.CkRettaEsecizio.Size = New System.Drawing.Size(15, 14)
        Me.CkRettaEsecizio.TabIndex = 199
        Me.CkRettaEsecizio.UseVisualStyleBackColor = True
        '
        'CmdElimina
        '
        Me.CmdElimina.BackColor = System.Drawing.SystemColors.Control
        Me.CmdElimina.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdElimina.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdElimina.ForeColor = System.Drawing.Color.Black
        Me.CmdElimina.Location = New System.Drawing.Point(251, 556)
        Me.CmdElimina.Margin = New System.Windows.Forms.Padding(10, 8, 10, 8)
        Me.CmdElimina.Name = "CmdElimina"
        Me.CmdElimina.Size = New System.Drawing.Size(238, 25)
        Me.CmdElimina.TabIndex = 200
        Me.CmdElimina.Text = "Elimina"
        Me.CmdElimina.UseVisualStyleBackColor = False
        '
        'EtiMessaggio
        '
        Me.EtiMessaggio.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.EtiMessaggio.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiMessaggio.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.EtiMessaggio.Location = New System.Drawing.Point(0, 588)
        Me.EtiMessaggio.Name = "EtiMessaggio"
        Me.EtiMessaggio.Size = New System.Drawing.Size(501, 20)
        Me.EtiMessaggio.TabIndex = 201
        Me.EtiMessaggio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FrmTrattamentiLavoro_Scelta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(501, 633)
        Me.Controls.Add(Me.EtiMessaggio)
        Me.Controls.Add(Me.CmdElimina)
        Me.Controls.Add(Me.CkRettaEsecizio)
        Me.Controls.Add(Me.CkMiscela)
        Me.Controls.Add(Me.CkRettaAmbiente)
        Me.Controls.Add(Me.EtiMescolamentoAdiabatico)
        Me.Controls.Add(Me.EtiRettaEsercizio)
        Me.Controls.Add(Me.EtiRettaAmbiente)
        Me.Controls.Add(Me.BarraStato_Trattamento)
        Me.Controls.Add(Me.TxtTemperaturaIm)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GrdTrasformazione)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.CmdAggiunge)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "FrmTrattamentiLavoro_Scelta"
        Me.Text = "FrmTrattamentiLavoro_Scelta"
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.GrdTrasformazione, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Codice_Progetto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Codice_Zona, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TempInt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.URInt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TempEst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UREst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Temp_Batt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Fatt_ByPass, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents OpzRaffreddamento_TitoloCostante As System.Windows.Forms.RadioButton
    Friend WithEvents OpzMiscela As System.Windows.Forms.RadioButton
    Friend WithEvents OpzRiscaldamento_TitoloCostante As System.Windows.Forms.RadioButton
    Friend WithEvents OpzRaffreddamento_Deumidificazione As System.Windows.Forms.RadioButton
    Friend WithEvents OpzUmdifica_Saturazione_Adiabatica As System.Windows.Forms.RadioButton
    Friend WithEvents OpzUmidificazione_Acqua_Liquida As System.Windows.Forms.RadioButton
    Friend WithEvents OpzUmidicazione_Iniezione_Vapore As System.Windows.Forms.RadioButton
    Friend WithEvents CmdAggiunge As System.Windows.Forms.Button
    Private WithEvents Panel1 As System.Windows.Forms.Panel
    Private WithEvents CmdChiudi As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GrdTrasformazione As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents EtiNumeroRicambioAriaEsterna_Zona As System.Windows.Forms.Label
    Friend WithEvents EtiPortataRicambioAria_Zona As System.Windows.Forms.Label
    Friend WithEvents EtiVolumeAmbiente_Zona As System.Windows.Forms.Label
    Friend WithEvents EtiSuperficie_Zona As System.Windows.Forms.Label
    Friend WithEvents EtiPotenzaSensibile_Zona As System.Windows.Forms.Label
    Friend WithEvents EtiPotenzalatente_Zona As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents EtiDescrizioneZona As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents EtiPotenzaTotale_Zona As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents EtiFattoreTermico_Zona As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents EtiDescrizioneProgetto As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Descrizione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CmdCalcola As System.Windows.Forms.Button
    Friend WithEvents CmdPuntiAmbiente As System.Windows.Forms.Button
    Friend WithEvents TxtTemperaturaIm As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents BarraStato_Trattamento As System.Windows.Forms.StatusBar
    Friend WithEvents Codice_Progetto As System.Windows.Forms.StatusBarPanel
    Friend WithEvents Codice_Zona As System.Windows.Forms.StatusBarPanel
    Private WithEvents TempInt As System.Windows.Forms.StatusBarPanel
    Friend WithEvents TempEst As System.Windows.Forms.StatusBarPanel
    Friend WithEvents URInt As System.Windows.Forms.StatusBarPanel
    Friend WithEvents UREst As System.Windows.Forms.StatusBarPanel
    Friend WithEvents Temp_Batt As System.Windows.Forms.StatusBarPanel
    Private WithEvents Fatt_ByPass As System.Windows.Forms.StatusBarPanel
    Friend WithEvents CmbUM_PortataRicambioAria_Zona As System.Windows.Forms.ComboBox
    Friend WithEvents EtiRettaAmbiente As System.Windows.Forms.Label
    Friend WithEvents EtiRettaEsercizio As System.Windows.Forms.Label
    Friend WithEvents EtiMescolamentoAdiabatico As System.Windows.Forms.Label
    Friend WithEvents CkRettaAmbiente As System.Windows.Forms.CheckBox
    Friend WithEvents CkMiscela As System.Windows.Forms.CheckBox
    Friend WithEvents CkRettaEsecizio As System.Windows.Forms.CheckBox
    Friend WithEvents EtiPortataTotaleAria As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents EtiTemperaturaImmissione As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents EtiUnitaPortataTotale As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents OpzUmidità_relativa_costante As System.Windows.Forms.RadioButton
    Friend WithEvents CmdElimina As System.Windows.Forms.Button
    Friend WithEvents EtiMessaggio As System.Windows.Forms.Label

End Class
