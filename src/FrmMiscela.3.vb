' Sets up the form's bindings: it fills and loads the calculation table, places labels and
' percentage boxes over their matching text boxes, binds the two combo boxes to the calculation
' table and to a filtered unit-of-measure view, and ties the code labels to the current
' transformation.
Partial Public Class FrmMiscela
    Inherits System.Windows.Forms.Form

    Private WithEvents CmdNuovo As System.Windows.Forms.Button
    Private WithEvents CmdSalva As System.Windows.Forms.Button
    Private WithEvents CmdCollega As System.Windows.Forms.Button
    Private WithEvents CmdDatiProva As System.Windows.Forms.Button
    Private WithEvents CmdCalcola As System.Windows.Forms.Button
    Private WithEvents CmdChiudi As System.Windows.Forms.Button

    Private Sub InizializzaBinding()
        ' Any failing step shows the error, then Resume Next continues with the following
        ' statement, so the remaining bindings still run.
        On Error GoTo Errore
        Dim f As Font
        Dim e As DataRowView

        f = New Font("Microsoft Sans Serif", 8.0F, FontStyle.Regular)

        CreaDati_Calcolo(_Tabella_Dati_Calcolo)

        CaricaDati_Calcolo()

        ' Each label takes its text box's position, so both occupy the same spot.
        EtiTemperatura1.Location = TxtTemperatura1.Location
        EtiUR1.Location = TxtUR1.Location
        EtiPortata1.Location = TxtPortata1.Location
        EtiPortata2.Location = TxtPortata2.Location
        EtiPortataM.Location = TxtPortataM.Location
        EtiTemperaturaM.Location = TxtTemperaturaM.Location
        EtiURM.Location = TxtURM.Location
        EtiTemperatura2.Location = TxtTemperatura2.Location
        EtiUR2.Location = TxtUR2.Location
        TxtPortata2Perc.Location = TxtPortata2.Location
        TxtPortata1Perc.Location = TxtPortata1.Location

        ' Clearing the filter first leaves only the LIKE filter, which keeps rows whose CodiceGf
        ' starts with "Po".
        DvUnitaMisuraAria.RowFilter = Nothing
        DvUnitaMisuraAria.RowFilter = "CodiceGf like  'Po%'"

        CmbDatiIngresso.ValueMember = "Codice"
        CmbDatiIngresso.DisplayMember = "Dato"
        CmbDatiIngresso.DataSource = _Tabella_Dati_Calcolo

        CmbUnitaMisura.ValueMember = "CodiceUM"
        CmbUnitaMisura.DisplayMember = "NomeUM"
        CmbUnitaMisura.DataSource = DvUnitaMisuraAria


        ' Index 1 is the second filtered row; with fewer than two rows this raises an error that
        ' the handler reports and skips.
        CmbUnitaMisura.SelectedIndex = 1

        EtiCodiceTrasformazione.DataBindings.Add("Text", BdsTrasformazioniCor, "CodiceTrasformazione")
        EtiCodicePunto1.DataBindings.Add("Text", BdsTrasformazioniCor, "CodicePuntoIn")
        EtiCodicePunto2.DataBindings.Add("Text", BdsTrasformazioniCor, "CodicePuntoFin")
        EtiCodicePunto3.DataBindings.Add("Text", BdsTrasformazioniCor, "CodicePunto3")
        EtiTracciaBreve.DataBindings.Add("Text", BdsTrasformazioniCor, "CodTrasf_TracciaBreve")

        TxtPortata1.Visible = False

        Exit Sub
Errore:
        ShowError()
        Resume Next
    End Sub
End Class
