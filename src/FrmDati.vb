''' <summary>
''' Main data form for the current project. On load it binds the diagram-type list to
''' DsMat.TipoDiagramma and LstTrattamenti to DsCalcoli.TrasformazioneCor, then shows the project's
''' short description. Picking a diagram type stores its code in the shared CodiceDiagramma, updates
''' limits and the MDI panels, and redraws FrmGrafico.Grafico. In LstTrattamenti, the Delete key
''' removes the selected row after confirmation, and double-clicking opens the panel that matches
''' the row's type code. The buttons open modal dialogs or recalculate the whole project.
''' </summary>
Public Class FrmDati

    Private Sub FrmDati_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        LstTipoDiagramma.DataSource = DsMat.TipoDiagramma
        ' Selecting index 1 (the second row) fires the SelectedIndexChanged handler, so the
        ' limits, panels and graph are set up on load. The table needs at least two rows.
        LstTipoDiagramma.SelectedIndex = 1
        LstTrattamenti.DataSource = DsCalcoli.TrasformazioneCor
        EtiDescrizioneProgetto.Text = CAV_ProgettoCor.DescrizioneBreve

    End Sub

    Private Sub LstTipoDiagramma_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstTipoDiagramma.SelectedIndexChanged

        Try
            ' The late-bound SelectedValue goes into the shared CodiceDiagramma, so the limits and
            ' the panels are updated from the same code.
            CodiceDiagramma = sender.SelectedValue

            AggiornaDatiLimiti(CodiceDiagramma)

            MdiInizio.AggiornaPanels(CodiceDiagramma)

        Catch ex As Exception
            MostraErrore(ex, "Carica tipo diagramma", "")
        End Try

        ' This runs outside the Try, so the graph is redrawn even when loading the limits or
        ' panels fails.
        FrmGrafico.Grafico.Refresh()

    End Sub

    Private Sub CmdCreaQuadro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCreaQuadro.Click

        FrmDatiDiagrammi.ShowDialog()

    End Sub

    Private Sub LstTrasformazioni_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LstTrattamenti.KeyDown

        Dim VC_Passo As Integer = e.KeyValue

        Select Case VC_Passo
            Case Keys.Delete
                Dim CodiceTrasf As String
                Dim CI As String

                ' The answer defaults to "S". Only "S" in either case, with a row selected,
                ' deletes. Any other answer leaves the list unchanged.
                CI = InputBox("Elimino la trasformazione corrente?", "Attenzione", "S")
                If CI.ToUpper = "S" AndAlso LstTrattamenti.SelectedItem IsNot Nothing Then
                    CodiceTrasf = LstTrattamenti.SelectedItem("CodiceTRasformazione")
                    CancellaTrasformazioneDatasetCor(CodiceTrasf)
                    ' The graph is redrawn so the deleted transformation's line disappears.
                    FrmGrafico.Grafico.Refresh()
                End If
        End Select

    End Sub

    Private Sub LstTrattamenti_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstTrattamenti.DoubleClick

        ' This guard stops the handler when the list is empty.
        If LstTrattamenti.Items.Count <= 0 Then
            Exit Sub
        End If

        Dim CodiceTrasformazione As String = LstTrattamenti.SelectedItem("CodiceTrasformazione")
        Dim CodiceTipoTRasformazione As String = LstTrattamenti.SelectedItem("CodiceTipoTrasformazione")

        ' The type code picks the menu name that ApreQuadro opens for this transformation code.
        ' For example, "MISC" opens "MnuMiscela". Any code not listed does nothing.
        Select Case CodiceTipoTRasformazione
            Case "RITC" ' Riscaldamento a Titolo Costante
                MdiInizio.ApreQuadro("MnuRiscTitoloCost", CodiceTrasformazione)
            Case "RATC" ' Raffreddamento a Titolo Costante
                MdiInizio.ApreQuadro("MnuRaffTitoloCost", CodiceTrasformazione)
            Case "REAM" ' Retta Ambiente
                MdiInizio.ApreQuadro("MnuRettaAmbiente", CodiceTrasformazione)
            Case "MISC" ' Miscela
                MdiInizio.ApreQuadro("MnuMiscela", CodiceTrasformazione)
            Case "RADE" ' RAFFREDDA E DEUMIDIFICA
                MdiInizio.ApreQuadro("MnuRaffreddaeDeumidifica", CodiceTrasformazione)
            Case "REES" ' Retta Estate Semplificato
                MdiInizio.ApreQuadro("MnuRettaCarichiEsercizio", CodiceTrasformazione)
            Case "RRTC" ' Riscaldamento e Raffreddamento a Titolo Costante
                MdiInizio.ApreQuadro("MnuRiscRaffTitoloCost", CodiceTrasformazione)
            Case "UMSA" ' Umidificazione Adiabatica a Saturazione
                MdiInizio.ApreQuadro("MnuUmidificaSaturazioneAdiabatica", CodiceTrasformazione)
            Case "UMAL" ' Umidificazione a  acqua liquida
                MdiInizio.ApreQuadro("MnuUmidifica_conAcquaLiquida", CodiceTrasformazione)
            Case "UMIV" ' Umidificazione a vapore
                MdiInizio.ApreQuadro("MnuUmidifica_conIniezioneVapore", CodiceTrasformazione)
            Case "URCo" ' Umidità Relativa Costante
                MdiInizio.ApreQuadro("MnuUmiditaRelativaCostante", CodiceTrasformazione)
        End Select

    End Sub

    Private Sub CmdDatiProgetto_Click(sender As System.Object, e As System.EventArgs) Handles CmdDatiProgetto.Click

        FrmDatiProgetto.ShowDialog()
        ' ShowDialog blocks until the dialog closes, so the label is refreshed afterwards to show
        ' any edit.
        EtiDescrizioneProgetto.Text = CAV_ProgettoCor.DescrizioneBreve

    End Sub

    Private Sub CmdCreaZona_Click(sender As System.Object, e As System.EventArgs) Handles CmdCreaZona.Click

        FrmDatiZone.ShowDialog()

    End Sub

    Private Sub CmdRicalcola_Click(sender As System.Object, e As System.EventArgs) Handles CmdRicalcola.Click

        RicalcoloProgettoCor()

    End Sub

End Class
