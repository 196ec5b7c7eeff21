Partial Class frmRettaAmbiente
    Inherits System.Windows.Forms.Form

    Friend WithEvents TlpLavoro As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents EtiCodTrasf_TracciaBreve As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents CkTitolo2 As System.Windows.Forms.CheckBox
    Friend WithEvents EtiErroreDatiPunto2 As System.Windows.Forms.Label
    Friend WithEvents CkUR2 As System.Windows.Forms.CheckBox
    Friend WithEvents CkTemperatura2 As System.Windows.Forms.CheckBox
    Friend WithEvents EtiTitolo2 As System.Windows.Forms.Label
    Friend WithEvents EtiCodicePunto2 As System.Windows.Forms.Label
    Friend WithEvents EtiUR2 As System.Windows.Forms.Label
    Friend WithEvents CmdCalcolaPunto2 As System.Windows.Forms.Button
    Friend WithEvents EtiTemperatura2 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TxtUR2 As System.Windows.Forms.TextBox
    Friend WithEvents EtiUM_P2 As System.Windows.Forms.Label
    Friend WithEvents Eti_E1 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TxtEtichetta2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtTemperatura2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtTitolo2 As System.Windows.Forms.TextBox
    Friend WithEvents GrpDatiVapore As System.Windows.Forms.GroupBox
    Friend WithEvents EtiErroreDatiAmbiente As System.Windows.Forms.Label
    Friend WithEvents EtiCodicePunto3 As System.Windows.Forms.Label
    Friend WithEvents EtiFattoreDiCarico As System.Windows.Forms.Label
    Friend WithEvents TxtFattoreDiCarico As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtPotenzaSensibile As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents EtiPotenzaLatente As System.Windows.Forms.Label
    Friend WithEvents EtiPotenzaSensibile As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents TxtPotenzaLatente As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CkPotenzaSensibile As System.Windows.Forms.CheckBox
    Friend WithEvents CkPotenzaLatente As System.Windows.Forms.CheckBox
    Friend WithEvents CkFattoreDiCarico As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CkPortata2 As System.Windows.Forms.CheckBox
    Friend WithEvents EtiCodicePunto1 As System.Windows.Forms.Label
    Friend WithEvents EtiPortata2 As System.Windows.Forms.Label
    Friend WithEvents CmdCalcolaPunto1 As System.Windows.Forms.Button
    Friend WithEvents TxtUR1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtTemperatura1 As System.Windows.Forms.TextBox
    Friend WithEvents CmbUnitaMisuraAria As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label

End Class
