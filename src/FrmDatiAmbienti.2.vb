' Declares the form's panel and five buttons as WithEvents fields, so any Handles clause in this
' partial class can bind to their events.
Partial Public Class FrmDatiAmbienti
    Inherits System.Windows.Forms.Form

    Private WithEvents Panel1 As System.Windows.Forms.Panel
    Private WithEvents CmdAnnulla As System.Windows.Forms.Button
    Private WithEvents CmdNuovo As System.Windows.Forms.Button
    Private WithEvents CmdChiudi As System.Windows.Forms.Button
    Private WithEvents CmdDatiProva As System.Windows.Forms.Button
    Private WithEvents CmdRicalcola As System.Windows.Forms.Button
End Class
