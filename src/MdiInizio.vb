' Adds two form buttons, declared WithEvents so Handles clauses can bind their events.
Partial Public Class MdiInizio
    Inherits System.Windows.Forms.Form

    Private WithEvents CmdTrasformazioneProva As System.Windows.Forms.Button
    Private WithEvents Cmdprova As System.Windows.Forms.Button
End Class
