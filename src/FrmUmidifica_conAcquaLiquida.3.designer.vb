Partial Class FrmUmidifica_conAcquaLiquida
    Inherits System.Windows.Forms.Form

    Friend WithEvents TxtUR2 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TxtEtichetta2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtTemperatura2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtTitolo2 As System.Windows.Forms.TextBox
    Friend WithEvents TlpLavoro As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents CkPunti As System.Windows.Forms.CheckBox
    Friend WithEvents CkTrasformazione As System.Windows.Forms.CheckBox
    Friend WithEvents CmdTipolinee As System.Windows.Forms.Button
    Friend WithEvents EtiTracciaBreve As System.Windows.Forms.Label
    Friend WithEvents EtiCodicePunto3 As System.Windows.Forms.Label
    Friend WithEvents EtiCodicePunto1 As System.Windows.Forms.Label
    Friend WithEvents EtiCodicePunto2 As System.Windows.Forms.Label
    Friend WithEvents EtiCodiceTrasformazione As System.Windows.Forms.Label
    Friend WithEvents EtiPortata1 As System.Windows.Forms.Label
    Friend WithEvents EtiUM_PRi As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxtPotenzaAcquaIniettata As System.Windows.Forms.TextBox
    Friend WithEvents EtiPortataAcquaIniettata As System.Windows.Forms.Label
    Friend WithEvents EtiTemperaturaAcquaIniettata As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtTemperaturaAcquaIniettata As System.Windows.Forms.TextBox
    Friend WithEvents CmdSceltaDatiImmissione As System.Windows.Forms.Button
    Friend WithEvents CkTitolo2 As System.Windows.Forms.CheckBox
    Friend WithEvents CkUR2 As System.Windows.Forms.CheckBox
    Friend WithEvents CkTemperatura2 As System.Windows.Forms.CheckBox
    Friend WithEvents CkPunto2 As System.Windows.Forms.CheckBox
    Friend WithEvents CkRendimentoUmidificazione As System.Windows.Forms.CheckBox
    Friend WithEvents CkPortataAcquaIniettata As System.Windows.Forms.CheckBox
    Friend WithEvents CkPortataAcquaReintegro As System.Windows.Forms.CheckBox
    Friend WithEvents CkPotenzaAcquaIniettata As System.Windows.Forms.CheckBox
    Friend WithEvents CkTemperaturaAcquaIniettata As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents EtiErrorePunto2 As System.Windows.Forms.Label
    Friend WithEvents CkPortata1 As System.Windows.Forms.CheckBox
    Friend WithEvents EtiErroreDatiAcqua As System.Windows.Forms.Label
    Friend WithEvents CkBloccatoPunto1 As System.Windows.Forms.CheckBox
    Friend WithEvents EtiEtichettaCollegata2 As System.Windows.Forms.Label
    Friend WithEvents CkBloccatoPunto2 As System.Windows.Forms.CheckBox
    Friend WithEvents EtiUR1 As System.Windows.Forms.Label
    Friend WithEvents EtiTemperatura1 As System.Windows.Forms.Label
    Friend WithEvents EtiEtichettaCollegata1 As System.Windows.Forms.Label
    Friend WithEvents GrpDatiTrasformazione As System.Windows.Forms.GroupBox
    Friend WithEvents EtiTemperaturaAcquaBacino As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label

End Class
