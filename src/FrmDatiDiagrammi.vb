''' <summary>
''' Edits diagram definitions in DsMat.TipoDiagramma through one BindingSource shared by the grid
''' and the textboxes, and shows a scaled preview of the entered limits. On load, CreaDataset stores
''' the DsMatCo row with code "01" in RigaCo before the bindings are created; the painting and
''' validation code read RigaCo, so it must be set first. CmdCrea checks the typed limits against
''' RigaCo, commits the row, and deletes that code's rows in the five DatiPunti tables. It then
''' rebuilds the row with CompletaRigadati and CalcolaValoriRiga. Every close path passes the shared
''' CodiceDiagramma to AggiornaDatiLimiti, MdiInizio.AggiornaPanels and FrmGrafico.
''' </summary>
Public Class FrmDatiDiagrammi

    ''' <summary>
    ''' Close raises FormClosing, so the other views are refreshed before Dispose releases the form.
    ''' </summary>
    Private Sub CmdChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdChiudi.Click
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Runs on every close, including after CmdScegli, and uses whatever value CodiceDiagramma
    ''' holds at that moment. When nothing was chosen, that is the value it had before the form
    ''' opened.
    ''' </summary>
    Private Sub FrmDatiQuadri_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        AggiornaDatiLimiti(
         CodiceDiagramma)
        MdiInizio.AggiornaPanels(
         CodiceDiagramma)
        FrmGrafico.Grafico.Refresh()
    End Sub

    ''' <summary>
    ''' Columns are turned off before InizializzaBinding assigns the data source, so the grid shows
    ''' only its designer columns. CreaDataset must run first because later handlers read RigaCo.
    ''' </summary>
    Private Sub FrmDatiQuadri_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        'Crea i binding nei textbox 
        GrdTipoDiagramma.AutoGenerateColumns = False
        Try
            CreaDataset()
            InizializzaBinding()
            GrdTipoDiagramma.Focus()
        Catch E1 As Exception
            MostraErrore(E1, "", "")
        End Try
    End Sub

    Private Sub CreaDataset()
        'legge la riga del diagramma di riferimento
        Try

            ' LIKE with no wildcard matches only the exact code. If no row matches, RigacoR(0)
            ' throws, the message box appears and RigaCo stays Nothing.
            Dim CodiceD As String = "01"
            Dim filtro As String
            filtro = "CodiceDiagramma" & " like '" + CodiceD + "'"

            Dim RigacoR() As DataRow

            RigacoR = DsMatCo.TipoDiagramma.Select(filtro)
            RigaCo = RigacoR(0)


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Crea dataset")


        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Grid and textboxes share this source, so Current is both the selected grid row and the row
    ''' being edited.
    ''' </summary>
    Dim BdnTipoDiagramma As New BindingSource
    ''' <summary>
    ''' Reference row taken from DsMatCo, which supplies the pressure and the outer limits used by
    ''' drawing and validation.
    ''' </summary>
    Dim RigaCo As DataRow

    Private Sub InizializzaBinding()
        ' With Resume Next, a binding that fails shows the error and the next line still runs, so
        ' one bad column name does not stop the other bindings.
        On Error GoTo Err_Bindings

        BdnTipoDiagramma.DataSource = DsMat.TipoDiagramma
        GrdTipoDiagramma.DataSource = BdnTipoDiagramma

        ' Only a caption: the checks in ControllaValori compare against the values in RigaCo, not
        ' against these figures.
        EtiSpiega.Text = "Quota: >= -100;   <= 2000  m" & vbLf
        EtiSpiega.Text = EtiSpiega.Text & "Tbs Max <= 200  °C" & vbLf
        EtiSpiega.Text = EtiSpiega.Text & "Tbs Min <= Tbs Max - 10 °C" & vbLf
        EtiSpiega.Text = EtiSpiega.Text & "X max <= 90 g/kg"

        'NudQuota
        NudQuota.DataBindings.Add("Text", BdnTipoDiagramma, "Quota")

        'TxtCodice
        TxtCodice.DataBindings.Add("Text", BdnTipoDiagramma, "CodiceDiagramma")
        'TxtTipo
        TxtTipo.DataBindings.Add("Text", BdnTipoDiagramma, "Tipo")
        'TxtTMax
        TxtTMax.DataBindings.Add("Text", BdnTipoDiagramma, "TemperaturaMax")
        'TxtTMin
        TxtTMin.DataBindings.Add("Text", BdnTipoDiagramma, "TemperaturaMin")
        'TxtXmax
        TxtXmax.DataBindings.Add("Text", BdnTipoDiagramma, "TitoloMax")
        'TxtXmin
        TxtXmin.DataBindings.Add("Text", BdnTipoDiagramma, "TitoloMin")

        'TxtDT  TxtDTU TxtDH   TxtDHU TxtDV  TxtDVU TxtDX TxtDXU
        TxtDT.DataBindings.Add("Text", BdnTipoDiagramma, "DT")
        TxtDTU.DataBindings.Add("Text", BdnTipoDiagramma, "DTU")
        TxtDH.DataBindings.Add("Text", BdnTipoDiagramma, "DH")
        TxtDHU.DataBindings.Add("Text", BdnTipoDiagramma, "DHU")
        TxtDV.DataBindings.Add("Text", BdnTipoDiagramma, "DV")
        TxtDVU.DataBindings.Add("Text", BdnTipoDiagramma, "DVU")
        TxtDX.DataBindings.Add("Text", BdnTipoDiagramma, "DX")
        TxtDXU.DataBindings.Add("Text", BdnTipoDiagramma, "DXU")

        'TxtTmin_UR
        TxtTmin_UR.DataBindings.Add("Text", BdnTipoDiagramma, "Tmin_UR")
        'txtRapportoB_H
        txtRapportoB_H.DataBindings.Add("Text", BdnTipoDiagramma, "RapportoB_H")
        'TxtUR_Rif
        TxtUR_Rif.DataBindings.Add("Text", BdnTipoDiagramma, "UR_Rif")
        'TxtTmax_UR
        TxtTmax_UR.DataBindings.Add("Text", BdnTipoDiagramma, "TMax_UR")


        Dim msg As String = "Binding Tabella Tipo Diagramma"
        MsgBar(
         msg)
        Exit Sub
Err_Bindings:
        ShowError()
        Resume Next
    End Sub

    ''' <summary>
    ''' AddNew appends a row and MoveLast makes sure it is current. The defaults are typed into the
    ''' bound textboxes, so they reach the new row only when the controls validate. Under a culture
    ''' whose decimal separator is a comma, "1,5" parses as 1.5.
    ''' </summary>
    Private Sub BtnNuovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNuovo.Click
        BdnTipoDiagramma.AddNew()
        BdnTipoDiagramma.MoveLast()
        TxtCodice.Enabled = True

        TxtCodice.Text = "99"

        NudQuota.Value = 0
        TxtTipo.Text = "Prova"

        TxtTMax.Text = "30"
        TxtXmax.Text = "40"
        TxtTMin.Text = "-30"

        TxtTmin_UR.Text = "-30"
        txtRapportoB_H.Text = "1,5"
        TxtUR_Rif.Text = "100"
        TxtTmax_UR.Text = "100"

        TxtCodice.Focus()
    End Sub

    Private Sub CmdCrea_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdCrea.Click
        'prima di memorizzare controllo che i dati siano validi
        If ControllaValori() = False Then
            MsgBar(
          "Errore nei dati, diagramma non creato", 0)
            Exit Sub
        End If

        'Tabella Tipo Diagramma
        NudQuota.Enabled = False
        Try
            PctGrafico.Refresh()
        Catch ex2 As Exception

        End Try

        '***************************************
        'memorizzo i dati
        Dim R As DataRow

        Try
            '---Gestione Datidiagrammi
            'verifico se posizionato su riga Nuova
            If BdnTipoDiagramma.Current.isnew = True Then
                NudQuota.Enabled = False
                If CalcolaIntervalli() = True Then
                    PnlDati.Enabled = True
                End If
            End If

            ' ValidateChildren pushes the textbox contents into the row, and EndEdit commits it to
            ' the table, so the Select on TipoDiagramma below can find a new row.
            Me.ValidateChildren()
            BdnTipoDiagramma.EndEdit()
            GrdTipoDiagramma.Refresh()

            Dim CodDiag As String = TxtCodice.Text
            ' Quotes in the code are doubled so the value stays a valid literal in the filter
            ' expression.
            Dim filtroPunti As String = "CodiceDiagramma" & " like '" + CodDiag.Replace("'", "''") + "'"
            'Cancello le curve della tabella
            Dim RigadatiEntalpia() As DataRow
            Dim RigadatiTemperatura() As DataRow
            Dim RigadatiTitolo() As DataRow
            Dim RigadatiUR() As DataRow
            Dim RigadatiVolume() As DataRow

            ' All existing curve points for this code are deleted so the calculation that follows
            ' rebuilds them.
            RigadatiEntalpia = DsMat.DatiPunti_Entalpia.Select(filtroPunti)
            For Each R In RigadatiEntalpia
                R.Delete()
            Next
            '-------
            RigadatiTemperatura = DsMat.DatiPunti_Temperatura.Select(filtroPunti)
            For Each R In RigadatiTemperatura
                R.Delete()
            Next R
            '-------
            RigadatiTitolo = DsMat.DatiPunti_Titolo.Select(filtroPunti)
            For Each R In RigadatiTitolo
                R.Delete()
            Next
            '-------
            RigadatiUR = DsMat.DatiPunti_UR.Select(filtroPunti)
            For Each R In RigadatiUR
                R.Delete()
            Next
            '-------
            RigadatiVolume = DsMat.DatiPunti_VolumeSpecifico.Select(filtroPunti)
            For Each R In RigadatiVolume
                R.Delete()
            Next

            ' AcceptChanges applies to the whole of DsMat. The deleted rows are removed for good,
            ' and every pending change in every table is marked unchanged.
            DsMat.AcceptChanges()

            '----------------------------
            'calcola valori della riga corrente
            Dim rigadiag() As DataRow


            ' The same filter is used to find the diagram row, and only the first match is used.
            rigadiag = DsMat.TipoDiagramma.Select(filtroPunti)
            'Devo avere una sola riga 

            If rigadiag.Length > 0 Then
                Dim RigaDiagramma As DataRow = rigadiag(0)

                ' On failure the method returns with the point rows already removed, and the focus
                ' move at the end is skipped.
                If CompletaRigadati(RigaDiagramma) = False Then
                    Exit Sub
                End If

                ' Only a successful calculation refreshes the dependent views and switches the
                ' button caption to update mode.
                If CalcolaValoriRiga(RigaDiagramma) = True Then
                    MsgBar(
             "Aggiorna dati limite", 0)
                    AggiornaDatiLimiti(
                  CodDiag)
                    MdiInizio.AggiornaPanels(
                 CodDiag)
                    FrmGrafico.Grafico.Refresh()
                    CmdCrea.Text = "AGGIORNA"
                End If
            Else
                MsgBox("Errore nei dati",
         MsgBoxStyle.Critical, "Attenzione")

            End If

        Catch e2 As Exception
            MostraErrore(e2,
             "Memorizza dati", "")
        End Try
        TxtTMin.Focus()

    End Sub

    Private Sub CmdCancella_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdCancella.Click
        Dim R As MsgBoxResult
        ' Only the current TipoDiagramma row is removed. Its rows in the DatiPunti tables are left
        ' in place, and AcceptChanges is not called here.
        R = MsgBox("Impossibile Annullare  Elimino?", MsgBoxStyle.YesNo, "Attenzione")
        If R = MsgBoxResult.No Then
            Exit Sub
        End If
        Try
            BdnTipoDiagramma.RemoveCurrent()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Draws in data units: temperature on x and titolo on y, scaled to the picture box. The
    ''' reference limits come from RigaCo and the user's rectangle from the textboxes.
    ''' </summary>
    Private Sub DisegnaGrafico(ByRef e As Graphics)
        Using myPen As Pen = New Pen(Color.Blue, 2)  'colore linee e spessore
        myPen.Width = 0.5
        Dim CenterPoint As New Rectangle

        Dim AltezzaMax As Integer = PctGrafico.Height - 1  'altezza disegno in pixel
        Dim LarghezzaMax As Integer = PctGrafico.Width - 1 'larghezza disegno in pixel
        'Valori assoluti

        Dim th As Integer = 10   'Numero punti per curva Dry Bulb
        Dim tx As Integer = 5    'Numero punti per curva Dry Bulb
        Dim x As Integer = AltezzaMax
        Dim Y As Integer = LarghezzaMax

        Dim Pressione As Single = RigaCo.Item("Press_Atmosferica")
        ' TminA holds the reference TemperaturaMax and TmaxA holds TemperaturaMin, so deltaT is
        ' the reference temperature span.
        Dim TminA As Integer = RigaCo.Item("Temperaturamax")
        Dim TmaxA As Integer = RigaCo.Item("Temperaturamin")
        Dim XminA As Single = RigaCo.Item("Titolomin")
        Dim XMaxA As Single = RigaCo.Item("TitoloMax")
        Dim deltaT As Integer = TminA - TmaxA
        Dim DeltaX As Integer = XMaxA - XminA

        Dim StartX As Integer = 5
        Dim StartY As Single = 5
        ' StartX units of margin go on each side. For example, width 400 with TemperaturaMax 50
        ' and TemperaturaMin -10 gives 399 / (60 + 10), about 5.7 pixels per degree.
        Dim ScalaX As Single = Y / (deltaT + 2 * StartX)
        Dim ScalaY As Single = x / (DeltaX + 2 * StartY)

        'T= tbs
        'X=Abs    assoluta
        Dim UR As Single = 1

        'creo il sistema Y, Dbs  con UR Cost
        '   numero di punti da visualizzare la curva
        '   salvo i punti in un vettore di punti
        Const n_Punti = 10
        ' Bounds of 0 to n_Punti give 11 points. Any entry that CalcolaPunti_UR leaves unfilled
        ' stays at (0,0) and is still part of the polyline.
        Dim Punti(n_Punti) As Point

        CalcolaPunti_UR(RigaCo, UR, Punti)

        With e
            ' The transforms are prepended, so each point is first flipped on y, then translated,
            ' then scaled. Titolo therefore grows upward, and a titolo equal to DeltaX lands
            ' StartY units below the top.
            .ScaleTransform(ScalaX, ScalaY)

            If TmaxA < 0 Then
                ' A negative reference minimum is shifted right by its absolute value, so the
                ' lowest temperature starts StartX units from the left edge.
                .TranslateTransform(StartX + Math.Abs(TmaxA), DeltaX + StartY)
            Else
                .TranslateTransform(StartX, DeltaX + StartY)
            End If
            .ScaleTransform(1, -1)

            .SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

            Dim pto(4) As Point
            ' Polyline of the reference bounds, from the minimum temperature at titolo 0 up to the
            ' minimum titolo, across to the maximum temperature, up to the maximum titolo, then to
            ' x = 50. The Single titolo values are rounded to whole units by the Point
            ' constructor.
            pto(0) = New Point(TmaxA, 0)
            pto(1) = New Point(TmaxA, XminA)
            pto(2) = New Point(TminA, XminA)
            pto(3) = New Point(TminA, XMaxA)
            pto(4) = New Point(50, XMaxA)


            .DrawLines(Pens.RoyalBlue, pto)


            .DrawLines(Pens.Red, Punti)

            Dim Tmax As Integer
            Dim Tmin As Integer
            Dim Xmin As Single
            Dim Xmax As Single

            Try

                ' Val reads only the leading numeric text, always with '.' as the decimal mark.
                ' Empty text gives 0, and a comma ends the number.
                Tmax = Val(TxtTMax.Text)
                Tmin = Val(TxtTMin.Text)
                Xmin = Val(TxtXmin.Text)
                Xmax = Val(TxtXmax.Text)

                'punti sulla scala x, y
                Dim pt2(4) As Point
                pt2(0) = New Point(Tmin, Xmin)
                pt2(1) = New Point(Tmax, Xmin)
                pt2(2) = New Point(Tmax, Xmax)
                pt2(3) = New Point(Tmin, Xmax)
                pt2(4) = New Point(Tmin, Xmin)

                .DrawLines(Pens.Black, pt2)

                ' The y axis is flipped back so the text is not mirrored, which makes y values
                ' negative. The M, N, O and P labels mark the top-left, top-right, bottom-right
                ' and bottom-left corners of the user's rectangle.
                .ScaleTransform(1, -1)
                Using DrawFont As New Font("Microsoft Sans Serif", 5)
                Dim Dim_etichetta As New SizeF
                Dim TestoRect As New Rectangle

                Dim_etichetta = .MeasureString("M", DrawFont, 40)

                TestoRect.Width = Dim_etichetta.Width

                TestoRect.Height = Dim_etichetta.Height

                TestoRect.X = Tmin
                TestoRect.Y = -Xmax - TestoRect.Height
                .DrawString("M", DrawFont, Brushes.Black, TestoRect)

                TestoRect.X = Tmax
                TestoRect.Y = -Xmax - TestoRect.Height
                .DrawString("N", DrawFont, Brushes.Black, TestoRect)

                TestoRect.X = Tmax
                TestoRect.Y = -Xmin
                .DrawString("O", DrawFont, Brushes.Black, TestoRect)

                TestoRect.X = Tmin
                TestoRect.Y = -Xmin
                .DrawString("P", DrawFont, Brushes.Black, TestoRect)
                End Using

            Catch xx As Exception
            End Try

            Try
                ' Titolo is divided by 1000 before these calls. Any failure is swallowed, so
                ' EtiTipoDiagramma keeps its previous value.
                Dim Ur3min As Single = CalcolaUmiditaRelativa_Da_Titolo_Temp(Xmin / 1000, Tmin, Pressione)
                Dim Ur3max As Single = CalcolaUmiditaRelativa_Da_Titolo_Temp(Xmin / 1000, Tmax, Pressione)
                Dim Ur2max As Single = CalcolaUmiditaRelativa_Da_Titolo_Temp(Xmax / 1000, Tmax, Pressione)
                Dim Ur2min As Single = CalcolaUmiditaRelativa_Da_Titolo_Temp(Xmax / 1000, Tmin, Pressione)
                Dim numeroDiagramma As Integer = ValutaTipoDiagramma(Xmin / 1000, Xmax / 1000, Tmin, Tmax, Pressione)
                EtiTipoDiagramma.Text = numeroDiagramma.ToString()
            Catch ex As Exception

            End Try
        End With
        End Using

    End Sub

    Private Sub PctGrafico_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PctGrafico.Paint
        ' Each Refresh call elsewhere in the form ends up here, and the whole preview is redrawn
        ' from scratch.
        DisegnaGrafico(e.Graphics)

    End Sub

    Private Sub PctGrafico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PctGrafico.Click
        PctGrafico.Refresh()
    End Sub
    ''' <summary>
    ''' Fills the Punti array the caller passes in. It returns False without touching Punti when
    ''' tMin is not below tmax_scorr. Most values come from Riga, but DT and TitoloMax are read from
    ''' RigaCo.
    ''' </summary>
    Private Function CalcolaPunti_UR(ByVal Riga As DataRow, ByVal UR As Single, ByVal Punti As Point()) As Boolean
        'Calcola i punti della curva relativa
        Dim ris As Boolean = False
        Dim PressAtm As Single = Riga.Item("Press_Atmosferica")
        Dim tMin As Single = Riga.Item("Tmin")
        Dim tMax As Single = Riga.Item("TMax")
        Dim tmin_scorr As Single = Riga.Item("Tmin_UR")
        Dim tmax_scorr As Single = Riga.Item("Tmax_UR")
        Dim dt As Single = RigaCo.Item("DT")
        'Tmin base del triangolo del diagramma
        If tmax_scorr > T_Max_UR Then tmax_scorr = T_Max_UR
        If tMin >= tmax_scorr Then
            ris = False
        Else

            ' The curve cannot start below the diagram's minimum temperature.
            If tmin_scorr < tMin Then
                tmin_scorr = tMin
            End If
            'posso  calcolare le temperature minima e massima
            Dim NUR As Single = Math.Round(UR, 2)
            'determino Tmax che è la temperatura massima del triangolo minore =tmax_scorr oppure Tmax nominale
            Dim TMaxA As Single = CalcolaTemperatura_Titolo_UR_Tab(RigaCo("TitoloMax") / 1000, NUR, PressAtm, tMin, tMax)
            'TMaxA la temperatura corrispondente al Titolo max
            'se sforo Tmax prefissato lo riduco
            If TMaxA > tMax Then
                TMaxA = tMax
            Else
                If ValYMax > tmax_scorr Then
                    TMaxA = tmax_scorr

                End If

            End If

            'calcolo i punti della curva
            Dim TMinA As Single = tmin_scorr
            Dim ValY As Single

            'determino la temperatura di partenza
            If (UR * 100 = 100 Or UR * 100 = 0 Or UR * 100 = 50) Then
                TMinA = tMin   'punto di taratura
            ElseIf UR * 100 < 10 Then
                'caso diagramma automatico 
                TMinA = (TMaxA + tMin) / 2
                TMinA = Math.Round(TMinA, 0)
            End If
            Dim NPunti As Integer = Punti.Count
            'calcolo del passo delle temperature
            ValY = (TMaxA - TMinA) / (NPunti - 1)

            'calcolo i punti tenendo conto degli estremi
            Dim i As Integer = 0
            Do
                'temperatura limitata agli estremi
                Dim TA As Single
                ' The temperature used is capped at tmax_scorr and then at TMaxA, so the last
                ' points may repeat the end value.
                If TMinA > tmax_scorr Then
                    TA = tmax_scorr
                ElseIf TMinA > TMaxA Then
                    TA = TMaxA
                Else
                    TA = TMinA
                End If

                'serve per calcolare la pressione parz.sat
                Dim PressioneSat As Single = PressioneSaturazione_Tab(TA, 5, True)

                ' X is the temperature rounded to whole degrees. Y is the titolo from XtitoloT
                ' times 1000, stored as an integer.
                Punti(i).X = Math.Round(TA, 0) 'temp dry bulb
                Punti(i).Y = XtitoloT(PressioneSat, NUR, PressAtm, -1000, 9) * 1000 'xplot

                i = 1 + i
                'se termino ciclo
                If i >= NPunti Then
                    Exit Do
                ElseIf TA = TMaxA Or TA = tmax_scorr Then
                    Exit Do
                End If
                TMinA = TMinA + ValY

            Loop

            ris = True
        End If

        Return ris

    End Function

    Private Sub BdnTipoDiagramma_PositionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtTMax.TextChanged, TxtTMin.TextChanged, TxtXmin.TextChanged, TxtXmax.TextChanged
        ' Changes that do not come from the focused control are ignored, such as values rewritten
        ' by the binding when the position moves. The Focused property is read late-bound.
        If sender.focused = False Then Exit Sub

        Try
            ' A new row may be created but not yet used for detail editing. An existing row has
            ' its code locked and can be chosen.
            If BdnTipoDiagramma.Current.isnew = True Then
                PnlDati.Enabled = False
                CmdCrea.Text = "CREA"
                TxtCodice.Enabled = True
                CmdScegli.Enabled = False

            Else
                CmdCrea.Text = "AGGIORNA"
                PnlDati.Enabled = True
                TxtCodice.Enabled = False
                CmdScegli.Enabled = True

            End If
        Catch ex As Exception


        End Try

        PctGrafico.Refresh()

    End Sub
    ''' <summary>
    ''' The checks run in order, and only the first failing one shows a message. Val results become
    ''' Integers by rounding, so 12.6 counts as 13. For example, Xmax 95 against a reference
    ''' TitoloMax of 90 shows the maximum message and returns False.
    ''' </summary>
    Private Function ControllaValori() As Boolean
        Dim Ris As Boolean = False
        Dim Tmax As Integer = Val(TxtTMax.Text)
        Dim Tmin As Integer = Val(TxtTMin.Text)
        Dim Xmax As Integer = Val(TxtXmax.Text)
        Dim Xmin As Integer = Val(TxtXmin.Text)
        If Xmin < 0 Then
            MsgBox(
             "Il titolo minimo non può essere negativo",
             MsgBoxStyle.Critical, "Attenzione")

        ElseIf Xmax < Xmin Then

            MsgBox(
             "Il titolo minimo non può essere negativo",
             MsgBoxStyle.Critical, "Attenzione")

        ElseIf Xmax > RigaCo.Item("TitoloMax") Then
            MsgBox(
             "Il titolo massimo non può essere maggiore di " + RigaCo.Item("TitoloMax").ToString,
             MsgBoxStyle.Critical, "Attenzione")

        ElseIf Xmin < RigaCo.Item("TitoloMin") Then
            MsgBox(
             "Il titolo minimo non può essere minore di " + RigaCo.Item("TitoloMin").ToString,
             MsgBoxStyle.Critical, "Attenzione")

        ElseIf Tmax > RigaCo.Item("Temperaturamax") Then
            MsgBox(
             "La temperatura massima non può essere maggiore di " + RigaCo.Item("TemperaturaMax").ToString,
             MsgBoxStyle.Critical, "Attenzione")

        ElseIf Tmin < RigaCo.Item("TemperaturaMin") Then
            MsgBox(
             "La temperatura minima non può essere minore di " + RigaCo.Item("TemperaturaMin").ToString,
             MsgBoxStyle.Critical, "Attenzione")
        Else
            Ris = True
            Return Ris

        End If
        ' Every failing branch falls through to here.
        Ris = False
        Return Ris

    End Function


    ''' <summary>
    ''' Fills the grid step fields from the ranges typed in. The branches overlap at 50 and 100,
    ''' where the earlier branch wins, and a range outside all of them leaves the fields unchanged.
    ''' For example, 30 and -30 give 60, so DT becomes 2 and DTU 10. It returns True in every case.
    ''' </summary>
    Public Function CalcolaIntervalli() As Boolean
        Dim ris As Boolean = False
        Dim VDT As Single() = {5, 5, 10, 20, 20}
        Dim VDTU As Single() = {1, 1, 2, 5, 5}

        'calcolo del DT
        Dim Tmax As Integer = Val(TxtTMax.Text)
        Dim Tmin As Integer = Val(TxtTMin.Text)
        Dim Xmax As Integer = Val(TxtXmax.Text)
        Dim Xmin As Integer = Val(TxtXmin.Text)

        Dim DeltaT As Integer = Tmax - Tmin
        If DeltaT >= 10 And DeltaT <= 50 Then
            TxtDT.Text = "1"
            TxtDTU.Text = "5"
            TxtDV.Text = "0,005"
            TxtDVU.Text = "0,01"
            TxtDH.Text = "5"
            TxtDHU.Text = "1"

        ElseIf DeltaT >= 50 And DeltaT <= 100 Then
            TxtDT.Text = "2"
            TxtDTU.Text = "10"
            TxtDV.Text = "0,01"
            TxtDVU.Text = "0,05"
            TxtDH.Text = "10"
            TxtDHU.Text = "2"

        ElseIf DeltaT >= 100 And DeltaT <= 200 Then
            TxtDT.Text = "5"
            TxtDTU.Text = "20"
            TxtDV.Text = "0,05"
            TxtDVU.Text = "0,1"
            TxtDH.Text = "20"
            TxtDHU.Text = "5"
        End If
        ' A titolo span of 0 to 40 takes the second branch, giving DX 1 and DXU 5.
        Dim DeltaX As Integer = Xmax - Xmin
        If DeltaX >= 0 And DeltaX <= 10 Then
            TxtDX.Text = "0,1"
            TxtDXU.Text = "1"

        ElseIf DeltaX >= 10 And DeltaX <= 40 Then
            TxtDX.Text = "1"
            TxtDXU.Text = "5"

        ElseIf DeltaX >= 40 And DeltaX <= 100 Then
            TxtDX.Text = "2"
            TxtDXU.Text = "10"

        End If
        ris = True
        Return ris
    End Function


    Private Sub CmdAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAnnulla.Click
        ' Discards uncommitted edits to the current row. For a row added by AddNew and not yet
        ' committed by EndEdit, it removes the row.
        BdnTipoDiagramma.CancelEdit()
    End Sub

    Private Sub CmdScegli_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdScegli.Click, GrdTipoDiagramma.DoubleClick
        ' The chosen code goes into the shared CodiceDiagramma before Close, so the FormClosing
        ' handler refreshes the other views for this diagram.
        CodiceDiagramma = BdnTipoDiagramma.Current("CodiceDiagramma")

        Me.Close()
        Me.Dispose()
    End Sub

End Class
