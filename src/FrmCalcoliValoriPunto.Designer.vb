<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCalcoliValoriPunto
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
    'Non modificarla all'interno dell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Label3 = New System.Windows.Forms.Label
        Me.EtiT_sa = New System.Windows.Forms.Label
        Me.EtiV_s = New System.Windows.Forms.Label
        Me.EtiUR = New System.Windows.Forms.Label
        Me.EtiH = New System.Windows.Forms.Label
        Me.EtiX = New System.Windows.Forms.Label
        Me.EtiT_bu = New System.Windows.Forms.Label
        Me.EtiT_bs = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.EtiT_ds = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.EtiV1 = New System.Windows.Forms.Label
        Me.EtiV2 = New System.Windows.Forms.Label
        Me.etiprova = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.EtiUM2 = New System.Windows.Forms.Label
        Me.EtiUM1 = New System.Windows.Forms.Label
        Me.EtiPressAtm = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.EtiPvSat = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.EtiPv = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.CmdAzzeraPunti = New System.Windows.Forms.Button
        Me.CmdChiudi = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.CmdNuovo = New System.Windows.Forms.Button
        Me.CmdSalva = New System.Windows.Forms.Button
        Me.CmdCalcola = New System.Windows.Forms.Button
        Me.CkLinee = New System.Windows.Forms.CheckBox
        Me.CkGrafico = New System.Windows.Forms.CheckBox
        Me.TxtV1 = New System.Windows.Forms.TextBox
        Me.TxtV2 = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.CkEntalpiaUR = New System.Windows.Forms.RadioButton
        Me.CkTitoloUR = New System.Windows.Forms.RadioButton
        Me.CkTitoloTBU = New System.Windows.Forms.RadioButton
        Me.EtiLegenda = New System.Windows.Forms.Label
        Me.CkTBS_TBU = New System.Windows.Forms.RadioButton
        Me.CkTemperaturaUmidita = New System.Windows.Forms.RadioButton
        Me.CkTemperaturaEntalpia = New System.Windows.Forms.RadioButton
        Me.CkTitoloEntalpia = New System.Windows.Forms.RadioButton
        Me.CkTemperaturaTitolo = New System.Windows.Forms.RadioButton
        Me.NuUP = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.NUQuota = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.BarraStato = New System.Windows.Forms.StatusBar
        Me.DatoErrore = New System.Windows.Forms.StatusBarPanel
        Me.Tipo = New System.Windows.Forms.StatusBarPanel
        Me.Quota = New System.Windows.Forms.StatusBarPanel
        Me.Codice_Punto = New System.Windows.Forms.StatusBarPanel
        Me.CkScriveValoriPunto = New System.Windows.Forms.CheckBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.CmdScegli = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.NuUP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUQuota, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.DatoErrore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tipo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Quota, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Codice_Punto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(19, 258)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 16)
        Me.Label3.TabIndex = 45
        Me.Label3.Text = "t_ru"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label3, "Temperatura di rugiada")
        '
        'EtiT_sa
        '
        Me.EtiT_sa.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiT_sa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiT_sa.Location = New System.Drawing.Point(76, 219)
        Me.EtiT_sa.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.EtiT_sa.Name = "EtiT_sa"
        Me.EtiT_sa.Size = New System.Drawing.Size(66, 24)
        Me.EtiT_sa.TabIndex = 44
        Me.EtiT_sa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.EtiT_sa, "Temperatura saturazione adiabatica")
        '
        'EtiV_s
        '
        Me.EtiV_s.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiV_s.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiV_s.Location = New System.Drawing.Point(76, 184)
        Me.EtiV_s.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.EtiV_s.Name = "EtiV_s"
        Me.EtiV_s.Size = New System.Drawing.Size(66, 24)
        Me.EtiV_s.TabIndex = 43
        Me.EtiV_s.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.EtiV_s, "Volume specifico")
        '
        'EtiUR
        '
        Me.EtiUR.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiUR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiUR.Location = New System.Drawing.Point(76, 149)
        Me.EtiUR.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.EtiUR.Name = "EtiUR"
        Me.EtiUR.Size = New System.Drawing.Size(66, 24)
        Me.EtiUR.TabIndex = 42
        Me.EtiUR.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.EtiUR, "Umidità relativa")
        '
        'EtiH
        '
        Me.EtiH.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiH.Location = New System.Drawing.Point(76, 114)
        Me.EtiH.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.EtiH.Name = "EtiH"
        Me.EtiH.Size = New System.Drawing.Size(66, 24)
        Me.EtiH.TabIndex = 41
        Me.EtiH.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.EtiH, "Entalpia")
        '
        'EtiX
        '
        Me.EtiX.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiX.Location = New System.Drawing.Point(76, 79)
        Me.EtiX.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.EtiX.Name = "EtiX"
        Me.EtiX.Size = New System.Drawing.Size(66, 24)
        Me.EtiX.TabIndex = 40
        Me.EtiX.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.EtiX, "Titolo")
        '
        'EtiT_bu
        '
        Me.EtiT_bu.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiT_bu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiT_bu.Location = New System.Drawing.Point(76, 44)
        Me.EtiT_bu.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.EtiT_bu.Name = "EtiT_bu"
        Me.EtiT_bu.Size = New System.Drawing.Size(66, 24)
        Me.EtiT_bu.TabIndex = 39
        Me.EtiT_bu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.EtiT_bu, "Temperatura bulbo umido")
        '
        'EtiT_bs
        '
        Me.EtiT_bs.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiT_bs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiT_bs.Location = New System.Drawing.Point(76, 9)
        Me.EtiT_bs.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.EtiT_bs.Name = "EtiT_bs"
        Me.EtiT_bs.Size = New System.Drawing.Size(66, 24)
        Me.EtiT_bs.TabIndex = 38
        Me.EtiT_bs.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.EtiT_bs, "Temperatura bulbo secco")
        '
        'EtiT_ds
        '
        Me.EtiT_ds.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiT_ds.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiT_ds.Location = New System.Drawing.Point(76, 254)
        Me.EtiT_ds.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.EtiT_ds.Name = "EtiT_ds"
        Me.EtiT_ds.Size = New System.Drawing.Size(66, 24)
        Me.EtiT_ds.TabIndex = 46
        Me.EtiT_ds.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.EtiT_ds, "Temperatura di rugiada")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(15, 48)
        Me.Label9.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(37, 16)
        Me.Label9.TabIndex = 37
        Me.Label9.Text = "t_bu"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label9, "Temperatura bulbo umido")
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(36, 118)
        Me.Label7.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(16, 16)
        Me.Label7.TabIndex = 35
        Me.Label7.Text = "h"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label7, "entalpia")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(22, 153)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(30, 16)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "UR"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label6, "umidità relativa")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(20, 188)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 16)
        Me.Label5.TabIndex = 33
        Me.Label5.Text = "v_s"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label5, "volume specifico")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(15, 223)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 16)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "t_sa"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label4, "Temperatura saturazione adiabatica")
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
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(37, 83)
        Me.Label8.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(15, 16)
        Me.Label8.TabIndex = 36
        Me.Label8.Text = "x"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label8, "titolo - umidità assoluta")
        '
        'EtiV1
        '
        Me.EtiV1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiV1.Location = New System.Drawing.Point(8, 18)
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
        Me.EtiV2.Location = New System.Drawing.Point(8, 48)
        Me.EtiV2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.EtiV2.Name = "EtiV2"
        Me.EtiV2.Size = New System.Drawing.Size(53, 20)
        Me.EtiV2.TabIndex = 48
        Me.EtiV2.Text = "UR"
        Me.EtiV2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.EtiV2, "Temperatura bulbo secco")
        '
        'etiprova
        '
        Me.etiprova.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.etiprova.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.etiprova.Location = New System.Drawing.Point(543, 376)
        Me.etiprova.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.etiprova.Name = "etiprova"
        Me.etiprova.Size = New System.Drawing.Size(66, 24)
        Me.etiprova.TabIndex = 54
        Me.etiprova.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.etiprova, "Temperatura bulbo secco")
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
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.Location = New System.Drawing.Point(157, 48)
        Me.Label12.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(33, 16)
        Me.Label12.TabIndex = 56
        Me.Label12.Text = "[°C]"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label12, "Temperatura bulbo secco")
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Blue
        Me.Label13.Location = New System.Drawing.Point(157, 83)
        Me.Label13.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(49, 16)
        Me.Label13.TabIndex = 57
        Me.Label13.Text = "[g/kg]"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label13, "Temperatura bulbo secco")
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Blue
        Me.Label14.Location = New System.Drawing.Point(157, 118)
        Me.Label14.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 16)
        Me.Label14.TabIndex = 58
        Me.Label14.Text = "[kJ/kg]"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label14, "Temperatura bulbo secco")
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Blue
        Me.Label15.Location = New System.Drawing.Point(157, 153)
        Me.Label15.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(31, 16)
        Me.Label15.TabIndex = 59
        Me.Label15.Text = "[%]"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label15, "Temperatura bulbo secco")
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Blue
        Me.Label16.Location = New System.Drawing.Point(157, 223)
        Me.Label16.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(33, 16)
        Me.Label16.TabIndex = 60
        Me.Label16.Text = "[°C]"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label16, "Temperatura bulbo secco")
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Blue
        Me.Label17.Location = New System.Drawing.Point(157, 258)
        Me.Label17.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(33, 16)
        Me.Label17.TabIndex = 61
        Me.Label17.Text = "[°C]"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label17, "Temperatura bulbo secco")
        '
        'EtiUM2
        '
        Me.EtiUM2.AutoSize = True
        Me.EtiUM2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiUM2.ForeColor = System.Drawing.Color.Blue
        Me.EtiUM2.Location = New System.Drawing.Point(129, 50)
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
        Me.EtiUM1.Location = New System.Drawing.Point(129, 20)
        Me.EtiUM1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.EtiUM1.Name = "EtiUM1"
        Me.EtiUM1.Size = New System.Drawing.Size(33, 16)
        Me.EtiUM1.TabIndex = 59
        Me.EtiUM1.Text = "[°C]"
        Me.EtiUM1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.EtiUM1, "Temperatura bulbo secco")
        '
        'EtiPressAtm
        '
        Me.EtiPressAtm.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPressAtm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPressAtm.Location = New System.Drawing.Point(298, 77)
        Me.EtiPressAtm.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.EtiPressAtm.Name = "EtiPressAtm"
        Me.EtiPressAtm.Size = New System.Drawing.Size(67, 24)
        Me.EtiPressAtm.TabIndex = 65
        Me.EtiPressAtm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.EtiPressAtm, "Pressione atmosferica")
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(228, 81)
        Me.Label18.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(50, 16)
        Me.Label18.TabIndex = 66
        Me.Label18.Text = "p_atm"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label18, "Temperatura di rugiada")
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.Location = New System.Drawing.Point(380, 81)
        Me.Label10.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(37, 16)
        Me.Label10.TabIndex = 67
        Me.Label10.Text = "[Pa]"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label10, "Temperatura bulbo secco")
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Blue
        Me.Label19.Location = New System.Drawing.Point(183, 78)
        Me.Label19.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(30, 16)
        Me.Label19.TabIndex = 68
        Me.Label19.Text = "[m]"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label19, "Temperatura bulbo secco")
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Blue
        Me.Label20.Location = New System.Drawing.Point(157, 188)
        Me.Label20.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(57, 16)
        Me.Label20.TabIndex = 69
        Me.Label20.Text = "[m³/kg]"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label20, "Temperatura bulbo secco")
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(19, 293)
        Me.Label22.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(33, 16)
        Me.Label22.TabIndex = 70
        Me.Label22.Text = "pvs"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label22, "Temperatura di rugiada")
        '
        'EtiPvSat
        '
        Me.EtiPvSat.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPvSat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPvSat.Location = New System.Drawing.Point(62, 289)
        Me.EtiPvSat.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.EtiPvSat.Name = "EtiPvSat"
        Me.EtiPvSat.Size = New System.Drawing.Size(80, 24)
        Me.EtiPvSat.TabIndex = 71
        Me.EtiPvSat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.EtiPvSat, "Pressione di saturazione alla temperatura T_bs")
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(27, 328)
        Me.Label24.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(25, 16)
        Me.Label24.TabIndex = 73
        Me.Label24.Text = "pv"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label24, "Temperatura di rugiada")
        '
        'EtiPv
        '
        Me.EtiPv.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPv.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPv.Location = New System.Drawing.Point(62, 324)
        Me.EtiPv.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.EtiPv.Name = "EtiPv"
        Me.EtiPv.Size = New System.Drawing.Size(80, 24)
        Me.EtiPv.TabIndex = 74
        Me.EtiPv.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.EtiPv, "Pressione parziale vapore")
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Blue
        Me.Label21.Location = New System.Drawing.Point(157, 293)
        Me.Label21.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(37, 16)
        Me.Label21.TabIndex = 75
        Me.Label21.Text = "[Pa]"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label21, "Temperatura bulbo secco")
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Blue
        Me.Label23.Location = New System.Drawing.Point(157, 328)
        Me.Label23.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(37, 16)
        Me.Label23.TabIndex = 76
        Me.Label23.Text = "[Pa]"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label23, "Temperatura bulbo secco")
        '
        'CmdAzzeraPunti
        '
        Me.CmdAzzeraPunti.BackColor = System.Drawing.SystemColors.Control
        Me.CmdAzzeraPunti.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdAzzeraPunti.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmdAzzeraPunti.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdAzzeraPunti.ForeColor = System.Drawing.Color.Black
        Me.CmdAzzeraPunti.Location = New System.Drawing.Point(261, 0)
        Me.CmdAzzeraPunti.Margin = New System.Windows.Forms.Padding(9, 7, 9, 7)
        Me.CmdAzzeraPunti.Name = "CmdAzzeraPunti"
        Me.CmdAzzeraPunti.Size = New System.Drawing.Size(87, 27)
        Me.CmdAzzeraPunti.TabIndex = 0
        Me.CmdAzzeraPunti.Text = "Azzera Punti"
        Me.CmdAzzeraPunti.UseVisualStyleBackColor = False
        '
        'CmdChiudi
        '
        Me.CmdChiudi.BackColor = System.Drawing.SystemColors.Control
        Me.CmdChiudi.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdChiudi.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.CmdChiudi.Dock = System.Windows.Forms.DockStyle.Right
        Me.CmdChiudi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdChiudi.ForeColor = System.Drawing.Color.Black
        Me.CmdChiudi.Location = New System.Drawing.Point(381, 0)
        Me.CmdChiudi.Margin = New System.Windows.Forms.Padding(9, 7, 9, 7)
        Me.CmdChiudi.Name = "CmdChiudi"
        Me.CmdChiudi.Size = New System.Drawing.Size(87, 27)
        Me.CmdChiudi.TabIndex = 2
        Me.CmdChiudi.Text = "Chiudi"
        Me.CmdChiudi.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.CmdScegli)
        Me.Panel1.Controls.Add(Me.CmdAzzeraPunti)
        Me.Panel1.Controls.Add(Me.CmdNuovo)
        Me.Panel1.Controls.Add(Me.CmdSalva)
        Me.Panel1.Controls.Add(Me.CmdCalcola)
        Me.Panel1.Controls.Add(Me.CmdChiudi)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(470, 29)
        Me.Panel1.TabIndex = 30
        '
        'CmdNuovo
        '
        Me.CmdNuovo.BackColor = System.Drawing.SystemColors.Control
        Me.CmdNuovo.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdNuovo.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmdNuovo.Enabled = False
        Me.CmdNuovo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdNuovo.ForeColor = System.Drawing.Color.Black
        Me.CmdNuovo.Location = New System.Drawing.Point(174, 0)
        Me.CmdNuovo.Margin = New System.Windows.Forms.Padding(9, 7, 9, 7)
        Me.CmdNuovo.Name = "CmdNuovo"
        Me.CmdNuovo.Size = New System.Drawing.Size(87, 27)
        Me.CmdNuovo.TabIndex = 4
        Me.CmdNuovo.Text = "Nuovo"
        Me.CmdNuovo.UseVisualStyleBackColor = False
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
        'CkLinee
        '
        Me.CkLinee.AutoSize = True
        Me.CkLinee.Location = New System.Drawing.Point(165, 38)
        Me.CkLinee.Name = "CkLinee"
        Me.CkLinee.Size = New System.Drawing.Size(60, 20)
        Me.CkLinee.TabIndex = 4
        Me.CkLinee.Text = "Linee"
        Me.CkLinee.UseVisualStyleBackColor = True
        '
        'CkGrafico
        '
        Me.CkGrafico.AutoSize = True
        Me.CkGrafico.Location = New System.Drawing.Point(22, 38)
        Me.CkGrafico.Name = "CkGrafico"
        Me.CkGrafico.Size = New System.Drawing.Size(70, 20)
        Me.CkGrafico.TabIndex = 3
        Me.CkGrafico.Text = "Grafico"
        Me.CkGrafico.UseVisualStyleBackColor = True
        '
        'TxtV1
        '
        Me.TxtV1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtV1.Location = New System.Drawing.Point(63, 17)
        Me.TxtV1.Name = "TxtV1"
        Me.TxtV1.Size = New System.Drawing.Size(60, 22)
        Me.TxtV1.TabIndex = 0
        Me.TxtV1.Text = "25"
        Me.TxtV1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtV2
        '
        Me.TxtV2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtV2.Location = New System.Drawing.Point(63, 48)
        Me.TxtV2.Name = "TxtV2"
        Me.TxtV2.Size = New System.Drawing.Size(60, 22)
        Me.TxtV2.TabIndex = 1
        Me.TxtV2.Text = "50"
        Me.TxtV2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.LightSeaGreen
        Me.GroupBox1.Controls.Add(Me.EtiUM2)
        Me.GroupBox1.Controls.Add(Me.EtiUM1)
        Me.GroupBox1.Controls.Add(Me.TxtV1)
        Me.GroupBox1.Controls.Add(Me.EtiV1)
        Me.GroupBox1.Controls.Add(Me.TxtV2)
        Me.GroupBox1.Controls.Add(Me.EtiV2)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 402)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(199, 76)
        Me.GroupBox1.TabIndex = 51
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Dati Calcolo"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.CkEntalpiaUR)
        Me.Panel2.Controls.Add(Me.CkTitoloUR)
        Me.Panel2.Controls.Add(Me.CkTitoloTBU)
        Me.Panel2.Controls.Add(Me.EtiLegenda)
        Me.Panel2.Controls.Add(Me.CkTBS_TBU)
        Me.Panel2.Controls.Add(Me.CkTemperaturaUmidita)
        Me.Panel2.Controls.Add(Me.CkTemperaturaEntalpia)
        Me.Panel2.Controls.Add(Me.CkTitoloEntalpia)
        Me.Panel2.Controls.Add(Me.CkTemperaturaTitolo)
        Me.Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(12, 116)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(199, 280)
        Me.Panel2.TabIndex = 52
        '
        'CkEntalpiaUR
        '
        Me.CkEntalpiaUR.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.CkEntalpiaUR.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CkEntalpiaUR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkEntalpiaUR.Location = New System.Drawing.Point(32, 199)
        Me.CkEntalpiaUR.Name = "CkEntalpiaUR"
        Me.CkEntalpiaUR.Size = New System.Drawing.Size(110, 20)
        Me.CkEntalpiaUR.TabIndex = 23
        Me.CkEntalpiaUR.Text = "h       +    UR"
        Me.CkEntalpiaUR.UseVisualStyleBackColor = True
        '
        'CkTitoloUR
        '
        Me.CkTitoloUR.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.CkTitoloUR.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CkTitoloUR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkTitoloUR.Location = New System.Drawing.Point(32, 174)
        Me.CkTitoloUR.Name = "CkTitoloUR"
        Me.CkTitoloUR.Size = New System.Drawing.Size(110, 20)
        Me.CkTitoloUR.TabIndex = 22
        Me.CkTitoloUR.Text = "x       +    UR"
        Me.CkTitoloUR.UseVisualStyleBackColor = True
        '
        'CkTitoloTBU
        '
        Me.CkTitoloTBU.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.CkTitoloTBU.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CkTitoloTBU.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkTitoloTBU.Location = New System.Drawing.Point(32, 149)
        Me.CkTitoloTBU.Name = "CkTitoloTBU"
        Me.CkTitoloTBU.Size = New System.Drawing.Size(110, 20)
        Me.CkTitoloTBU.TabIndex = 21
        Me.CkTitoloTBU.Text = "x       +    tbu"
        Me.CkTitoloTBU.UseVisualStyleBackColor = True
        '
        'EtiLegenda
        '
        Me.EtiLegenda.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiLegenda.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.EtiLegenda.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiLegenda.Location = New System.Drawing.Point(0, 223)
        Me.EtiLegenda.Margin = New System.Windows.Forms.Padding(3, 10, 3, 10)
        Me.EtiLegenda.Name = "EtiLegenda"
        Me.EtiLegenda.Size = New System.Drawing.Size(195, 53)
        Me.EtiLegenda.TabIndex = 20
        Me.EtiLegenda.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CkTBS_TBU
        '
        Me.CkTBS_TBU.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.CkTBS_TBU.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CkTBS_TBU.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkTBS_TBU.Location = New System.Drawing.Point(32, 39)
        Me.CkTBS_TBU.Name = "CkTBS_TBU"
        Me.CkTBS_TBU.Size = New System.Drawing.Size(110, 20)
        Me.CkTBS_TBU.TabIndex = 1
        Me.CkTBS_TBU.Text = "tbs   +   tbu"
        Me.CkTBS_TBU.UseVisualStyleBackColor = True
        '
        'CkTemperaturaUmidita
        '
        Me.CkTemperaturaUmidita.Checked = True
        Me.CkTemperaturaUmidita.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.CkTemperaturaUmidita.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CkTemperaturaUmidita.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkTemperaturaUmidita.Location = New System.Drawing.Point(32, 11)
        Me.CkTemperaturaUmidita.Name = "CkTemperaturaUmidita"
        Me.CkTemperaturaUmidita.Size = New System.Drawing.Size(110, 20)
        Me.CkTemperaturaUmidita.TabIndex = 0
        Me.CkTemperaturaUmidita.TabStop = True
        Me.CkTemperaturaUmidita.Text = "tbs   +   UR"
        Me.CkTemperaturaUmidita.UseVisualStyleBackColor = True
        '
        'CkTemperaturaEntalpia
        '
        Me.CkTemperaturaEntalpia.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.CkTemperaturaEntalpia.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CkTemperaturaEntalpia.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkTemperaturaEntalpia.Location = New System.Drawing.Point(32, 95)
        Me.CkTemperaturaEntalpia.Name = "CkTemperaturaEntalpia"
        Me.CkTemperaturaEntalpia.Size = New System.Drawing.Size(110, 20)
        Me.CkTemperaturaEntalpia.TabIndex = 3
        Me.CkTemperaturaEntalpia.Text = "tbs   +    h"
        Me.CkTemperaturaEntalpia.UseVisualStyleBackColor = True
        '
        'CkTitoloEntalpia
        '
        Me.CkTitoloEntalpia.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.CkTitoloEntalpia.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CkTitoloEntalpia.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkTitoloEntalpia.Location = New System.Drawing.Point(32, 123)
        Me.CkTitoloEntalpia.Name = "CkTitoloEntalpia"
        Me.CkTitoloEntalpia.Size = New System.Drawing.Size(110, 20)
        Me.CkTitoloEntalpia.TabIndex = 4
        Me.CkTitoloEntalpia.Text = "x       +     h"
        Me.CkTitoloEntalpia.UseVisualStyleBackColor = True
        '
        'CkTemperaturaTitolo
        '
        Me.CkTemperaturaTitolo.BackColor = System.Drawing.Color.Transparent
        Me.CkTemperaturaTitolo.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.CkTemperaturaTitolo.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CkTemperaturaTitolo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkTemperaturaTitolo.Location = New System.Drawing.Point(32, 67)
        Me.CkTemperaturaTitolo.Name = "CkTemperaturaTitolo"
        Me.CkTemperaturaTitolo.Size = New System.Drawing.Size(110, 20)
        Me.CkTemperaturaTitolo.TabIndex = 2
        Me.CkTemperaturaTitolo.Text = "tbs   +    x "
        Me.CkTemperaturaTitolo.UseVisualStyleBackColor = False
        '
        'NuUP
        '
        Me.NuUP.DecimalPlaces = 1
        Me.NuUP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NuUP.Location = New System.Drawing.Point(541, 351)
        Me.NuUP.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.NuUP.Minimum = New Decimal(New Integer() {3, 0, 0, 65536})
        Me.NuUP.Name = "NuUP"
        Me.NuUP.Size = New System.Drawing.Size(75, 22)
        Me.NuUP.TabIndex = 62
        Me.NuUP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NuUP.Value = New Decimal(New Integer() {25, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(20, 77)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 18)
        Me.Label2.TabIndex = 64
        Me.Label2.Text = "Quota"
        '
        'NUQuota
        '
        Me.NUQuota.AccessibleName = "0"
        Me.NUQuota.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUQuota.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUQuota.Location = New System.Drawing.Point(97, 75)
        Me.NUQuota.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.NUQuota.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.NUQuota.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.NUQuota.Name = "NUQuota"
        Me.NUQuota.Size = New System.Drawing.Size(78, 22)
        Me.NUQuota.TabIndex = 63
        Me.NUQuota.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.DecimalPlaces = 1
        Me.NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown1.Location = New System.Drawing.Point(541, 320)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {3, 0, 0, 65536})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(75, 22)
        Me.NumericUpDown1.TabIndex = 77
        Me.NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown1.Value = New Decimal(New Integer() {25, 0, 0, 0})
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
        Me.Panel3.Controls.Add(Me.EtiPv)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.Label22)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.EtiPvSat)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Controls.Add(Me.EtiT_ds)
        Me.Panel3.Controls.Add(Me.EtiT_bs)
        Me.Panel3.Controls.Add(Me.EtiT_bu)
        Me.Panel3.Controls.Add(Me.EtiX)
        Me.Panel3.Controls.Add(Me.EtiH)
        Me.Panel3.Controls.Add(Me.EtiUR)
        Me.Panel3.Controls.Add(Me.EtiV_s)
        Me.Panel3.Controls.Add(Me.EtiT_sa)
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.Label16)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Location = New System.Drawing.Point(221, 116)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(237, 362)
        Me.Panel3.TabIndex = 78
        '
        'BarraStato
        '
        Me.BarraStato.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarraStato.Location = New System.Drawing.Point(0, 488)
        Me.BarraStato.Margin = New System.Windows.Forms.Padding(4)
        Me.BarraStato.Name = "BarraStato"
        Me.BarraStato.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.DatoErrore, Me.Codice_Punto, Me.Tipo, Me.Quota})
        Me.BarraStato.ShowPanels = True
        Me.BarraStato.Size = New System.Drawing.Size(470, 25)
        Me.BarraStato.SizingGrip = False
        Me.BarraStato.TabIndex = 79
        '
        'DatoErrore
        '
        Me.DatoErrore.BorderStyle = System.Windows.Forms.StatusBarPanelBorderStyle.Raised
        Me.DatoErrore.Name = "DatoErrore"
        Me.DatoErrore.Text = "Pronto"
        Me.DatoErrore.Width = 350
        '
        'Tipo
        '
        Me.Tipo.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.Tipo.Name = "Tipo"
        Me.Tipo.Style = System.Windows.Forms.StatusBarPanelStyle.OwnerDraw
        Me.Tipo.Width = 50
        '
        'Quota
        '
        Me.Quota.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.Quota.Name = "Quota"
        Me.Quota.Text = My.MySettings.Default.Quota
        Me.Quota.Width = 50
        '
        'Codice_Punto
        '
        Me.Codice_Punto.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.Codice_Punto.BorderStyle = System.Windows.Forms.StatusBarPanelBorderStyle.Raised
        Me.Codice_Punto.Name = "Codice_Punto"
        Me.Codice_Punto.Text = "X000"
        '
        'CkScriveValoriPunto
        '
        Me.CkScriveValoriPunto.AutoSize = True
        Me.CkScriveValoriPunto.Location = New System.Drawing.Point(298, 38)
        Me.CkScriveValoriPunto.Name = "CkScriveValoriPunto"
        Me.CkScriveValoriPunto.Size = New System.Drawing.Size(121, 20)
        Me.CkScriveValoriPunto.TabIndex = 80
        Me.CkScriveValoriPunto.Text = "Valori del Punto"
        Me.CkScriveValoriPunto.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Location = New System.Drawing.Point(421, 38)
        Me.Label25.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(49, 24)
        Me.Label25.TabIndex = 81
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label25, "Pressione atmosferica")
        '
        'CmdScegli
        '
        Me.CmdScegli.BackColor = System.Drawing.SystemColors.Control
        Me.CmdScegli.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdScegli.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmdScegli.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdScegli.ForeColor = System.Drawing.Color.Black
        Me.CmdScegli.Location = New System.Drawing.Point(348, 0)
        Me.CmdScegli.Margin = New System.Windows.Forms.Padding(9, 7, 9, 7)
        Me.CmdScegli.Name = "CmdScegli"
        Me.CmdScegli.Size = New System.Drawing.Size(87, 27)
        Me.CmdScegli.TabIndex = 5
        Me.CmdScegli.Text = "Scegli"
        Me.CmdScegli.UseVisualStyleBackColor = False
        '
        'FrmCalcoliValoriPunto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(470, 513)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.CkScriveValoriPunto)
        Me.Controls.Add(Me.BarraStato)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.CkLinee)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.CkGrafico)
        Me.Controls.Add(Me.NumericUpDown1)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.NUQuota)
        Me.Controls.Add(Me.NuUP)
        Me.Controls.Add(Me.etiprova)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.EtiPressAtm)
        Me.Controls.Add(Me.Label10)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmCalcoliValoriPunto"
        Me.Text = "Calcola Valori Punto"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.NuUP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUQuota, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.DatoErrore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tipo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Quota, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Codice_Punto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents EtiT_sa As System.Windows.Forms.Label
    Friend WithEvents EtiV_s As System.Windows.Forms.Label
    Friend WithEvents EtiUR As System.Windows.Forms.Label
    Friend WithEvents EtiH As System.Windows.Forms.Label
    Friend WithEvents EtiX As System.Windows.Forms.Label
    Friend WithEvents EtiT_bu As System.Windows.Forms.Label
    Friend WithEvents EtiT_bs As System.Windows.Forms.Label
    Friend WithEvents EtiT_ds As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Private WithEvents CmdChiudi As System.Windows.Forms.Button
    Private WithEvents Panel1 As System.Windows.Forms.Panel
    Private WithEvents CmdCalcola As System.Windows.Forms.Button
    Friend WithEvents EtiV1 As System.Windows.Forms.Label
    Friend WithEvents EtiV2 As System.Windows.Forms.Label
    Friend WithEvents TxtV1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtV2 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents CkTemperaturaUmidita As System.Windows.Forms.RadioButton
    Friend WithEvents CkTemperaturaEntalpia As System.Windows.Forms.RadioButton
    Friend WithEvents CkTitoloEntalpia As System.Windows.Forms.RadioButton
    Friend WithEvents CkTemperaturaTitolo As System.Windows.Forms.RadioButton
    Friend WithEvents etiprova As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents EtiUM2 As System.Windows.Forms.Label
    Friend WithEvents EtiUM1 As System.Windows.Forms.Label
    Friend WithEvents NuUP As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NUQuota As System.Windows.Forms.NumericUpDown
    Friend WithEvents EtiPressAtm As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CkTBS_TBU As System.Windows.Forms.RadioButton
    Friend WithEvents EtiLegenda As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents EtiPvSat As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents EtiPv As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents CkTitoloTBU As System.Windows.Forms.RadioButton
    Friend WithEvents CkGrafico As System.Windows.Forms.CheckBox
    Friend WithEvents CkLinee As System.Windows.Forms.CheckBox
    Friend WithEvents CmdAzzeraPunti As System.Windows.Forms.Button
    Public WithEvents BarraStato As System.Windows.Forms.StatusBar
    Public WithEvents DatoErrore As System.Windows.Forms.StatusBarPanel
    Friend WithEvents Tipo As System.Windows.Forms.StatusBarPanel
    Public WithEvents Quota As System.Windows.Forms.StatusBarPanel
    Friend WithEvents Codice_Punto As System.Windows.Forms.StatusBarPanel
    Friend WithEvents CkTitoloUR As System.Windows.Forms.RadioButton
    Friend WithEvents CkEntalpiaUR As System.Windows.Forms.RadioButton
    Friend WithEvents CkScriveValoriPunto As System.Windows.Forms.CheckBox
    Friend WithEvents CmdSalva As System.Windows.Forms.Button
    Friend WithEvents CmdNuovo As System.Windows.Forms.Button
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents CmdScegli As System.Windows.Forms.Button
End Class
