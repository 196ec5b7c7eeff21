Imports DiagrammaPsicrometrico.My

''' <summary>
''' Il primo avvio (Main) fissa DataScadenzaProva e salva My.Settings: il file user.config che ne
''' risulta, riletto all'avvio seguente, conserva anche le impostazioni non toccate.
''' </summary>
Public Class ImpostazioniTest

    <Fact>
    Public Sub PrimoAvvioScriveUserConfigCheSiRilegge()
        ' Nessun user.config di questo processo (Mono lo tiene in una cartella "Tests_...").
        Dim Cartella = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        For Each File In IO.Directory.GetFiles(Cartella, "user.config", IO.SearchOption.AllDirectories)
            If File.Contains(IO.Path.DirectorySeparatorChar & "Tests_") Then IO.File.Delete(File)
        Next
        ' Come Main quando DataScadenzaProva non è mai stata impostata.
        Dim Primo As New MySettings
        Assert.False(Primo.DataScadenzaProva > DataErrata)
        Primo.DataScadenzaProva = Today.AddMonths(1)
        Primo.Save()

        Dim Seguente As New MySettings
        Assert.Equal(#3/1/2026#, Seguente.DataScadenza)
        Assert.Equal("0", Seguente.Quota)
        Assert.Equal(Today.AddMonths(1), CDate(Seguente.DataScadenzaProva))
    End Sub

End Class
