' Backs up the shared DsCalcoli dataset to XML files in the application folder, restores it from
' those files, and copies DsCalcoli rows into a second dataset. Backup deletes any existing
' DatiCalcolo file, then writes the whole dataset and also the PuntiTrattamentoCor table on its
' own. Restore reads the same file and then calls LeggeDatiPortata. Copying matches tables by
' name, then copies row by row and column by column.
Imports System.Data.DataSet


Module VbBackupDatiCorrenti_XML

#Region "Salva Dati in XML"

    Friend Function BackupDati_Calcolo_XML() As Boolean

        Dim NomeFileDatiCalcolo As String = IO.Path.Combine(Application.StartupPath, "DatiCalcolo.XML")
        Try
            If My.Computer.FileSystem.FileExists(Application.StartupPath & "\DatiCalcolo.xml") Then
                Cancella_DatiCalcolor_XML()
            End If
        Catch ex As Exception
            MostraErrore(ex, "Salva Dati Calcolo  in XML", "")
        End Try
        ' These writes sit outside the Try, so a write failure reaches the caller and True is
        ' returned only when both files were written.
        DsCalcoli.WriteXml(NomeFileDatiCalcolo)
        DsCalcoli.PuntiTrattamentoCor.WriteXml(IO.Path.Combine(Application.StartupPath, "PuntiTrattamento.cor"))
        Return True

    End Function

#End Region


#Region "Ripristina Dati da XML"


    Friend Function RipristinaDati_Calcolo_XML() As Boolean
        Try
            ' A read failure is only reported: LeggeDatiPortata still runs and True is still
            ' returned.
            DsCalcoli.ReadXml(IO.Path.Combine(Application.StartupPath, "DatiCalcolo.XML"))
        Catch ex As Exception
            MostraErrore(ex, "Ripristina Dati Calcolo  in XML", "")
        End Try
        CAV_PortateAria_Trasformazioni.LeggeDatiPortata()
        Return True

    End Function

#End Region

#Region "Carica Dati Correnti"

    Private Function CaricaRigaTabella(_RigaTab As DataRow, Tabella_Calcolo As DataTable) As Boolean
        Dim _Carica_RigaTabella As Boolean
        Dim RigaNuovaAttuale As DataRow = Tabella_Calcolo.NewRow
        Dim RigaVecchia As DataRow
        ' With 12 source columns and 10 target columns, the loop walks the target's 10 column
        ' names; otherwise it walks the source's own columns.
        If (_RigaTab.Table.Columns.Count > Tabella_Calcolo.Columns.Count) Then
            RigaVecchia = RigaNuovaAttuale
        Else
            RigaVecchia = _RigaTab
        End If
        Try
            For Each c As DataColumn In RigaVecchia.Table.Columns
                ' The per-column Try reports one failing column and lets the remaining columns
                ' copy.
                Try
                    If Not IsDBNull(c) Then
                        Dim nomeColonna As String
                        nomeColonna = c.ColumnName.ToString
                        ' Null source values are skipped, so those target columns keep their
                        ' NewRow defaults.
                        If Not _RigaTab.IsNull(nomeColonna) Then RigaNuovaAttuale(nomeColonna) = _RigaTab(nomeColonna)
                    End If
                Catch ex As Exception
                    MostraErrore(ex, "ripristina colonna tabella", c.ColumnName)
                End Try
            Next
            Tabella_Calcolo.Rows.Add(RigaNuovaAttuale)
            _Carica_RigaTabella = True
        Catch ex As Exception
            MostraErrore(ex, "ripristina riga tabella", Tabella_Calcolo.TableName)
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Errore Generale ")
            GoTo ErroreRipristinoTabella
        End Try
        Return _Carica_RigaTabella
ErroreRipristinoTabella:
        _Carica_RigaTabella = False
        Return _Carica_RigaTabella
    End Function

    ''' <summary>
    ''' Carica le righe del DsCalcoli nelle tabelle del dataset ds
    ''' </summary>
    Friend Sub Carica_SalvadatiCorrenti(ds As DataSet)
        For Each dt As DataTable In ds.Tables
            Try
                Dim NomeTabella As String
                NomeTabella = dt.TableName
                ' A table name missing from DsCalcoli yields Nothing, and the Catch below reports
                ' it and moves on to the next table.
                If DsCalcoli.Tables(NomeTabella).Rows.Count > 0 Then
                    For Each _riga As DataRow In DsCalcoli.Tables(NomeTabella).Rows
                        CaricaRigaTabella(_riga, dt)
                    Next
                End If
            Catch ex As Exception
                MostraErrore(ex, "Carica Dati ", "")
            End Try
        Next
    End Sub

#End Region

End Module
