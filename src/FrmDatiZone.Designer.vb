<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDatiZone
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CmdScegli = New System.Windows.Forms.Button()
        Me.CmdElimina = New System.Windows.Forms.Button()
        Me.CmdChiudi = New System.Windows.Forms.Button()
        Me.CmdMemorizza = New System.Windows.Forms.Button()
        Me.CmdNuovo = New System.Windows.Forms.Button()
        Me.TtpZone = New System.Windows.Forms.ToolTip(Me.components)
        Me.EtiCodiceZona = New System.Windows.Forms.Label()
        Me.EtiDescrizioneProgetto = New System.Windows.Forms.Label()
        Me.EtiCodiceProgetto = New System.Windows.Forms.Label()
        Me.CmdCalcolaPunto1 = New System.Windows.Forms.Button()
        Me.TxtUREsternaEstate = New System.Windows.Forms.TextBox()
        Me.TxtTemperaturaEsternaEstate = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.EtiUM_ur1 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtUREsternaInverno = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtTemperaturaEsternaInverno = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtDescrizione = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.EtiDescrizioneCategoria = New System.Windows.Forms.Label()
        Me.CmbCategoriaEdifici = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LstZoneTermiche = New System.Windows.Forms.ListBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.CmdScegli)
        Me.Panel1.Controls.Add(Me.CmdElimina)
        Me.Panel1.Controls.Add(Me.CmdChiudi)
        Me.Panel1.Controls.Add(Me.CmdMemorizza)
        Me.Panel1.Controls.Add(Me.CmdNuovo)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(524, 30)
        Me.Panel1.TabIndex = 1
        '
        'CmdScegli
        '
        Me.CmdScegli.BackColor = System.Drawing.SystemColors.Control
        Me.CmdScegli.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdScegli.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmdScegli.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdScegli.ForeColor = System.Drawing.Color.Black
        Me.CmdScegli.Location = New System.Drawing.Point(262, 0)
        Me.CmdScegli.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmdScegli.Name = "CmdScegli"
        Me.CmdScegli.Size = New System.Drawing.Size(80, 28)
        Me.CmdScegli.TabIndex = 5
        Me.CmdScegli.Text = "Scegli"
        Me.CmdScegli.UseVisualStyleBackColor = False
        '
        'CmdElimina
        '
        Me.CmdElimina.BackColor = System.Drawing.SystemColors.Control
        Me.CmdElimina.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdElimina.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmdElimina.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdElimina.ForeColor = System.Drawing.Color.Black
        Me.CmdElimina.Location = New System.Drawing.Point(182, 0)
        Me.CmdElimina.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmdElimina.Name = "CmdElimina"
        Me.CmdElimina.Size = New System.Drawing.Size(80, 28)
        Me.CmdElimina.TabIndex = 3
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
        Me.CmdChiudi.Location = New System.Drawing.Point(442, 0)
        Me.CmdChiudi.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmdChiudi.Name = "CmdChiudi"
        Me.CmdChiudi.Size = New System.Drawing.Size(80, 28)
        Me.CmdChiudi.TabIndex = 2
        Me.CmdChiudi.Text = "Chiudi"
        Me.CmdChiudi.UseVisualStyleBackColor = False
        '
        'CmdMemorizza
        '
        Me.CmdMemorizza.BackColor = System.Drawing.SystemColors.Control
        Me.CmdMemorizza.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdMemorizza.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmdMemorizza.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdMemorizza.ForeColor = System.Drawing.Color.Black
        Me.CmdMemorizza.Location = New System.Drawing.Point(80, 0)
        Me.CmdMemorizza.Margin = New System.Windows.Forms.Padding(10, 8, 10, 8)
        Me.CmdMemorizza.Name = "CmdMemorizza"
        Me.CmdMemorizza.Size = New System.Drawing.Size(102, 28)
        Me.CmdMemorizza.TabIndex = 6
        Me.CmdMemorizza.Text = "Memorizza"
        Me.CmdMemorizza.UseVisualStyleBackColor = False
        '
        'CmdNuovo
        '
        Me.CmdNuovo.BackColor = System.Drawing.SystemColors.Control
        Me.CmdNuovo.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdNuovo.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmdNuovo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdNuovo.ForeColor = System.Drawing.Color.Black
        Me.CmdNuovo.Location = New System.Drawing.Point(0, 0)
        Me.CmdNuovo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmdNuovo.Name = "CmdNuovo"
        Me.CmdNuovo.Size = New System.Drawing.Size(80, 28)
        Me.CmdNuovo.TabIndex = 1
        Me.CmdNuovo.Text = "Nuovo"
        Me.CmdNuovo.UseVisualStyleBackColor = False
        '
        'EtiCodiceZona
        '
        Me.EtiCodiceZona.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiCodiceZona.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiCodiceZona.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiCodiceZona.ForeColor = System.Drawing.Color.Blue
        Me.EtiCodiceZona.Location = New System.Drawing.Point(101, 20)
        Me.EtiCodiceZona.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.EtiCodiceZona.Name = "EtiCodiceZona"
        Me.EtiCodiceZona.Size = New System.Drawing.Size(69, 19)
        Me.EtiCodiceZona.TabIndex = 152
        Me.EtiCodiceZona.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TtpZone.SetToolTip(Me.EtiCodiceZona, "Codice Progetto")
        '
        'EtiDescrizioneProgetto
        '
        Me.EtiDescrizioneProgetto.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiDescrizioneProgetto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiDescrizioneProgetto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiDescrizioneProgetto.ForeColor = System.Drawing.Color.Blue
        Me.EtiDescrizioneProgetto.Location = New System.Drawing.Point(106, 61)
        Me.EtiDescrizioneProgetto.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.EtiDescrizioneProgetto.Name = "EtiDescrizioneProgetto"
        Me.EtiDescrizioneProgetto.Size = New System.Drawing.Size(396, 19)
        Me.EtiDescrizioneProgetto.TabIndex = 160
        Me.EtiDescrizioneProgetto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TtpZone.SetToolTip(Me.EtiDescrizioneProgetto, "Codice Progetto")
        '
        'EtiCodiceProgetto
        '
        Me.EtiCodiceProgetto.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiCodiceProgetto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiCodiceProgetto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiCodiceProgetto.ForeColor = System.Drawing.Color.Blue
        Me.EtiCodiceProgetto.Location = New System.Drawing.Point(106, 37)
        Me.EtiCodiceProgetto.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.EtiCodiceProgetto.Name = "EtiCodiceProgetto"
        Me.EtiCodiceProgetto.Size = New System.Drawing.Size(109, 19)
        Me.EtiCodiceProgetto.TabIndex = 163
        Me.EtiCodiceProgetto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TtpZone.SetToolTip(Me.EtiCodiceProgetto, "Codice Progetto")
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
        'TxtUREsternaEstate
        '
        Me.TxtUREsternaEstate.Location = New System.Drawing.Point(141, 74)
        Me.TxtUREsternaEstate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtUREsternaEstate.MaxLength = 4
        Me.TxtUREsternaEstate.Name = "TxtUREsternaEstate"
        Me.TxtUREsternaEstate.Size = New System.Drawing.Size(47, 20)
        Me.TxtUREsternaEstate.TabIndex = 2
        Me.TxtUREsternaEstate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTemperaturaEsternaEstate
        '
        Me.TxtTemperaturaEsternaEstate.Location = New System.Drawing.Point(141, 52)
        Me.TxtTemperaturaEsternaEstate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtTemperaturaEsternaEstate.MaxLength = 5
        Me.TxtTemperaturaEsternaEstate.Name = "TxtTemperaturaEsternaEstate"
        Me.TxtTemperaturaEsternaEstate.Size = New System.Drawing.Size(47, 20)
        Me.TxtTemperaturaEsternaEstate.TabIndex = 1
        Me.TxtTemperaturaEsternaEstate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.TxtUREsternaInverno)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.TxtTemperaturaEsternaInverno)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.CmdCalcolaPunto1)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.TxtUREsternaEstate)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.TxtTemperaturaEsternaEstate)
        Me.GroupBox2.Controls.Add(Me.EtiUM_ur1)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Location = New System.Drawing.Point(9, 332)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(503, 110)
        Me.GroupBox2.TabIndex = 158
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Dati Aria Ambiente Interno"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(282, 57)
        Me.Label4.Margin = New System.Windows.Forms.Padding(0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(98, 15)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "Temperatura  Te"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtUREsternaInverno
        '
        Me.TxtUREsternaInverno.Location = New System.Drawing.Point(405, 75)
        Me.TxtUREsternaInverno.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtUREsternaInverno.MaxLength = 4
        Me.TxtUREsternaInverno.Name = "TxtUREsternaInverno"
        Me.TxtUREsternaInverno.Size = New System.Drawing.Size(47, 20)
        Me.TxtUREsternaInverno.TabIndex = 20
        Me.TxtUREsternaInverno.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(466, 56)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(26, 15)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "[°C]"
        '
        'TxtTemperaturaEsternaInverno
        '
        Me.TxtTemperaturaEsternaInverno.Location = New System.Drawing.Point(405, 53)
        Me.TxtTemperaturaEsternaInverno.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtTemperaturaEsternaInverno.MaxLength = 5
        Me.TxtTemperaturaEsternaInverno.Name = "TxtTemperaturaEsternaInverno"
        Me.TxtTemperaturaEsternaInverno.Size = New System.Drawing.Size(47, 20)
        Me.TxtTemperaturaEsternaInverno.TabIndex = 19
        Me.TxtTemperaturaEsternaInverno.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(470, 79)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(18, 15)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "%"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(282, 80)
        Me.Label8.Margin = New System.Windows.Forms.Padding(0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(103, 15)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "Umid. Relat. URe"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(299, 26)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 15)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Inverno"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(18, 26)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 15)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Estate"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDescrizione
        '
        Me.TxtDescrizione.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescrizione.Location = New System.Drawing.Point(101, 49)
        Me.TxtDescrizione.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtDescrizione.MaxLength = 70
        Me.TxtDescrizione.Multiline = True
        Me.TxtDescrizione.Name = "TxtDescrizione"
        Me.TxtDescrizione.Size = New System.Drawing.Size(396, 23)
        Me.TxtDescrizione.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(7, 52)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 17)
        Me.Label3.TabIndex = 33
        Me.Label3.Text = "Descrizione"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.EtiDescrizioneCategoria)
        Me.GroupBox1.Controls.Add(Me.CmbCategoriaEdifici)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.EtiCodiceZona)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.TxtDescrizione)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Location = New System.Drawing.Point(9, 148)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(503, 178)
        Me.GroupBox1.TabIndex = 157
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Dati Generali"
        '
        'EtiDescrizioneCategoria
        '
        Me.EtiDescrizioneCategoria.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiDescrizioneCategoria.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiDescrizioneCategoria.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiDescrizioneCategoria.Location = New System.Drawing.Point(101, 103)
        Me.EtiDescrizioneCategoria.Name = "EtiDescrizioneCategoria"
        Me.EtiDescrizioneCategoria.Size = New System.Drawing.Size(387, 68)
        Me.EtiDescrizioneCategoria.TabIndex = 157
        Me.EtiDescrizioneCategoria.Text = "Label12"
        '
        'CmbCategoriaEdifici
        '
        Me.CmbCategoriaEdifici.FormattingEnabled = True
        Me.CmbCategoriaEdifici.Location = New System.Drawing.Point(101, 79)
        Me.CmbCategoriaEdifici.Name = "CmbCategoriaEdifici"
        Me.CmbCategoriaEdifici.Size = New System.Drawing.Size(105, 21)
        Me.CmbCategoriaEdifici.TabIndex = 156
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(7, 79)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(77, 17)
        Me.Label6.TabIndex = 154
        Me.Label6.Text = "Categoria"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(7, 22)
        Me.Label11.Margin = New System.Windows.Forms.Padding(0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(45, 15)
        Me.Label11.TabIndex = 153
        Me.Label11.Text = "Codice"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LstZoneTermiche
        '
        Me.LstZoneTermiche.BackColor = System.Drawing.SystemColors.Info
        Me.LstZoneTermiche.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LstZoneTermiche.FormattingEnabled = True
        Me.LstZoneTermiche.ItemHeight = 15
        Me.LstZoneTermiche.Location = New System.Drawing.Point(107, 86)
        Me.LstZoneTermiche.Name = "LstZoneTermiche"
        Me.LstZoneTermiche.Size = New System.Drawing.Size(396, 49)
        Me.LstZoneTermiche.TabIndex = 159
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(27, 37)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(77, 19)
        Me.Label9.TabIndex = 161
        Me.Label9.Text = "Progetto"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(23, 102)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(77, 17)
        Me.Label10.TabIndex = 162
        Me.Label10.Text = "Zone"
        '
        'FrmDatiZone
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(524, 445)
        Me.Controls.Add(Me.EtiCodiceProgetto)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.EtiDescrizioneProgetto)
        Me.Controls.Add(Me.LstZoneTermiche)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FrmDatiZone"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Zone"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents Panel1 As System.Windows.Forms.Panel
    Private WithEvents CmdScegli As System.Windows.Forms.Button
    Private WithEvents CmdElimina As System.Windows.Forms.Button
    Private WithEvents CmdNuovo As System.Windows.Forms.Button
    Private WithEvents CmdChiudi As System.Windows.Forms.Button
    Friend WithEvents TtpZone As System.Windows.Forms.ToolTip
    Friend WithEvents CmdCalcolaPunto1 As System.Windows.Forms.Button
    Friend WithEvents TxtUREsternaEstate As System.Windows.Forms.TextBox
    Friend WithEvents TxtTemperaturaEsternaEstate As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents EtiUM_ur1 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtUREsternaInverno As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtTemperaturaEsternaInverno As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtDescrizione As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LstZoneTermiche As System.Windows.Forms.ListBox
    Friend WithEvents CmdMemorizza As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents EtiCodiceZona As System.Windows.Forms.Label
    Friend WithEvents EtiDescrizioneProgetto As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CmbCategoriaEdifici As System.Windows.Forms.ComboBox
    Friend WithEvents EtiDescrizioneCategoria As System.Windows.Forms.Label
    Friend WithEvents EtiCodiceProgetto As System.Windows.Forms.Label

End Class
