' Computes an employee's absences over a three-year window ending on a given date, reading
' MALATTIE through the connection of the main form's table adapter. CalcolaAssenze totals the paid
' days of older absences still chained into the window, then turns each absence ending inside it
' into an AssenzaDTO, trimming any part before the window. It passes the list to ElaboraAssenze,
' which links consecutive rows into chains and marks the last chain. GetUltimaAssenza and
' CalcolaDataFineUltimaAssenza find the latest stored absence.
Imports System.Data.OleDb

Public Class AssenzeClass
    ''' <summary>
    ''' Shared with MainMdiForm's DIPENDENTITableAdapter. Fill opens and closes it itself when it is
    ''' closed, while GetUltimaAssenza opens and closes it explicitly.
    ''' </summary>
    Dim gConn As OleDbConnection = MainMdiForm.DIPENDENTITableAdapter.Connection
    Dim m_DataFineUltimaMalattia As Date

    ''' <summary>
    ''' Makes two passes, both ordered by DataInizio and comparing DataFine as yyyyMMdd text with
    ''' the window start. The first pass reads non-A absences ending before the window and only
    ''' feeds the carried-over day count; the second builds the returned rows.
    ''' </summary>
    Public Function CalcolaAssenze(ByVal idDipendente As Integer, ByVal DataFineUltimaAssenza As Date) As List(Of AssenzaDTO)
        Dim listAssenze As New List(Of AssenzaDTO)
        Dim dt As DataTable
        ' The first day of the three-year window that ends on DataFineUltimaAssenza. For example,
        ' 10/03/2024 gives 11/03/2021.
        Dim DataInizioTriennio As Date = DataFineUltimaAssenza.AddYears(-3).AddDays(1)
        Dim strSQL As String = "SELECT DataInizio, DataFine, Pagati_100, Pagati_80, Pagati_66, Pagati_50, CodTipoAssenza FROM MALATTIE WHERE CodTipoAssenza <> 'A' AND IdDipendente=" & idDipendente & " AND Format(DataFine,'yyyyMMdd') < '" & Format(DataInizioTriennio, "yyyyMMdd") & "'" & "ORDER BY DataInizio"
        Dim dad As OleDbDataAdapter = New OleDbDataAdapter(strSQL, gConn)
        Dim contaInizioAssenza As Integer = 0
        Dim giorniAlPrimoRiscalcolo As Integer = 0
        Dim dataFineMalattiaSalto As Date
        dt = New DataTable
        dad.Fill(dt)

        ' Rows starting before 2013 are ignored, and the total kept is that of the chain still
        ' running when the window opens.
        For Each row As DataRow In dt.Rows
            If Year(row(0)) < 2013 Then
                Continue For
            End If
            ' dataFineMalattiaSalto keeps the default Date until the first counted row, which
            ' records its end date and starts the total.
            If dataFineMalattiaSalto = Nothing Then
                If row(6).ToString.Equals("A") = False Then
                    dataFineMalattiaSalto = CDate(row(1))
                End If

                If row(0) < DataInizioTriennio Then
                    giorniAlPrimoRiscalcolo += row(2) + row(3) + row(4) + row(5)
                End If
            Else
                '14/7/2022
                If row(0) < DataInizioTriennio Then
                    ' A gap of 60 or more clear days restarts the count. After an end on
                    ' 01/01/2023, AddDays(61) gives 03/03/2023, so a start on 03/03 resets the
                    ' count and a start on 02/03 keeps adding.
                    If dataFineMalattiaSalto.AddDays(61) <= row(0) Then
                        giorniAlPrimoRiscalcolo = 0
                    End If
                    giorniAlPrimoRiscalcolo += (row(2) + row(3) + row(4) + row(5))
                    If row(1) > DataInizioTriennio Then
                        ' Keeps only the days before the window by removing those from the window
                        ' start to the row end inclusive.
                        giorniAlPrimoRiscalcolo -= (row(1).Subtract(DataInizioTriennio).Days + 1)
                    End If

                    If row(6).ToString.Equals("A") = False Then
                        dataFineMalattiaSalto = CDate(row(1))
                    End If
                Else
                    '20-05-2013 verificare che non ho 2 periodi legati a causa infortuni
                    'SE LA STESSO CONTINUA E' FINITA DA PIU' DI 60 GIORNI RIPARTO DA DA CAPO
                    If dataFineMalattiaSalto.AddDays(61) <= row(0) And contaInizioAssenza = 0 Then
                        giorniAlPrimoRiscalcolo = 0
                    End If

                    contaInizioAssenza += 1

                    If row(6).ToString.Equals("A") = False Then
                        dataFineMalattiaSalto = CDate(row(1))
                    End If
                End If
            End If


        Next

        '10-08-2016 NUOVO TRACCIATO 
        strSQL = "SELECT DataInizio, DataFine, MALATTIE.CodTipoAssenza, BonusOspedale, BonusMalattia, Pagati_100, Pagati_50, Penalizzati_100, Penalizzati_50, FlagProseguimento, IdMalattia, Non_Pagati,TipoAssenza, FlagPenalizzazione, Pagati_80, Pagati_66  FROM MALATTIE INNER JOIN TIPOASSENZA On MALATTIE.CodTipoAssenza=TIPOASSENZA.CodTipoAssenza WHERE IdDipendente=" & idDipendente & " AND Format(DataFine,'yyyyMMdd') >= '" & Format(DataInizioTriennio, "yyyyMMdd") & "'" & " ORDER BY DataInizio"

        Dim assenza As AssenzaDTO
        dad = New OleDbDataAdapter(strSQL, gConn)
        dt = New DataTable
        dad.Fill(dt)
        For Each row As DataRow In dt.Rows
            assenza = New AssenzaDTO
            ' Only the first row gets the carried-over total; later rows get 0.
            assenza.GiorniCumulati = giorniAlPrimoRiscalcolo
            giorniAlPrimoRiscalcolo = 0
            assenza.DataInizio = CDate(row(0))
            ' The real start is kept in DataInizioEffettiva and DataInizio moves to the window
            ' start, so Durata counts only days inside the window.
            If assenza.DataInizio < DataInizioTriennio Then
                assenza.IsAssenzaDivisa = True
                assenza.DataInizioEffettiva = assenza.DataInizio
                assenza.DataInizio = DataInizioTriennio
            End If
            assenza.DataInizioTotale = assenza.DataInizio
            assenza.DataFine = CDate(row(1))
            assenza.Durata = assenza.DataFine.Subtract(assenza.DataInizio).Days + 1
            assenza.DurataTotale = assenza.Durata
            assenza.CodTipoAssenza = row(2)
            assenza.TipoAssenza = row(12)
            assenza.GiorniPagatiBonusOspedale = row(3)
            assenza.GiorniPagatiBonusMalattia = row(4)
            assenza.GiorniPagati_100 = row(5)
            assenza.GiorniPagati_80 = row(14)
            assenza.GiorniPagati_66 = row(15)
            assenza.GiorniPagati_50 = row(6)
            assenza.GiorniPagati_0 = row(11)
            assenza.IsProseguimento = row(9).Equals("S")
            'NUOVO PARTIUCOLA 
            assenza.IdMalattia = row(10)

            assenza.IsAssenzaUnica = False
            assenza.IsPenalizzazione = row(13).Equals("S")
            'ALGORITMO SMALTIMENTO GIORNI 
            If assenza.IsAssenzaDivisa Then
                ' These are the days before the window: a real start of 01/03/2021, an end of
                ' 20/03/2021 and a window start of 11/03/2021 give 20 - 10 = 10. They are taken
                ' first from the hospital bonus, then from 100 per cent, 50 per cent and unpaid
                ' days, each drained to zero before the next. The 80 and 66 per cent counts and
                ' the illness bonus are left as stored.
                Dim giorniInEccesso As Integer = (assenza.DataFine.Subtract(assenza.DataInizioEffettiva).Days + 1) - assenza.Durata
                If giorniInEccesso > 0 Then
                    If assenza.GiorniPagatiBonusOspedale >= giorniInEccesso Then
                        assenza.GiorniPagatiBonusOspedale -= giorniInEccesso
                        giorniInEccesso = 0
                    Else
                        giorniInEccesso -= assenza.GiorniPagatiBonusOspedale
                        assenza.GiorniPagatiBonusOspedale = 0
                    End If
                End If
                If giorniInEccesso > 0 Then
                    If assenza.GiorniPagati_100 >= giorniInEccesso Then
                        assenza.GiorniPagati_100 -= giorniInEccesso
                        giorniInEccesso = 0
                    Else
                        giorniInEccesso -= assenza.GiorniPagati_100
                        assenza.GiorniPagati_100 = 0
                    End If
                End If

                If giorniInEccesso > 0 Then
                    If assenza.GiorniPagati_50 >= giorniInEccesso Then
                        assenza.GiorniPagati_50 -= giorniInEccesso
                        giorniInEccesso = 0
                    Else
                        giorniInEccesso -= assenza.GiorniPagati_50
                        assenza.GiorniPagati_50 = 0
                    End If
                End If

                If giorniInEccesso > 0 Then
                    If assenza.GiorniPagati_0 >= giorniInEccesso Then
                        assenza.GiorniPagati_0 -= giorniInEccesso
                        giorniInEccesso = 0
                    Else
                        giorniInEccesso -= assenza.GiorniPagati_0
                        assenza.GiorniPagati_0 = 0
                    End If
                End If

            End If
            listAssenze.Add(assenza)
        Next
        Return ElaboraAssenze(listAssenze)
    End Function

    ''' <summary>
    ''' Rows flagged D in FlagDatiAction are never linked and keep their own duration, but they
    ''' still become the previous record for the next row. A linked row inherits the chain start and
    ''' adds its Durata to the running total. An unlinked row starts a new chain, records the clear
    ''' days since the previous end and marks the previous row IsAssenzaUnica.
    ''' </summary>
    Public Function ElaboraAssenze(ByVal assenzeList As List(Of AssenzaDTO)) As List(Of AssenzaDTO)
        '10-07-2013
        'pert far si che il datiaction delete non venga fatto contare nelle malattie cumulabili e salti
        Dim DurataTotaleAssenza As Integer
        Dim oldRecord As New AssenzaDTO
        Dim found As Boolean
        Dim counter As Integer = 0
        For Each row As AssenzaDTO In assenzeList
            found = False
            '14/07/2022
            '24/04/2023
            If counter > 0 And row.FlagDatiAction.Equals("D") = False Then


                ' And binds tighter than Or, so a stored continuation flag links on its own.
                ' Otherwise the row must start the day after the previous end, the previous code
                ' must be upper case and neither code may be A.
                If row.IsProseguimento Or row.DataInizio.Subtract(oldRecord.DataFine).Days = 1 And oldRecord.CodTipoAssenza.Equals(oldRecord.CodTipoAssenza.ToUpper) And oldRecord.CodTipoAssenza.ToUpper.Equals("A") = False And row.CodTipoAssenza.ToUpper.Equals("A") = False Then
                    found = True
                End If

                If found Then
                    assenzeList(counter).IsProseguimento = True
                    assenzeList(counter).DataInizioTotale = oldRecord.DataInizioTotale
                    ' Chained rows of 3, 4 and 5 days get 3, 7 and 12.
                    assenzeList(counter).DurataTotale = row.Durata + oldRecord.DurataTotale
                    assenzeList(counter).GiorniInterruzione = 0
                Else
                    assenzeList(counter).IsProseguimento = False
                    assenzeList(counter).DataInizioTotale = row.DataInizio

                    assenzeList(counter).DurataTotale = row.Durata
                    ' An end on the 10th and a start on the 15th give 5 - 1 = 4.
                    assenzeList(counter).GiorniInterruzione = row.DataInizio.Subtract(oldRecord.DataFine).Days - 1
                    assenzeList(counter - 1).IsAssenzaUnica = True
                End If
            Else
                assenzeList(counter).DurataTotale = row.Durata
            End If

            ' Taken after the updates, so the next row sees this chain's start and running total.
            oldRecord = cloneAssenza(row)

            counter += 1
        Next
        ' Closes the last chain at the final row, or at the row before it when the final row is
        ' flagged D.
        If counter > 0 Then
            If assenzeList(counter - 1).FlagDatiAction.Equals("D") Then
                If counter > 1 Then assenzeList(counter - 2).IsAssenzaUnica = True
            Else
                assenzeList(counter - 1).IsAssenzaUnica = True
            End If


        End If

        If assenzeList.Count > 0 Then
            If assenzeList(assenzeList.Count - 1).FlagDatiAction.Equals("D") Then
                If assenzeList.Count > 1 Then
                    DurataTotaleAssenza = assenzeList(assenzeList.Count - 2).DurataTotale
                End If
            Else
                DurataTotaleAssenza = assenzeList(assenzeList.Count - 1).DurataTotale
            End If

        End If

        ' Walks back over the last chain, marking IsUltimoEvento and giving each earlier non-D row
        ' the chain total, 12 in the example above.
        For i = assenzeList.Count - 1 To 0 Step -1
            assenzeList(i).IsUltimoEvento = True
            '14/07/2022
            If i <> assenzeList.Count - 1 And assenzeList(i).FlagDatiAction.Equals("D") = False Then
                assenzeList(i).DurataTotale = DurataTotaleAssenza
            End If
            ' Stops after the first row met with IsProseguimento False, the one opening the chain.
            ' A D row not marked IsAssenzaUnica is passed over instead.
            If assenzeList(i).IsAssenzaUnica And assenzeList(i).IsProseguimento = False Or assenzeList(i).IsAssenzaUnica = False And assenzeList(i).IsProseguimento = False And assenzeList(i).FlagDatiAction.Equals("D") = False Then
                Exit For
            End If

        Next

        Return assenzeList
    End Function

    Public Function CalcolaDataFineUltimaAssenza(ByVal idDipendente As Integer) As Date

        ' With no rows, GetUltimaAssenza returns a DTO whose DataFine keeps its default, which
        ' equals Nothing, so the current date and time is returned.
        Dim dtRet As Date = Now
        Dim dtFineUltimaAssenzaDB As Date = GetUltimaAssenza(idDipendente).DataFine
        If dtFineUltimaAssenzaDB <> Nothing Then
            dtRet = dtFineUltimaAssenzaDB
        End If
        Return dtRet
    End Function

    Public Function GetUltimaAssenza(ByVal idDipendente As Integer) As AssenzaDTO
        Dim ultimaAssenza As New AssenzaDTO
        Dim dt As DataTable
        Try
            gConn.Open()
            ' Orders by DataFine DESC, so the row read is the absence ending last.
            Dim strSQL As String = "SELECT TOP 1 DataInizio, DataFine, CodTipoAssenza, BonusOspedale, BonusMalattia, Pagati_100, Pagati_50, Penalizzati_100,Penalizzati_50, Non_Pagati, FlagProseguimento, IdMalattia, Pagati_80, Pagati_66 FROM MALATTIE WHERE IdDipendente=" & idDipendente & " ORDER BY DataFine DESC"
            Dim dad As OleDbDataAdapter = New OleDbDataAdapter(strSQL, gConn)
            dt = New DataTable
            dad.Fill(dt)
            For Each row As DataRow In dt.Rows
                ultimaAssenza.IdMalattia = row(11)
                ultimaAssenza.DataInizio = CDate(row(0))
                ultimaAssenza.DataFine = CDate(row(1))
                ultimaAssenza.Durata = ultimaAssenza.DataFine.Subtract(ultimaAssenza.DataInizio).Days + 1
                ultimaAssenza.CodTipoAssenza = row(2)
                ultimaAssenza.GiorniPagatiBonusOspedale = row(3)
                ultimaAssenza.GiorniPagati_100 = row(5)
                ultimaAssenza.GiorniPagati_80 = row(12)
                ultimaAssenza.GiorniPagati_66 = row(13)

                ultimaAssenza.GiorniPagati_50 = row(6)
                ultimaAssenza.GiorniPagati_0 = row(9)
                ultimaAssenza.IsProseguimento = row(10).Equals("S")
            Next
        Catch ex As Exception
            GetUltimaAssenza = Nothing
        Finally
            If gConn.State = ConnectionState.Open Then
                gConn.Close()
            End If

        End Try

        Return ultimaAssenza
    End Function

    ''' <summary>
    ''' Copies the fields the linking loop reads from the previous record, plus a few others.
    ''' IsProseguimento and FlagDatiAction are not copied.
    ''' </summary>
    Private Function cloneAssenza(ByVal source As AssenzaDTO) As AssenzaDTO
        Dim newAssenza As New AssenzaDTO
        newAssenza.Durata = source.Durata
        newAssenza.DurataTotale = source.DurataTotale
        newAssenza.DataFine = source.DataFine
        newAssenza.DataInizio = source.DataInizio
        newAssenza.DataInizioTotale = source.DataInizioTotale
        newAssenza.GiorniInterruzione = source.GiorniInterruzione
        newAssenza.IsAssenzaUnica = source.IsAssenzaUnica
        newAssenza.CodTipoAssenza = source.CodTipoAssenza
        Return newAssenza
    End Function

End Class
