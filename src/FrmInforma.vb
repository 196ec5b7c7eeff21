''' <summary>
''' Information window of the program (? > Informa): the same notice, author and version that
''' FormAvvio shows at start, without its expiry check.
''' </summary>
Public Class FrmInforma

    Private Sub FrmInforma_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The version numbers come from the file version resource of the running assembly's file
        ' on disk, found through its location.
        Dim Versione As FileVersionInfo = FileVersionInfo.GetVersionInfo(System.Reflection.Assembly.GetExecutingAssembly.Location)
        ' Str puts a leading space before a non-negative number, so the major and minor parts each
        ' show one (2, 1 and 5 give "Versione  n. 2. 1.5"), while the build part, through
        ' ToString, has none.
        EtiVersione.Text = "Versione  n." & Str(Versione.FileMajorPart) & "." & Str(Versione.FileMinorPart) & "." & Versione.FileBuildPart.ToString()

        ' Each line appends to the label's text; vbCrLf ends a line, and a doubled one leaves a
        ' blank line between paragraphs.
        EtiNotifica.Text = "Il presente programma  permette il disegno di diagrammi psicrometrici " & vbCrLf
        EtiNotifica.Text = EtiNotifica.Text & "e il calcolo delle principali trasformazioni. " & vbCrLf & vbCrLf
        EtiNotifica.Text = EtiNotifica.Text & "Ha solo scopo didattico, i risultati devono ritenersi solo indicativi." & vbCrLf & vbCrLf
        EtiNotifica.Text = EtiNotifica.Text & "L'autore non risponde in alcun caso per gli eventuali danni " & vbCrLf
        EtiNotifica.Text = EtiNotifica.Text & "(interruzione dell'attività, perdita di informazione o d'altra perdita economica)" & vbCrLf
        EtiNotifica.Text = EtiNotifica.Text & "conseguenti all'uso programma." & vbCrLf & vbCrLf & vbCrLf
        EtiNotifica.Text = EtiNotifica.Text & "Versione di prova e non defintiva," & vbCrLf & " è quindi possibile avere risultati con errori"
    End Sub

    Private Sub CmdChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdChiudi.Click
        Me.Close()
    End Sub

End Class
