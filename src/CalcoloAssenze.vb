' Rebuilds an employee's absence chains inside a three-year window from MALATTIE, with a looser
' linking rule than AssenzeClass: short gaps made only of weekends or listed holidays also count
' as continuation. calcola_assenze loads the rows, clips their starts to the window and prints a
' trace to the console. It then links consecutive rows and marks each chain's last row
' IsAssenzaUnica. calcola_data_riferimento gives the latest end date after now, or the current
' time.
Imports System.Data.OleDb
Public Class CalcoloAssenze

    Dim gConn As OleDbConnection = MainMdiForm.DIPENDENTITableAdapter.Connection

    ''' <summary>
    ''' Dates travel as dd/MM/yyyy text and are parsed back with DateTime.Parse, so the result
    ''' depends on the current culture reading the day first. The Now.ToString round trip drops
    ''' fractions of a second.
    ''' </summary>
    Public Function calcola_data_riferimento(ByVal idDipendente As Integer) As Date
        Dim dt As New DataTable
        Dim data_riferimento As Date = DateTime.Parse(Now.ToString)
        Dim strSQL As String = "SELECT TOP 1 Format(DataFine,'dd/MM/yyyy') AS DataFine FROM MALATTIE WHERE IdDipendente=" & idDipendente & " AND DataFine > Now ORDER BY DataFine DESC"
        Dim dad As OleDbDataAdapter = New OleDbDataAdapter(strSQL, gConn)
        dad.Fill(dt)
        For Each row As DataRow In dt.Rows
            data_riferimento = DateTime.Parse(row(0).ToString)

        Next
        Return data_riferimento
    End Function

    ''' <summary>
    ''' dataFineTriennio is only read; the window starts the day after the same date three years
    ''' earlier.
    ''' </summary>
    Public Function calcola_assenze(ByVal idDipendente As Integer, ByRef dataFineTriennio As Date) As List(Of AssenzaDTO)

        Dim assenze As New List(Of AssenzaDTO)
        Dim DataInizioTriennio As Date = dataFineTriennio.AddYears(-3).AddDays(1)

        Dim dt As DataTable
        Dim strSQL As String = "SELECT Format(DataInizio,'dd/MM/yyyy') AS DataInizio, Format(DataFine,'dd/MM/yyyy') AS DataFine, CodTipoAssenza, FlagProseguimento  FROM MALATTIE WHERE IdDipendente=" & idDipendente & " AND Format(DataFine,'yyyyMMdd') >= '" & Format(DataInizioTriennio, "yyyyMMdd") & "'" & " ORDER BY DataInizio"
        Dim dad As OleDbDataAdapter = New OleDbDataAdapter(strSQL, gConn)
        dt = New DataTable
        dad.Fill(dt)
        Dim assenza As AssenzaDTO
        Console.WriteLine("--------------------------------------------------------------------------------------")
        For Each row As DataRow In dt.Rows
            assenza = New AssenzaDTO

            assenza.DataInizio = DateTime.Parse(row(0).ToString)
            ' Starts before the window are clipped, so Durata counts only days inside it; no
            ' paid-day fields are loaded here.
            If assenza.DataInizio < DataInizioTriennio Then
                assenza.DataInizio = DataInizioTriennio
            End If
            assenza.DataInizioTotale = assenza.DataInizio

            assenza.DataFine = DateTime.Parse(row(1).ToString)

            assenza.Durata = assenza.DataFine.Subtract(assenza.DataInizio).Days + 1
            assenza.DurataTotale = assenza.Durata
            assenza.CodTipoAssenza = row(2)
            assenza.IsProseguimento = row(3).Equals("S")
            assenza.IsAssenzaUnica = False
            assenze.Add(assenza)
            ' The trace is written before the rows are linked, so the continuation field shows the
            ' stored flag and the gap field its default value.
            Console.WriteLine(assenza.DataInizio & " - " & assenza.DataFine & " - " & assenza.Durata.ToString.PadLeft(2) & " - " & assenza.IsProseguimento.ToString.PadLeft(5) & " - " & assenza.DataInizioTotale.ToString.PadLeft(10) & " - " & assenza.DurataTotale.ToString.PadLeft(2) & " - " & assenza.GiorniInterruzione.ToString.PadLeft(2) & " - " & assenza.IsAssenzaUnica)
        Next
        Console.WriteLine(" ")
        Dim assenzaOld As New AssenzaDTO

        Dim counter As Integer = 0
        For Each row As AssenzaDTO In assenze
            Dim found As Boolean = False
            If counter > 0 Then
                ' A row links as in AssenzeClass when it is flagged or contiguous, but without any
                ' check on absence codes.
                If row.IsProseguimento Or row.DataInizio.Subtract(assenzaOld.DataFine).Days = 1 Then
                    found = True
                    '14/7/2022
                ElseIf row.DataInizio.Subtract(assenzaOld.DataFine).Days < 6 Then
                    found = True

                    Dim currentdate As Date
                    currentdate = assenzaOld.DataFine.AddDays(1)
                    ' Each clear day must be a Saturday, a Sunday or an entry of gElencoFestivita;
                    ' the first working day breaks the link. An end on Friday and a start on
                    ' Monday leave only Saturday and Sunday, so the rows link. An end on Thursday
                    ' leaves Friday, which breaks the link unless it is listed.
                    While currentdate < row.DataInizio
                        Dim isHoliday = False
                        'controllo fine settimana 

                        If currentdate.DayOfWeek = DayOfWeek.Saturday Or currentdate.DayOfWeek = DayOfWeek.Sunday Then
                            isHoliday = True

                        Else
                            For Each dataFest In GlobalsModule.gElencoFestivita
                                If dataFest.Equals(currentdate) Then
                                    isHoliday = True
                                    Exit For
                                End If
                            Next
                        End If

                        If isHoliday = False Then
                            found = False
                            Exit While
                        End If
                        currentdate = currentdate.AddDays(1)

                    End While
                End If


                If found Then
                    assenze(counter).IsProseguimento = True
                    assenze(counter).DataInizioTotale = assenzaOld.DataInizioTotale
                    assenze(counter).DurataTotale = row.Durata + assenzaOld.DurataTotale
                    assenze(counter).GiorniInterruzione = 0
                Else
                    assenze(counter).IsProseguimento = False
                    assenze(counter).DataInizioTotale = row.DataInizio

                    assenze(counter).DurataTotale = row.Durata
                    ' An end on the 10th and a start on the 15th give 4 clear days.
                    assenze(counter).GiorniInterruzione = row.DataInizio.Subtract(assenzaOld.DataFine).Days - 1
                    assenze(counter - 1).IsAssenzaUnica = True
                End If

            End If

            ' Taken after the update, so the next row sees the chain start and running total.
            assenzaOld = cloneAssenza(row)

            counter += 1
        Next
        ' The final row always closes the last chain.
        If counter > 0 Then
            assenze(counter - 1).IsAssenzaUnica = True
        End If
        Return assenze
    End Function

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
