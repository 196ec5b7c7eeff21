' Startup form that, on load, shows the program's file version, a fixed notice text and an expiry
' warning computed from the days between today and DataSca. The Avanti button closes only this
' form, while the Esci button ends the whole application at once.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Public Class FormAvvio
    Inherits System.Windows.Forms.Form

    Private Sub FormAvvio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim VstringaVersione As String
        ' Str puts a leading space before a non-negative number but ToString does not, so file
        ' version 2.5.10 shows as "Versione  n. 2. 5.10".
        VstringaVersione = "Versione  n." & Str(Diagnostics.FileVersionInfo.GetVersionInfo(System.Reflection.Assembly.GetExecutingAssembly.Location).FileMajorPart)
        VstringaVersione = VstringaVersione & "." & Str(Diagnostics.FileVersionInfo.GetVersionInfo(System.Reflection.Assembly.GetExecutingAssembly.Location).FileMinorPart)
        VstringaVersione = VstringaVersione & "." & Diagnostics.FileVersionInfo.GetVersionInfo(System.Reflection.Assembly.GetExecutingAssembly.Location).FileBuildPart.ToString()

        EtiDataScadenza.Text = DataSca.ToShortDateString

        ' Any exception while filling the labels is swallowed, and Load goes on to the expiry
        ' check.
        Try
            EtiVersione.Text = VstringaVersione
            EtiNotifica.Text = "Il presente programma  permette il disegno di diagrammi psicrometrici " & vbCrLf
            EtiNotifica.Text = EtiNotifica.Text & "e il calcolo delle principali trasformazioni. " & vbCrLf & vbCrLf
            EtiNotifica.Text = EtiNotifica.Text & "Ha solo scopo didattico, i risultati devono ritenersi solo indicativi." & vbCrLf & vbCrLf
            EtiNotifica.Text = EtiNotifica.Text & "L'autore non risponde in alcun caso per gli eventuali danni " & vbCrLf
            EtiNotifica.Text = EtiNotifica.Text & "(interruzione dell'attività, perdita di informazione o d'altra perdita economica)" & vbCrLf
            EtiNotifica.Text = EtiNotifica.Text & "conseguenti all'uso programma." & vbCrLf & vbCrLf & vbCrLf
            EtiNotifica.Text = EtiNotifica.Text & "Versione di prova e non defintiva," & vbCrLf & " è quindi possibile avere risultati con errori"

        Catch

        End Try


        Dim Vrighe As Integer
        ' Counts whole days from today to DataSca, so the count is positive while the date is
        ' still ahead and negative once it has passed; a date 10 days ahead gives 10.
        Vrighe = DateDiff(DateInterval.Day, Today, DataSca)

        ' The warning appears only when fewer than 30 days remain; from 0 to 29 it counts down,
        ' and below 0 it reports days elapsed.
        If Vrighe < 30 Then
            If Vrighe >= 0 Then
                EtiScadenza.Visible = True
                EtiScadenza.Text = "ATTENZIONE " & vbCrLf & vbCrLf
                EtiScadenza.Text = EtiScadenza.Text & "Mancano  " & Vrighe.ToString & "  giorni per la scadenza del programma. " & vbCrLf & vbCrLf
                EtiScadenza.Text = EtiScadenza.Text & "Scaricare la nuova versione."

            ElseIf Vrighe <= 0 Then
                EtiScadenza.Visible = True
                EtiScadenza.Text = "ATTENZIONE " & vbCrLf & vbCrLf
                EtiScadenza.Text = EtiScadenza.Text & "Son passati  " & -Vrighe.ToString & "  giorni dalla data di scadenza del programma. " & vbCrLf
                EtiScadenza.Text = EtiScadenza.Text & "Scaricare la nuova versione." & vbCrLf
                EtiScadenza.Text = EtiScadenza.Text & "Dopo un anno il programma smette di funzionare."

            End If

        Else
            ' Hidden when 30 or more days remain.
            EtiScadenza.Visible = False

        End If

        If Vrighe > 365 Then
            End
        End If

    End Sub

    Private Sub CmdAvanti_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdAvanti.Click

        ' Closes only this form, not the application.
        Close()
    End Sub

    ''' <summary>
    ''' End stops the process immediately, without running other forms' closing events.
    ''' </summary>
    Private Sub cmdesci_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdEsci.Click
        End

    End Sub

End Class
