Partial Class MdiInizio
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "


    Private WithEvents Data As System.Windows.Forms.StatusBarPanel
    Private WithEvents Tmin As System.Windows.Forms.StatusBarPanel
    Public WithEvents Quota As System.Windows.Forms.StatusBarPanel
    Public WithEvents Stato As System.Windows.Forms.StatusBarPanel
    Public WithEvents BarraStato As System.Windows.Forms.StatusBar

    Private WithEvents CmdChiudi As System.Windows.Forms.Button
    Private WithEvents CmdTabelle As System.Windows.Forms.Button
    Private WithEvents CmdDiagramma As System.Windows.Forms.Button
    Private WithEvents CmdStampa As System.Windows.Forms.Button
    Private WithEvents CmdCalcoliValoriPunto As System.Windows.Forms.Button


    Private WithEvents CmdTabellaTrasformazioni As System.Windows.Forms.Button
    Private WithEvents PnlInizio As System.Windows.Forms.Panel
    Private WithEvents CmdSalvaImmagine As System.Windows.Forms.Button
    Private WithEvents CmdTabellaPunti As System.Windows.Forms.Button
#End Region

End Class
