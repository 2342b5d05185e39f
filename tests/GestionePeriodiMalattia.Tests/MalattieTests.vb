' Jobs 5 to 9: GestioneMalattieForm as MainMdiForm's menus open it for the current employee.
Public Class MalattieTests

    Private ReadOnly m_id As Integer

    Public Sub New()
        NuovoDatabase()
        m_id = NuovoDipendente("Rossi", New Date(2010, 3, 1))
    End Sub

    Private Function Apri(ByVal gestore As String) As GestioneMalattieForm
        Modulo(Of MainMdiForm)().IdDipendente = m_id
        Modulo(Of GestioneDipendentiForm)().IdDipendente = m_id
        Menu(gestore)
        Return Modulo(Of GestioneMalattieForm)()
    End Function

    Private Shared Sub Periodo(ByVal scheda As GestioneMalattieForm, ByVal inizio As Date, ByVal fine As Date, ByVal motivazione As Integer)
        Controllo(Of DateTimePicker)(scheda, "DateTimePicker1").Value = inizio
        Controllo(Of DateTimePicker)(scheda, "DateTimePicker2").Value = fine
        Controllo(Of ComboBox)(scheda, "ComboBox1").SelectedIndex = motivazione
    End Sub

    Private Shared Function Nuova(ByVal inizio As Date, ByVal fine As Date, ByVal codice As String) As AssenzaDTO
        Dim durata As Integer = fine.Subtract(inizio).Days + 1
        Return New AssenzaDTO With {.DataInizio = inizio, .DataFine = fine, .DataInizioTotale = inizio, .Durata = durata, .DurataTotale = durata,
                                    .CodTipoAssenza = codice, .IsAssenzaUnica = True, .FlagDatiAction = "I"}
    End Function

    <Fact>
    Public Sub Nuovo_evento_poi_proseguimento_e_riepilogo()
        Dim scheda As GestioneMalattieForm = Apri("NuovaMalattiaStripMenuItem_Click")
        Periodo(scheda, New Date(2024, 1, 10), New Date(2024, 1, 20), 0)
        Assert.Equal("11", Controllo(Of TextBox)(scheda, "TextBox1").Text)
        Conferma(scheda, "Button1")

        ' The next day forces a continuation; a hospital stay, so a new row joined to the last.
        scheda = Apri("NuovaMalattiaStripMenuItem_Click")
        Periodo(scheda, New Date(2024, 1, 21), New Date(2024, 2, 15), 1)
        Assert.True(Controllo(Of RadioButton)(scheda, "RadioButton2").Checked)
        Conferma(scheda, "Button1")

        Dim righe As DataTable = Leggi("SELECT CodTipoAssenza, Pagati_100, BonusOspedale, FlagProseguimento, TotPagabili_100 FROM MALATTIE ORDER BY DataInizio")
        Assert.Equal({"M", 11S, 0S, "N", 214S}, righe.Rows(0).ItemArray)
        Assert.Equal({"O", 0S, 26S, "S", 214S}, righe.Rows(1).ItemArray)

        ' Salva goes on to the summary.
        scheda = Modulo(Of GestioneMalattieForm)()
        Assert.Equal("RIEPILOGO", scheda.Action)
        Dim griglia As DataGridView = Controllo(Of DataGridView)(scheda, "DataGridView1")
        Assert.Equal(2, griglia.Rows.Count)
        Assert.Equal("26", griglia.Rows(1).Cells(6).Value.ToString)
        Assert.Equal("S", griglia.Rows(1).Cells(13).Value)
        Assert.Equal("365", Controllo(Of Label)(scheda, "Label28").Text)
        Assert.Equal("328", Controllo(Of Label)(scheda, "Label25").Text)
    End Sub

    ' A new event that is not a continuation, saved after the events already stored.
    Private Function NuovoNonProseguimento(ByVal inizio As Date, ByVal fine As Date, ByVal motivazione As Integer) As DataRow
        Dim scheda As GestioneMalattieForm = Apri("NuovaMalattiaStripMenuItem_Click")
        Periodo(scheda, inizio, fine, motivazione)
        Controllo(Of RadioButton)(scheda, "RadioButton1").Checked = True
        Conferma(scheda, "Button1")
        Return Leggi("SELECT BonusOspedale, Pagati_100 FROM MALATTIE WHERE DataInizio=?", inizio).Rows(0)
    End Function

    <Fact>
    Public Sub Nuovo_evento_dopo_un_proseguimento_iniziato_prima_del_triennio()
        ' The window ending 06/03/2024 starts 07/03/2021: its first row continues an event left out.
        NuovoEvento(m_id, "M", New Date(2021, 3, 1), New Date(2021, 3, 3), 3)
        NuovoEvento(m_id, "M", New Date(2021, 3, 8), New Date(2021, 3, 10), 3, "S")
        Assert.Equal({0S, 2S}, NuovoNonProseguimento(New Date(2024, 3, 5), New Date(2024, 3, 6), 0).ItemArray)
    End Sub

    <Fact>
    Public Sub Nuovo_ricovero_ha_solo_il_bonus_ospedale_rimasto()
        ' 46 of the 61 bonus days went to a stay that ended less than 62 days before: 15 are left.
        NuovoEvento(m_id, "O", New Date(2024, 1, 1), New Date(2024, 2, 15))
        Esegui("UPDATE MALATTIE SET BonusOspedale=46")
        Assert.Equal({15S, 16S}, NuovoNonProseguimento(New Date(2024, 3, 1), New Date(2024, 3, 31), 1).ItemArray)
    End Sub

    <Fact>
    Public Sub Evento_pregresso_salvato_in_minuscolo_con_i_giorni_al_50()
        Dim scheda As GestioneMalattieForm = Apri("MalattiePregresseToolStripMenuItem_Click")
        Periodo(scheda, New Date(2013, 3, 5), New Date(2013, 3, 10), 0)
        Controllo(Of TextBox)(scheda, "TextBox2").Text = "2"
        Conferma(scheda, "Button1")

        Dim riga As DataRow = Leggi("SELECT CodTipoAssenza, Pagati_100, Pagati_50 FROM MALATTIE").Rows(0)
        Assert.Equal({"m", 4S, 2S}, riga.ItemArray)
    End Sub

    <Fact>
    Public Sub Modifica_ultimo_evento_sposta_la_fine_e_ricalcola_i_pagati()
        ' An event before 2013 with paid days is refused, and the form is not opened on it.
        NuovoEvento(m_id, "m", New Date(2012, 5, 2), New Date(2012, 5, 4), 3)
        Rispondi(Sub() Apri("ModMalattiaToolStripMenuItem_Click"), DialogResult.OK)
        Assert.NotEqual("MODIFICA", Modulo(Of GestioneMalattieForm)().Action)

        NuovoEvento(m_id, "M", New Date(2024, 1, 10), New Date(2024, 1, 20), 11)
        Dim scheda As GestioneMalattieForm = Apri("ModMalattiaToolStripMenuItem_Click")
        Assert.Equal("11", Controllo(Of TextBox)(scheda, "TextBox1").Text)
        Controllo(Of DateTimePicker)(scheda, "DateTimePicker2").Value = New Date(2024, 1, 31)
        Conferma(scheda, "Button1")

        Dim righe As DataTable = Leggi("SELECT DataInizio, DataFine, DataFine-DataInizio+1, Pagati_100, TotPagabili_100 FROM MALATTIE ORDER BY DataInizio")
        Assert.Equal(2, righe.Rows.Count)
        Assert.Equal({New Date(2024, 1, 10), New Date(2024, 1, 31), 22.0, 22S, 214S}, righe.Rows(1).ItemArray)
    End Sub

    <Fact>
    Public Sub Cancellazione_ultimo_evento_toglie_solo_l_ultimo()
        NuovoEvento(m_id, "M", New Date(2024, 1, 10), New Date(2024, 1, 20), 11)
        NuovoEvento(m_id, "M", New Date(2024, 5, 2), New Date(2024, 5, 4), 3)
        Dim scheda As GestioneMalattieForm = Apri("CancMalattiaToolStripMenuItem_Click")
        Assert.False(Controllo(Of DateTimePicker)(scheda, "DateTimePicker1").Enabled)
        Assert.Equal(New Date(2024, 5, 2), Controllo(Of DateTimePicker)(scheda, "DateTimePicker1").Value.Date)

        Conferma(scheda, "Button3")
        Dim restano As DataTable = Leggi("SELECT DataInizio FROM MALATTIE")
        Assert.Equal(1, restano.Rows.Count)
        Assert.Equal(New Date(2024, 1, 10), restano.Rows(0)(0))
    End Sub

    <Fact>
    Public Sub ElaboraAssenze_unisce_solo_i_proseguimenti_e_segna_l_ultimo_evento()
        Dim elenco As New List(Of AssenzaDTO) From {
            Nuova(New Date(2024, 1, 1), New Date(2024, 1, 5), "m"),
            Nuova(New Date(2024, 1, 6), New Date(2024, 1, 8), "M"),
            Nuova(New Date(2024, 1, 9), New Date(2024, 1, 12), "O")}
        ' As CalcolaAssenze reads them from the database.
        For Each assenza As AssenzaDTO In elenco
            assenza.IsAssenzaUnica = False
        Next
        elenco = New AssenzeClass().ElaboraAssenze(elenco)

        ' A past (lower-case) event is not continued by the next day, an upper-case one is.
        Assert.Equal({False, False, True}, elenco.Select(Function(a) a.IsProseguimento).ToArray())
        Assert.Equal(New Date(2024, 1, 6), elenco(2).DataInizioTotale)
        Assert.Equal(7, elenco(2).DurataTotale)
        Assert.Equal({True, False, True}, elenco.Select(Function(a) a.IsAssenzaUnica).ToArray())
        Assert.Equal({False, True, True}, elenco.Select(Function(a) a.IsUltimoEvento).ToArray())

        ' An aspettativa never continues an illness, even on the next day.
        elenco = New AssenzeClass().ElaboraAssenze(New List(Of AssenzaDTO) From {Nuova(New Date(2024, 1, 20), New Date(2024, 1, 22), "M"), Nuova(New Date(2024, 1, 23), New Date(2024, 1, 30), "A")})
        Assert.False(elenco(1).IsProseguimento)
        Assert.Equal({False, True}, elenco.Select(Function(a) a.IsUltimoEvento).ToArray())

        ' A list whose only row is to be deleted.
        Dim sola As AssenzaDTO = Nuova(New Date(2024, 2, 1), New Date(2024, 2, 3), "M")
        sola.FlagDatiAction = "D"
        Assert.Single(New AssenzeClass().ElaboraAssenze(New List(Of AssenzaDTO) From {sola}))
    End Sub

    <Fact>
    Public Sub CalcoloDelComporto_prende_il_prolungato_della_seconda_passata_quando_e_piu_lungo()
        ' Hired 01/03/2016: at the start of the last event (01/03/2022, 2191 days) the employee is in
        ' band 2, at its end in band 3 (365 days, no prolonged period). Two absences close together
        ' of 250 + 30 days reach band 2's 274, so the second pass, as of that start, gives the
        ' prolonged 411 days, which replace the 365.
        Dim id As Integer = NuovoDipendente("Fascia", New Date(2016, 3, 1))
        NuovoEvento(id, "M", New Date(2021, 1, 1), New Date(2021, 9, 7))
        NuovoEvento(id, "M", New Date(2021, 9, 17), New Date(2021, 10, 16))
        NuovoEvento(id, "M", New Date(2022, 3, 1), New Date(2022, 3, 10))
        Dim elenco As List(Of AssenzaDTO) = New AssenzeClass().CalcolaAssenze(id, New Date(2022, 3, 10))

        Dim primaPassata As New ComportoClass()
        primaPassata.CalcolaComporto(New Date(2016, 3, 1), elenco, New Date(2022, 3, 10))
        Assert.Equal(365, primaPassata.GiorniComporto)

        Dim scheda As New GestioneMalattieForm()
        Imposta(scheda, "m_id_dipendente", id)
        Assert.Equal(411, scheda.CalcoloDelComporto(New Date(2016, 3, 1), elenco).GiorniComporto)
    End Sub

End Class
