''' <summary>
''' Declares a public class whose body here defines no fields, methods or events.
''' </summary>
Public Class FrmDatiAmbiente


End Class
