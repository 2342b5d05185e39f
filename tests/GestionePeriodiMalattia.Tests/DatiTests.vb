' The data layer through the Jet stand-in, on a database of the test's own.
Public Class DatiTests

    ''' <summary>
    ''' xUnit builds a new instance for every test, so this constructor runs before each one. It
    ''' points DataDirectory at a new empty folder and restarts the main form on it, so rows written
    ''' by one test never reach the next.
    ''' </summary>
    Public Sub New()
        NuovoDatabase()
    End Sub

    <Fact>
    Public Sub Le_assenze_salvate_si_rileggono_con_l_ultima_per_data_fine()
        Dim id As Integer = NuovoDipendente("Rossi", New Date(2010, 3, 1))
        ' The "M" event is stored with 11 days paid at 100%. The "o" event passes no paid days, so
        ' NuovoEvento writes 0 for it.
        NuovoEvento(id, "M", New Date(2024, 1, 10), New Date(2024, 1, 20), 11)
        NuovoEvento(id, "o", New Date(2024, 3, 1), New Date(2024, 3, 5))

        Dim assenze As New AssenzeClass()
        Dim ultima As AssenzaDTO = assenze.GetUltimaAssenza(id)
        ' The latest event is the one ending 05/03/2024, not the one ending 20/01/2024.
        Assert.Equal("o", ultima.CodTipoAssenza)
        Assert.Equal(New Date(2024, 3, 1), ultima.DataInizio)
        Assert.Equal(New Date(2024, 3, 5), assenze.CalcolaDataFineUltimaAssenza(id))

        ' Both events fall before the reference date and come back oldest first, which is why the
        ' asserts below read index 0 as the "M" event.
        Dim elenco As List(Of AssenzaDTO) = assenze.CalcolaAssenze(id, New Date(2024, 3, 5))
        Assert.Equal(2, elenco.Count)
        Assert.Equal(11, elenco(0).GiorniPagati_100)
        ' From 10/01 to 20/01 counting both ends is 11 days, and all of them are paid at 100% as
        ' stored.
        Assert.Equal(11, elenco(0).Durata)
        ' The stored code is lower-case "o", yet it is still described as a hospital stay.
        Assert.Equal("Ricovero ospedaliero", elenco(1).TipoAssenza)
        Assert.True(elenco(1).IsUltimoEvento)
        Assert.False(elenco(0).IsUltimoEvento)
    End Sub

    <Fact>
    Public Sub La_finestra_di_tre_anni_taglia_l_assenza_a_cavallo_e_cumula_le_precedenti()
        ' Window ending 10/01/2024 starts 11/01/2021. Before it: M paid 5 days counts, the
        ' aspettativa (lower-case, so also left out by <> 'A') does not. Across it: 121 days paid at
        ' 100% of which the 41 before 11/01/2021 are taken off.
        Dim id As Integer = NuovoDipendente("Bianchi", New Date(2010, 3, 1))
        NuovoEvento(id, "M", New Date(2020, 10, 1), New Date(2020, 10, 5), 5)
        NuovoEvento(id, "a", New Date(2020, 11, 1), New Date(2020, 11, 10), 10)
        NuovoEvento(id, "M", New Date(2020, 12, 1), New Date(2021, 3, 31), 121)

        ' The reference date 10/01/2024 puts the start of the three-year window at 11/01/2021.
        Dim elenco As List(Of AssenzaDTO) = New AssenzeClass().CalcolaAssenze(id, New Date(2024, 1, 10))
        Assert.Equal(1, elenco.Count)
        Assert.True(elenco(0).IsAssenzaDivisa)
        Assert.Equal(New Date(2020, 12, 1), elenco(0).DataInizioEffettiva)
        ' DataInizioEffettiva keeps the real start, while DataInizio is moved up to the window
        ' start.
        Assert.Equal(New Date(2021, 1, 11), elenco(0).DataInizio)
        ' 01/12/2020 to 31/03/2021 is 121 days. The days before 11/01/2021 are 31 in December plus
        ' 10 in January, 41 in all, which leaves 80.
        Assert.Equal(80, elenco(0).Durata)
        Assert.Equal(80, elenco(0).GiorniPagati_100)
        ' Only the earlier "M" event's 5 paid days are cumulated. The 10 days of the "a" event are
        ' not.
        Assert.Equal(5, elenco(0).GiorniCumulati)
    End Sub

    <Fact>
    Public Sub Cancellazione_dati_parte_dall_ultimo_inizio_e_toglie_gli_eventi_finiti_prima()
        ' With no events stored, the form offers only "Chiudi".
        Dim vuoto As New CancellazioneDatiForm()
        vuoto.Show()
        Assert.Equal("Chiudi", CType(Membro(vuoto, "Button1"), Button).Text)

        Dim id As Integer = NuovoDipendente("Verdi", New Date(2005, 1, 1))
        ' The cut-off shown is five years before the last start (01/03/2024), so it is 01/03/2019.
        ' The first event ends before that date and is removed. The second ends on it and is kept.
        NuovoEvento(id, "M", New Date(2018, 12, 20), New Date(2018, 12, 31))
        NuovoEvento(id, "M", New Date(2019, 2, 20), New Date(2019, 3, 1))
        NuovoEvento(id, "M", New Date(2024, 3, 1), New Date(2024, 3, 5))

        Dim modulo As New CancellazioneDatiForm()
        modulo.Show()
        Assert.NotEqual("Chiudi", CType(Membro(modulo, "Button1"), Button).Text)
        Assert.Equal("01/03/2019", CType(Membro(modulo, "Label3"), Label).Text)
        vuoto.Dispose()

        ' Conferma answers the confirmation Yes and the result box OK, and the form disposes
        ' itself afterwards.
        Conferma(modulo, "Button1")
        Assert.True(modulo.IsDisposed)
        Assert.Equal(2, Leggi("SELECT * FROM MALATTIE").Rows.Count)
        Assert.Equal(New Date(2019, 2, 20), Leggi("SELECT MIN(DataInizio) FROM MALATTIE").Rows(0)(0))
    End Sub

End Class
