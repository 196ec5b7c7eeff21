<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDatiProgetto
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
    'Non modificare nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CmdDatiProva = New System.Windows.Forms.Button()
        Me.CmdMemorizza = New System.Windows.Forms.Button()
        Me.CmdChiudi = New System.Windows.Forms.Button()
        Me.TxtDescrizione = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtDescrizioneEstesa = New System.Windows.Forms.RichTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtComune = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtQuota = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtPogettista = New System.Windows.Forms.TextBox()
        Me.TxtCommittente = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.CmbZonaClimatica = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtUREsternaInverno = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtTemperaturaEsternaInverno = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.CmdCalcolaPunto1 = New System.Windows.Forms.Button()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TxtUREsternaEstate = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TxtTemperaturaEsternaEstate = New System.Windows.Forms.TextBox()
        Me.EtiUM_ur1 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.CmdDatiProva)
        Me.Panel1.Controls.Add(Me.CmdMemorizza)
        Me.Panel1.Controls.Add(Me.CmdChiudi)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(521, 33)
        Me.Panel1.TabIndex = 31
        '
        'CmdDatiProva
        '
        Me.CmdDatiProva.BackColor = System.Drawing.SystemColors.Control
        Me.CmdDatiProva.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdDatiProva.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmdDatiProva.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdDatiProva.ForeColor = System.Drawing.Color.Black
        Me.CmdDatiProva.Location = New System.Drawing.Point(102, 0)
        Me.CmdDatiProva.Margin = New System.Windows.Forms.Padding(10, 8, 10, 8)
        Me.CmdDatiProva.Name = "CmdDatiProva"
        Me.CmdDatiProva.Size = New System.Drawing.Size(102, 31)
        Me.CmdDatiProva.TabIndex = 3
        Me.CmdDatiProva.Text = "Dati Prova"
        Me.CmdDatiProva.UseVisualStyleBackColor = False
        '
        'CmdMemorizza
        '
        Me.CmdMemorizza.BackColor = System.Drawing.SystemColors.Control
        Me.CmdMemorizza.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdMemorizza.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmdMemorizza.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdMemorizza.ForeColor = System.Drawing.Color.Black
        Me.CmdMemorizza.Location = New System.Drawing.Point(0, 0)
        Me.CmdMemorizza.Margin = New System.Windows.Forms.Padding(10, 8, 10, 8)
        Me.CmdMemorizza.Name = "CmdMemorizza"
        Me.CmdMemorizza.Size = New System.Drawing.Size(102, 31)
        Me.CmdMemorizza.TabIndex = 1
        Me.CmdMemorizza.Text = "Memorizza"
        Me.CmdMemorizza.UseVisualStyleBackColor = False
        '
        'CmdChiudi
        '
        Me.CmdChiudi.BackColor = System.Drawing.SystemColors.Control
        Me.CmdChiudi.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdChiudi.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.CmdChiudi.Dock = System.Windows.Forms.DockStyle.Right
        Me.CmdChiudi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdChiudi.ForeColor = System.Drawing.Color.Black
        Me.CmdChiudi.Location = New System.Drawing.Point(417, 0)
        Me.CmdChiudi.Margin = New System.Windows.Forms.Padding(10, 8, 10, 8)
        Me.CmdChiudi.Name = "CmdChiudi"
        Me.CmdChiudi.Size = New System.Drawing.Size(102, 31)
        Me.CmdChiudi.TabIndex = 2
        Me.CmdChiudi.Text = "Chiudi"
        Me.CmdChiudi.UseVisualStyleBackColor = False
        '
        'TxtDescrizione
        '
        Me.TxtDescrizione.Location = New System.Drawing.Point(85, 20)
        Me.TxtDescrizione.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtDescrizione.MaxLength = 70
        Me.TxtDescrizione.Multiline = True
        Me.TxtDescrizione.Name = "TxtDescrizione"
        Me.TxtDescrizione.Size = New System.Drawing.Size(402, 20)
        Me.TxtDescrizione.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(7, 22)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 17)
        Me.Label3.TabIndex = 33
        Me.Label3.Text = "Descrizione"
        '
        'TxtDescrizioneEstesa
        '
        Me.TxtDescrizioneEstesa.Location = New System.Drawing.Point(85, 95)
        Me.TxtDescrizioneEstesa.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtDescrizioneEstesa.MaxLength = 400
        Me.TxtDescrizioneEstesa.Name = "TxtDescrizioneEstesa"
        Me.TxtDescrizioneEstesa.Size = New System.Drawing.Size(402, 88)
        Me.TxtDescrizioneEstesa.TabIndex = 3
        Me.TxtDescrizioneEstesa.Text = ""
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 47)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 17)
        Me.Label1.TabIndex = 35
        Me.Label1.Text = "Committente"
        '
        'TxtComune
        '
        Me.TxtComune.Location = New System.Drawing.Point(85, 26)
        Me.TxtComune.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtComune.MaxLength = 400
        Me.TxtComune.Name = "TxtComune"
        Me.TxtComune.Size = New System.Drawing.Size(402, 21)
        Me.TxtComune.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(7, 26)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 17)
        Me.Label2.TabIndex = 37
        Me.Label2.Text = "Comune"
        '
        'TxtQuota
        '
        Me.TxtQuota.Location = New System.Drawing.Point(85, 52)
        Me.TxtQuota.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtQuota.MaxLength = 400
        Me.TxtQuota.Name = "TxtQuota"
        Me.TxtQuota.Size = New System.Drawing.Size(61, 21)
        Me.TxtQuota.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(7, 54)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 17)
        Me.Label4.TabIndex = 39
        Me.Label4.Text = "Quota"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.TxtPogettista)
        Me.GroupBox1.Controls.Add(Me.TxtCommittente)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.TxtDescrizione)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TxtDescrizioneEstesa)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Location = New System.Drawing.Point(12, 43)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(497, 192)
        Me.GroupBox1.TabIndex = 41
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Dati Generali"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(7, 95)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(77, 34)
        Me.Label6.TabIndex = 39
        Me.Label6.Text = "Descrizione" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "     Estesa"
        '
        'TxtPogettista
        '
        Me.TxtPogettista.Location = New System.Drawing.Point(85, 70)
        Me.TxtPogettista.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtPogettista.MaxLength = 70
        Me.TxtPogettista.Multiline = True
        Me.TxtPogettista.Name = "TxtPogettista"
        Me.TxtPogettista.Size = New System.Drawing.Size(402, 20)
        Me.TxtPogettista.TabIndex = 2
        '
        'TxtCommittente
        '
        Me.TxtCommittente.Location = New System.Drawing.Point(85, 45)
        Me.TxtCommittente.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCommittente.MaxLength = 70
        Me.TxtCommittente.Multiline = True
        Me.TxtCommittente.Name = "TxtCommittente"
        Me.TxtCommittente.Size = New System.Drawing.Size(402, 20)
        Me.TxtCommittente.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(7, 72)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 17)
        Me.Label5.TabIndex = 36
        Me.Label5.Text = "Progettista"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CmbZonaClimatica)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.TxtQuota)
        Me.GroupBox2.Controls.Add(Me.TxtComune)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 240)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(497, 87)
        Me.GroupBox2.TabIndex = 42
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Dati Località"
        '
        'CmbZonaClimatica
        '
        Me.CmbZonaClimatica.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbZonaClimatica.FormattingEnabled = True
        Me.CmbZonaClimatica.Location = New System.Drawing.Point(303, 51)
        Me.CmbZonaClimatica.Name = "CmbZonaClimatica"
        Me.CmbZonaClimatica.Size = New System.Drawing.Size(61, 23)
        Me.CmbZonaClimatica.TabIndex = 42
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(200, 54)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(97, 17)
        Me.Label7.TabIndex = 41
        Me.Label7.Text = "Zona Climatica"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.TxtUREsternaInverno)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.TxtTemperaturaEsternaInverno)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.CmdCalcolaPunto1)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.TxtUREsternaEstate)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.TxtTemperaturaEsternaEstate)
        Me.GroupBox3.Controls.Add(Me.EtiUM_ur1)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 333)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(497, 110)
        Me.GroupBox3.TabIndex = 159
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Dati Aria Ambiente Esterno"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(264, 57)
        Me.Label8.Margin = New System.Windows.Forms.Padding(0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(98, 15)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "Temperatura  Te"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtUREsternaInverno
        '
        Me.TxtUREsternaInverno.Location = New System.Drawing.Point(387, 75)
        Me.TxtUREsternaInverno.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtUREsternaInverno.MaxLength = 4
        Me.TxtUREsternaInverno.Name = "TxtUREsternaInverno"
        Me.TxtUREsternaInverno.Size = New System.Drawing.Size(47, 21)
        Me.TxtUREsternaInverno.TabIndex = 20
        Me.TxtUREsternaInverno.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(448, 56)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(26, 15)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "[°C]"
        '
        'TxtTemperaturaEsternaInverno
        '
        Me.TxtTemperaturaEsternaInverno.Location = New System.Drawing.Point(387, 53)
        Me.TxtTemperaturaEsternaInverno.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtTemperaturaEsternaInverno.MaxLength = 5
        Me.TxtTemperaturaEsternaInverno.Name = "TxtTemperaturaEsternaInverno"
        Me.TxtTemperaturaEsternaInverno.Size = New System.Drawing.Size(47, 21)
        Me.TxtTemperaturaEsternaInverno.TabIndex = 19
        Me.TxtTemperaturaEsternaInverno.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(452, 79)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(18, 15)
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "%"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(264, 80)
        Me.Label11.Margin = New System.Windows.Forms.Padding(0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(103, 15)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "Umid. Relat. URe"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(264, 26)
        Me.Label12.Margin = New System.Windows.Forms.Padding(0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(47, 15)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "Inverno"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(18, 26)
        Me.Label13.Margin = New System.Windows.Forms.Padding(0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(41, 15)
        Me.Label13.TabIndex = 17
        Me.Label13.Text = "Estate"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdCalcolaPunto1
        '
        Me.CmdCalcolaPunto1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CmdCalcolaPunto1.Location = New System.Drawing.Point(472, 9)
        Me.CmdCalcolaPunto1.Name = "CmdCalcolaPunto1"
        Me.CmdCalcolaPunto1.Size = New System.Drawing.Size(22, 26)
        Me.CmdCalcolaPunto1.TabIndex = 5
        Me.CmdCalcolaPunto1.TabStop = False
        Me.CmdCalcolaPunto1.Text = "C"
        Me.CmdCalcolaPunto1.UseVisualStyleBackColor = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(18, 56)
        Me.Label23.Margin = New System.Windows.Forms.Padding(0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(98, 15)
        Me.Label23.TabIndex = 13
        Me.Label23.Text = "Temperatura  Te"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtUREsternaEstate
        '
        Me.TxtUREsternaEstate.Location = New System.Drawing.Point(141, 74)
        Me.TxtUREsternaEstate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtUREsternaEstate.MaxLength = 4
        Me.TxtUREsternaEstate.Name = "TxtUREsternaEstate"
        Me.TxtUREsternaEstate.Size = New System.Drawing.Size(47, 21)
        Me.TxtUREsternaEstate.TabIndex = 2
        Me.TxtUREsternaEstate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(202, 55)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(26, 15)
        Me.Label26.TabIndex = 15
        Me.Label26.Text = "[°C]"
        '
        'TxtTemperaturaEsternaEstate
        '
        Me.TxtTemperaturaEsternaEstate.Location = New System.Drawing.Point(141, 52)
        Me.TxtTemperaturaEsternaEstate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtTemperaturaEsternaEstate.MaxLength = 5
        Me.TxtTemperaturaEsternaEstate.Name = "TxtTemperaturaEsternaEstate"
        Me.TxtTemperaturaEsternaEstate.Size = New System.Drawing.Size(47, 21)
        Me.TxtTemperaturaEsternaEstate.TabIndex = 1
        Me.TxtTemperaturaEsternaEstate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'EtiUM_ur1
        '
        Me.EtiUM_ur1.AutoSize = True
        Me.EtiUM_ur1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiUM_ur1.Location = New System.Drawing.Point(206, 78)
        Me.EtiUM_ur1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.EtiUM_ur1.Name = "EtiUM_ur1"
        Me.EtiUM_ur1.Size = New System.Drawing.Size(18, 15)
        Me.EtiUM_ur1.TabIndex = 16
        Me.EtiUM_ur1.Text = "%"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(18, 79)
        Me.Label25.Margin = New System.Windows.Forms.Padding(0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(103, 15)
        Me.Label25.TabIndex = 14
        Me.Label25.Text = "Umid. Relat. URe"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FrmDatiProgetto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(521, 449)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmDatiProgetto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dati Progetto"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CmdMemorizza As System.Windows.Forms.Button
    Private WithEvents CmdChiudi As System.Windows.Forms.Button
    Friend WithEvents TxtDescrizione As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtDescrizioneEstesa As System.Windows.Forms.RichTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtComune As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtQuota As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxtPogettista As System.Windows.Forms.TextBox
    Friend WithEvents TxtCommittente As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents CmbZonaClimatica As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CmdDatiProva As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtUREsternaInverno As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TxtTemperaturaEsternaInverno As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents CmdCalcolaPunto1 As System.Windows.Forms.Button
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TxtUREsternaEstate As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TxtTemperaturaEsternaEstate As System.Windows.Forms.TextBox
    Friend WithEvents EtiUM_ur1 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
End Class
