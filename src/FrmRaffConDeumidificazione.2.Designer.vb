Partial Class FrmRaffConDeumidificazione
    Inherits System.Windows.Forms.Form
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents EtiPortata1 As System.Windows.Forms.Label
    Friend WithEvents EtiPotenzaTotale As System.Windows.Forms.Label
    Friend WithEvents EtiPotenzaTermicaBatteria As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents TxtPotenzaTotale As System.Windows.Forms.TextBox
    Friend WithEvents GrpDatiAcqua As System.Windows.Forms.GroupBox
    Friend WithEvents GrpPunto1 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtUR1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtEtichetta1 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TxtTemperatura1 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents EtiUM_ur1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents EtiUR2 As System.Windows.Forms.Label
    Friend WithEvents EtiTemperatura2 As System.Windows.Forms.Label
    Friend WithEvents EtiEtichetta2 As System.Windows.Forms.Label
    Friend WithEvents TxtUR2 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtTemperatura2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtEtichetta2 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents CmbUnitaMisura As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtPortata1 As System.Windows.Forms.TextBox
    Friend WithEvents CmdCalcolaPunto1 As System.Windows.Forms.Button
    Friend WithEvents CmdCalcolaPunto2 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtFattoreByPass As System.Windows.Forms.TextBox
    Friend WithEvents TxtTemperaturaBat As System.Windows.Forms.TextBox
    Friend WithEvents TxtPotenzaTermicaBatteria As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents EtiFattoreByPass As System.Windows.Forms.Label
    Friend WithEvents EtiTemperaturaBat As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
#Enable Warning IDE1006 ' Naming Styles
End Class
