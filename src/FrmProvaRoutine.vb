''' <summary>
''' Runs three routines for the same saturation temperature over a range of input values, times each
''' call and tabulates the results side by side. The Load handler builds the table columns once and
''' binds the grid to that table. Each Calcola click clears the rows and refills them, one row per
''' step of the range.
''' </summary>
Public Class FrmProvaRoutine


    ''' <summary>
    ''' Shared by the Load handler, which defines its columns, and the calculation, which adds rows;
    ''' the grid is bound to it.
    ''' </summary>
    Private TabellaCor As New DataTable


#Region "Form"
    Private Sub CmdChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdChiudi.Click
        Me.Close()
    End Sub
    Private Sub CmdCalcola_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCalcola.Click
        Call Prova_Saturazione_adiabatica()

    End Sub
#End Region

#Region "Metodi"
    Private Sub Prova_Saturazione_adiabatica()

        ' Clear removes only the rows, so the columns made at load stay in place and the grid
        ' shows just this run.
        TabellaCor.Clear()

        Dim ValoreIniziale As Single
        Dim ValoreFinale As Single
        Dim ValoreIntervallo As Single
        Dim ValoreEdit As Single
        Dim Valore2 As Single


        ' All three boxes must parse, or nothing is computed and the previous rows stay cleared.
        If Not Single.TryParse(TxtValoreIniziale.Text, ValoreIniziale) _
            OrElse Not Single.TryParse(TxtValoreFinale.Text, ValoreFinale) _
            OrElse Not Single.TryParse(TxtIntervallo.Text, ValoreIntervallo) Then
            MessageBox.Show("Inserire valori numerici validi.")
            Exit Sub
        End If


        ' A Step of 0 would keep the loop on the start value forever, so zero falls back to 1.
        If ValoreIntervallo = 0 Then
            ValoreIntervallo = 1
        End If

        ValoreEdit = ValoreIniziale
        Valore2 = ValoreFinale


        Dim i As Single
        Dim T1 As TimeSpan
        Dim NTrascorso1 As String

        Dim ValoreTSA1 As Single
        Dim T2 As TimeSpan
        Dim NTrascorso2 As String

        Dim TSA2 As Single
        Dim T3 As TimeSpan
        Dim NTrascorso3 As String

        Dim TSA3 As Single

        ' If the start exceeds the end with a positive step, the loop never runs and the table
        ' stays empty; a negative step counts downward.
        For i = ValoreEdit To Valore2 Step ValoreIntervallo
            T1 = New TimeSpan(Now.Ticks)

            ValoreTSA1 = VbFunzioniPsicrometriche.CalcolaTempSaturEntalpiaCost_TAB(i, 101325)

            T2 = New TimeSpan(Now.Ticks)

            ' The tick difference is in 100-nanosecond units, and it is stored as text.
            NTrascorso1 = (T2.Ticks - T1.Ticks).ToString


            TSA2 = VbFunzioniPsicrometriche.CalcolaTempSaturEntalpiaCost(i)

            T3 = New TimeSpan(Now.Ticks)

            NTrascorso2 = (T3.Ticks - T2.Ticks).ToString


            TSA3 = VbFunzioniPsicrometriche.CalcolaTemp_Sat_EntalpiaCostante(i)

            Dim T4 As TimeSpan = New TimeSpan(Now.Ticks)

            NTrascorso3 = (T4.Ticks - T3.Ticks).ToString


            Dim Riga As DataRow
            Riga = TabellaCor.NewRow

            With Riga
                ' These names must match the columns made in CreaTabella.
                .Item("Hcor") = i
                .Item("TSA1") = Math.Round(ValoreTSA1, 3)
                .Item("Tempo1") = NTrascorso1

                .Item("TSA2") = Math.Round(TSA2, 3)
                .Item("Tempo2") = NTrascorso2

                .Item("TSA3") = Math.Round(TSA3, 3)
                .Item("Tempo3") = NTrascorso3

                ' The differences use the rounded values, so they match the shown columns; for
                ' example, 20.1234 against 20.1201 gives 0.003.
                .Item("DifTSA2") = Math.Round(TSA2, 3) - Math.Round(ValoreTSA1, 3)
                .Item("DifTSA3") = Math.Round(TSA3, 3) - Math.Round(ValoreTSA1, 3)
            End With

            ' The bound grid shows each row as soon as it is added.
            TabellaCor.Rows.Add(Riga)


        Next

    End Sub
#End Region

#Region "Form"
    Private Sub FrmProvaRoutine_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The columns must exist before the grid is bound and before any rows are added.
        Call CreaTabella()
        GrdRisultati.AutoGenerateColumns = True
        GrdRisultati.DataSource = TabellaCor

    End Sub

    Private Sub CreaTabella()
        Try


            With TabellaCor
                .Columns.Add(New DataColumn("Hcor", Type.GetType("System.Single")))
                .Columns.Add(New DataColumn("TSA1", Type.GetType("System.Single")))
                .Columns.Add(New DataColumn("Tempo1", Type.GetType("System.String")))
                .Columns.Add(New DataColumn("TSA2", Type.GetType("System.Single")))

                .Columns.Add(New DataColumn("Tempo2", Type.GetType("System.String")))
                .Columns.Add(New DataColumn("TSA3", Type.GetType("System.Single")))

                .Columns.Add(New DataColumn("Tempo3", Type.GetType("System.String")))
                .Columns.Add(New DataColumn("DifTSA2", Type.GetType("System.Single")))
                .Columns.Add(New DataColumn("DifTSA3", Type.GetType("System.Single")))

            End With
        Catch ex As Exception
            ' Any failure is reported through the shared error routine rather than stopping the
            ' form from loading.
            VBFunzioniGenerali.MostraErrore(ex, "Creazione tabella", "")
        End Try
    End Sub
#End Region
End Class
