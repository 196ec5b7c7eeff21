Partial Class FrmLavoro
    Inherits System.Windows.Forms.Form

    Friend WithEvents GrpPunto1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdCalcolaPunto1 As System.Windows.Forms.Button
    Friend WithEvents EtiCodicePuntoI As System.Windows.Forms.Label
    Friend WithEvents TxtURI As System.Windows.Forms.TextBox
    Friend WithEvents TxtTemperaturaI As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents EtiUM_ur1 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TxtEtichettaI As System.Windows.Forms.TextBox
    Friend WithEvents GrpPunto2 As System.Windows.Forms.GroupBox
    Friend WithEvents EtiCodicePuntoE As System.Windows.Forms.Label
    Friend WithEvents CmdCalcolaPunto2 As System.Windows.Forms.Button
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TxtURE As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TxtEtichettaE As System.Windows.Forms.TextBox
    Friend WithEvents TxtTemperaturaE As System.Windows.Forms.TextBox
    Friend WithEvents GrpDatiVapore As System.Windows.Forms.GroupBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents EtiEstivo_Inverno As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents EtiPotenzaTotale As System.Windows.Forms.Label
    Friend WithEvents TxtPercentualeRicambiOrario As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents TxtPotenzaSensibile As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents TxtVolumeAmbiente As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents TxtPotenzaLatente As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Eti_E2 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TlpTrasformazione As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel

    Private WithEvents CmdNuovo As System.Windows.Forms.Button

    Private WithEvents CmdSalva As System.Windows.Forms.Button

    Private WithEvents CmdCancella As System.Windows.Forms.Button

    Private WithEvents CmdDatiProva As System.Windows.Forms.Button

    Private WithEvents CmdCalcola As System.Windows.Forms.Button

    Private WithEvents CmdChiudi As System.Windows.Forms.Button

    Friend WithEvents EtiCodiceLavoro_TracciaBreve As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents EtiCodiceTrasformazione As System.Windows.Forms.Label
    Friend WithEvents CkPunto1 As System.Windows.Forms.CheckBox
    Friend WithEvents EtiNomeTRasformazione As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CmbUnitaMisuraAria As System.Windows.Forms.ComboBox

End Class
