' The rules the event jobs rest on, on lists built here; figures worked out by hand from the code.
Public Class RegoleComportoTests

    ''' <summary>
    ''' This builds a new, unsaved single event. Durata counts both ends, so 01/01 to 05/01 gives 5,
    ''' and the total start and length start out equal to this event's own.
    ''' </summary>
    Private Shared Function Assenza(ByVal codice As String, ByVal inizio As Date, ByVal fine As Date, Optional ByVal unica As Boolean = True) As AssenzaDTO
        Dim durata As Integer = fine.Subtract(inizio).Days + 1
        Return New AssenzaDTO With {.CodTipoAssenza = codice, .DataInizio = inizio, .DataFine = fine, .DataInizioTotale = inizio,
                                    .Durata = durata, .DurataTotale = durata, .IsAssenzaUnica = unica, .FlagDatiAction = "I"}
    End Function

    ''' <summary>
    ''' The band follows the length of service at the reference date, with no absences. From
    ''' 01/01/2015, 1095 days lands on 31/12/2017, one day short of 36 months, which gives band 1
    ''' with 183 days. 1096 days reaches 36 months and gives band 2 with 274 days. 2192 days reaches
    ''' 72 months and gives band 3 with 365 days. All three stay type "B".
    ''' </summary>
    <Theory>
    <InlineData(1095, 183, 1)>
    <InlineData(1096, 274, 2)>
    <InlineData(2192, 365, 3)>
    Public Sub CalcolaComporto_sceglie_la_fascia_dai_mesi_di_servizio(ByVal giorni As Integer, ByVal comporto As Integer, ByVal fascia As Integer)
        Dim assunzione As New Date(2015, 1, 1)
        Dim calcolo As New ComportoClass()
        calcolo.CalcolaComporto(assunzione, New List(Of AssenzaDTO), assunzione.AddDays(giorni))
        Assert.Equal(comporto, calcolo.GiorniComporto)
        Assert.Equal(fascia, calcolo.Fascia)
        Assert.Equal("B", calcolo.TipoComporto)
    End Sub

    <Fact>
    Public Sub CalcolaComporto_prolunga_e_azzera_il_residuo_quando_un_assenza_supera_il_comporto()
        ' Band 1 (183 days): an absence of 200 days reaches DataInizioTotale + 183, so the period
        ' becomes "P" with 274 days; 300 days exceed even that and the residual stays at zero.
        Dim assunzione As New Date(2020, 1, 1)
        ' AddDays(299) ends the absence on its 300th day, counting both ends.
        Dim lunga As AssenzaDTO = Assenza("M", New Date(2021, 1, 1), New Date(2021, 1, 1).AddDays(299))
        Dim calcolo As New ComportoClass()
        calcolo.CalcolaComporto(assunzione, New List(Of AssenzaDTO) From {lunga}, lunga.DataFine)
        Assert.Equal("P", calcolo.TipoComporto)
        Assert.Equal(274, calcolo.GiorniComporto)
        Assert.Equal(300, calcolo.DurataTotaleAssenze)
        ' The absence is longer than even the prolonged period, so the residual stops at zero
        ' rather than going negative.
        Assert.Equal(0, calcolo.ResiduoComportoInGiorni)
    End Sub

    <Fact>
    Public Sub CalcolaComporto_non_conta_le_aspettative()
        Dim assunzione As New Date(2010, 1, 1)
        Dim elenco As New List(Of AssenzaDTO) From {
            Assenza("M", New Date(2024, 1, 10), New Date(2024, 1, 19)),
            Assenza("a", New Date(2024, 3, 1), New Date(2024, 3, 30))}
        Dim calcolo As New ComportoClass()
        calcolo.CalcolaComporto(assunzione, elenco, New Date(2024, 3, 30))
        ' Only the 10 "M" days count. The 30 days of the "a" absence are left out, so the residual
        ' is 365 minus 10, which is 355.
        Assert.Equal(10, calcolo.DurataTotaleAssenze)
        Assert.Equal(355, calcolo.ResiduoComportoInGiorni)
    End Sub

    ''' <summary>
    ''' This runs the calculation with the last event's end as the reference date, so the list must
    ''' not be empty.
    ''' </summary>
    Private Shared Function Comporto(ByVal assunzione As Date, ByVal elenco As List(Of AssenzaDTO)) As ComportoClass
        Dim calcolo As New ComportoClass()
        calcolo.CalcolaComporto(assunzione, elenco, elenco(elenco.Count - 1).DataFine)
        Return calcolo
    End Function

    <Fact>
    Public Sub Trattamento_paga_al_100_poi_all_80_e_nulla_oltre_il_comporto()
        ' Band 1 prolonged: 274 days, 122 of them at 100%. One event of 300 days: 26 unpaid,
        ' 122 at 100% and the other 152 at 80%.
        Dim elenco As New List(Of AssenzaDTO) From {Assenza("M", New Date(2021, 1, 1), New Date(2021, 1, 1).AddDays(299))}
        ' The hire date 01/06/2020 leaves the employee in band 1 on 01/01/2021. The absence then
        ' prolongs the period to 274 days: 122 at 100% plus 152 at 80%, with the remaining 300
        ' minus 274, 26 days, unpaid.
        Call New TrattamentoEconomicoClass().CalcolaTrattamentoEconomico(Comporto(New Date(2020, 6, 1), elenco), elenco)
        Assert.Equal(26, elenco(0).GiorniPagati_0)
        Assert.Equal(122, elenco(0).GiorniPagati_100)
        Assert.Equal(152, elenco(0).GiorniPagati_80)
    End Sub

    <Fact>
    Public Sub Trattamento_da_il_bonus_ospedale_ai_ricoveri_oltre_dieci_giorni()
        ' The 15-day stay is longer than ten days, so all of it is paid as hospital bonus and none
        ' of it at 100%.
        Dim elenco As New List(Of AssenzaDTO) From {Assenza("O", New Date(2024, 1, 1), New Date(2024, 1, 15))}
        Call New TrattamentoEconomicoClass().CalcolaTrattamentoEconomico(Comporto(New Date(2010, 1, 1), elenco), elenco)
        Assert.Equal(15, elenco(0).GiorniPagatiBonusOspedale)
        Assert.Equal(0, elenco(0).GiorniPagati_100)
    End Sub

    ' Short "M" events already stored this year (FlagDatiAction ""), each paid 3 days at 100%.
    Private Shared Function BreviSalvate(ByVal numero As Integer) As List(Of AssenzaDTO)
        Dim elenco As New List(Of AssenzaDTO)
        For i As Integer = 0 To numero - 1
            ' The events start on the 1st of consecutive months from February, so a count up to 11
            ' keeps the month valid. Each one lasts 3 days.
            Dim breve As AssenzaDTO = Assenza("M", New Date(2024, 2 + i, 1), New Date(2024, 2 + i, 3))
            ' An empty FlagDatiAction marks the event as already stored rather than new.
            breve.FlagDatiAction = ""
            breve.GiorniPagati_100 = 3
            elenco.Add(breve)
        Next
        Return elenco
    End Function

    ''' <summary>
    ''' With 3 short events stored, the new one is the fourth, and 3 of its days are paid at 66%.
    ''' With 4 stored, it is the fifth, and 3 of its days are paid at 50%. In both cases the
    ''' remaining day is paid at 100%.
    ''' </summary>
    <Theory>
    <InlineData(3, 3, 0)>
    <InlineData(4, 0, 3)>
    Public Sub Trattamento_penalizza_le_malattie_brevi_oltre_la_terza_dell_anno(ByVal precedenti As Integer, ByVal giorni66 As Integer, ByVal giorni50 As Integer)
        ' Short events already stored, then a new 4-day one.
        Dim elenco As List(Of AssenzaDTO) = BreviSalvate(precedenti)
        ' From 01/09 to 04/09 is 4 days.
        elenco.Add(Assenza("M", New Date(2024, 9, 1), New Date(2024, 9, 4)))
        Call New TrattamentoEconomicoClass().CalcolaTrattamentoEconomico(Comporto(New Date(2010, 1, 1), elenco), elenco)
        Dim ultima As AssenzaDTO = elenco(elenco.Count - 1)
        Assert.True(ultima.IsPenalizzazione)
        Assert.Equal(giorni66, ultima.GiorniPagati_66)
        Assert.Equal(giorni50, ultima.GiorniPagati_50)
        Assert.Equal(1, ultima.GiorniPagati_100)
    End Sub

    <Fact>
    Public Sub Trattamento_conta_i_giorni_penalizzati_nei_100_gia_usati()
        ' 200 cumulated days and three stored short events: 209 of the 214 days at 100% are used.
        ' The fourth short event gets 3 days at 66% and 1 at 100%, which leave 1 for the next one.
        Dim elenco As List(Of AssenzaDTO) = BreviSalvate(3)
        ' 200 cumulated days plus 3 events of 3 days at 100% gives the 209 days already used.
        elenco(0).GiorniCumulati = 200
        elenco.Add(Assenza("M", New Date(2024, 5, 1), New Date(2024, 5, 4)))
        elenco.Add(Assenza("M", New Date(2024, 5, 10), New Date(2024, 5, 20)))
        Call New TrattamentoEconomicoClass().CalcolaTrattamentoEconomico(Comporto(New Date(2010, 1, 1), elenco), elenco)
        Assert.Equal({3, 1}, {elenco(3).GiorniPagati_66, elenco(3).GiorniPagati_100})
        ' The last event runs from 10/05 to 20/05, 11 days. None of them are paid at 100%, and 8
        ' are paid at 80%.
        Assert.Equal(0, elenco(4).GiorniPagati_100)
        Assert.Equal(8, elenco(4).GiorniPagati_80)
    End Sub

End Class
