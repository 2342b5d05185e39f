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

    Private Shared Function Codice(ByVal scheda As GestioneMalattieForm) As String
        Return CType(Controllo(Of ComboBox)(scheda, "ComboBox1").SelectedItem, ComboListClass).ItemData
    End Function

    ' Button1_Click past its confirmation MsgBox: the comporto, the pay split and GesioneDb (whose
    ' messages follow the action, so it runs as from the summary).
    Private Shared Sub Salva(ByVal scheda As GestioneMalattieForm, ByVal elenco As List(Of AssenzaDTO), Optional ByVal giorni50 As Integer = 0)
        Dim comporto As ComportoClass = scheda.CalcoloDelComporto(CDate(Membro(scheda, "m_data_assunzione")), elenco)
        Call New TrattamentoEconomicoClass().CalcolaTrattamentoEconomico(comporto, elenco, giorni50)
        scheda.Action = "RIEPILOGO"
        Chiama(scheda, "GesioneDb", elenco, CInt(comporto.GiorniPagabili_100))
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
        Assert.True(CBool(Chiama(scheda, "ControlloCampi")))
        Dim elenco As List(Of AssenzaDTO) = New AssenzeClass().CalcolaAssenze(m_id, New Date(2024, 1, 20))
        elenco.Add(Nuova(New Date(2024, 1, 10), New Date(2024, 1, 20), Codice(scheda)))
        Salva(scheda, elenco)

        ' The next day forces a continuation; a hospital stay, so a new row joined to the last.
        scheda = Apri("NuovaMalattiaStripMenuItem_Click")
        Periodo(scheda, New Date(2024, 1, 21), New Date(2024, 2, 15), 1)
        Assert.True(Controllo(Of RadioButton)(scheda, "RadioButton2").Checked)
        elenco = New AssenzeClass().CalcolaAssenze(m_id, New Date(2024, 2, 15))
        Dim ultima As AssenzaDTO = elenco(elenco.Count - 1)
        ultima.FlagDatiAction = "U"
        ultima.IsAssenzaUnica = False
        Dim proseguimento As AssenzaDTO = Nuova(New Date(2024, 1, 21), New Date(2024, 2, 15), Codice(scheda))
        proseguimento.IsProseguimento = True
        proseguimento.DataInizioTotale = ultima.DataInizioTotale
        proseguimento.DurataTotale = ultima.DurataTotale + proseguimento.Durata
        elenco.Add(proseguimento)
        Salva(scheda, elenco)

        Dim righe As DataTable = Leggi("SELECT CodTipoAssenza, Pagati_100, BonusOspedale, FlagProseguimento, TotPagabili_100 FROM MALATTIE ORDER BY DataInizio")
        Assert.Equal({"M", 11S, 0S, "N", 214S}, righe.Rows(0).ItemArray)
        Assert.Equal({"O", 0S, 26S, "S", 214S}, righe.Rows(1).ItemArray)

        scheda = Apri("RiepilogoMalattieToolStripMenuItem_Click")
        Dim griglia As DataGridView = Controllo(Of DataGridView)(scheda, "DataGridView1")
        Assert.Equal(2, griglia.Rows.Count)
        Assert.Equal("26", griglia.Rows(1).Cells(6).Value.ToString)
        Assert.Equal("S", griglia.Rows(1).Cells(13).Value)
        Assert.Equal("365", Controllo(Of Label)(scheda, "Label28").Text)
        Assert.Equal("328", Controllo(Of Label)(scheda, "Label25").Text)
    End Sub

    <Fact>
    Public Sub Evento_pregresso_salvato_in_minuscolo_con_i_giorni_al_50()
        Dim scheda As GestioneMalattieForm = Apri("MalattiePregresseToolStripMenuItem_Click")
        Periodo(scheda, New Date(2013, 3, 5), New Date(2013, 3, 10), 0)
        Controllo(Of TextBox)(scheda, "TextBox2").Text = "2"
        Assert.True(CBool(Chiama(scheda, "ControlloCampi")))
        Dim elenco As List(Of AssenzaDTO) = New AssenzeClass().CalcolaAssenze(m_id, New Date(2013, 3, 10))
        Dim pregressa As AssenzaDTO = Nuova(New Date(2013, 3, 5), New Date(2013, 3, 10), Codice(scheda))
        pregressa.GiorniPagati_50 = 2
        elenco.Add(pregressa)
        Salva(scheda, elenco, 2)

        Dim riga As DataRow = Leggi("SELECT CodTipoAssenza, Pagati_100, Pagati_50 FROM MALATTIE").Rows(0)
        Assert.Equal({"m", 4S, 2S}, riga.ItemArray)
    End Sub

    <Fact>
    Public Sub Cancellazione_ultimo_evento_toglie_solo_l_ultimo()
        NuovoEvento(m_id, "M", New Date(2024, 1, 10), New Date(2024, 1, 20), 11)
        NuovoEvento(m_id, "M", New Date(2024, 5, 2), New Date(2024, 5, 4), 3)
        Dim scheda As GestioneMalattieForm = Apri("CancMalattiaToolStripMenuItem_Click")
        Assert.False(Controllo(Of DateTimePicker)(scheda, "DateTimePicker1").Enabled)
        Assert.Equal(New Date(2024, 5, 2), Controllo(Of DateTimePicker)(scheda, "DateTimePicker1").Value.Date)

        ' Button3_Click's DELETE, past its confirmation MsgBox, on the id the form loaded.
        Esegui("DELETE FROM MALATTIE WHERE IdMalattia=?", Membro(scheda, "m_id_ultima_assenza"))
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
