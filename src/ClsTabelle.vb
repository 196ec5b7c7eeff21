''' <summary>
''' Created by ClsStampa_DatiGenerali, FrmDatiProvaAmbienti and FrmDatiAmbienti, none of which uses
''' any member of it.
''' </summary>
Public Class ClsTabelle
End Class
