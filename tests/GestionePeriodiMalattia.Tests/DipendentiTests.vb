' Jobs 1 to 4: GestioneDipendentiForm as MainMdiForm's menus open it.
Public Class DipendentiTests

    ''' <summary>
    ''' As in the other test classes, each test starts on a new empty database with the main form
    ''' restarted.
    ''' </summary>
    Public Sub New()
        NuovoDatabase()
    End Sub

    <Fact>
    Public Sub Elenco_mostra_i_dipendenti_e_la_scelta_rende_corrente_il_dipendente()
        NuovoDipendente("Rossi", New Date(2010, 3, 1))
        ' Bianchi is added second with qualification "O", while Rossi gets the default "I".
        Dim id As Integer = NuovoDipendente("Bianchi", New Date(2015, 6, 1), "O")

        Menu("ElencoDipendentiToolStripMenuItem_Click")
        Dim elenco As GestioneDipendentiForm = Modulo(Of GestioneDipendentiForm)()
        Dim griglia As DataGridView = Controllo(Of DataGridView)(elenco, "DataGridView1")
        Assert.Equal(2, griglia.Rows.Count)
        ' Bianchi is in row 0 although it was inserted second, so the grid does not follow
        ' insertion order.
        Assert.Equal("Bianchi", griglia.Rows(0).Cells(2).Value)
        ' Column 6 shows the description "Operaio" rather than the stored code "O".
        Assert.Equal("Operaio", griglia.Rows(0).Cells(6).Value)

        ' The private handler is called through reflection with the grid as sender, on column 1 of
        ' row 0. Choosing a row sets the current employee on both the main form and the list form,
        ' enables the illness menus, and opens the summary for that employee.
        Chiama(elenco, "DataGridView1_CellDoubleClick", griglia, New DataGridViewCellEventArgs(1, 0))
        Dim main As MainMdiForm = Modulo(Of MainMdiForm)()
        Assert.Equal(id, main.IdDipendente)
        Assert.Equal(id, elenco.IdDipendente)
        Assert.True(Voce("MalattieMenu").Enabled)
        Assert.True(Voce("UltimoEventoToolStripMenuItem").Enabled)
        Dim riepilogo As GestioneMalattieForm = Modulo(Of GestioneMalattieForm)()
        Assert.Equal("RIEPILOGO", riepilogo.Action)
        Assert.Equal("Bianchi", Controllo(Of Label)(riepilogo, "Label8").Text)
    End Sub

    <Fact>
    Public Sub Nuovo_e_modifica_salvano_i_campi()
        Menu("InsDipendenteToolStripMenuItem_Click")
        Dim scheda As GestioneDipendentiForm = Modulo(Of GestioneDipendentiForm)()
        Controllo(Of TextBox)(scheda, "TextBox1").Text = "042"
        Controllo(Of TextBox)(scheda, "TextBox2").Text = "Neri"
        Controllo(Of TextBox)(scheda, "TextBox3").Text = "Anna"
        Controllo(Of ComboBox)(scheda, "ComboBox1").SelectedItem = "F"
        Controllo(Of DateTimePicker)(scheda, "DateTimePicker1").Value = New Date(2012, 5, 2)
        ' Index 1 of the qualification list is saved as "Operaio".
        Controllo(Of ComboBox)(scheda, "ComboBox2").SelectedIndex = 1
        ' ControlloCampi has to accept the fields before GesioneDb writes them.
        Assert.True(CBool(Chiama(scheda, "ControlloCampi")))
        Chiama(scheda, "GesioneDb")

        Dim riga As DataRow = Leggi("SELECT * FROM QueryDipendenti").Rows(0)
        ' Columns 1 to 4 of QueryDipendenti hold the matricola, surname, name and sex as they were
        ' typed.
        Assert.Equal({"042", "Neri", "Anna", "F"}, {riga(1), riga(2), riga(3), riga(4)})
        Assert.Equal(New Date(2012, 5, 2), riga(5))
        Assert.Equal("Operaio", riga(6))

        ' The modify menu loads whichever employee the main form holds as current, so the new
        ' row's id is set here first.
        Modulo(Of MainMdiForm)().IdDipendente = CInt(riga(0))
        Menu("ModificaDatiAnagraficiToolStripMenuItem_Click")
        scheda = Modulo(Of GestioneDipendentiForm)()
        Assert.Equal("Neri", Controllo(Of TextBox)(scheda, "TextBox2").Text)
        Assert.Equal("Operaio", Controllo(Of ComboBox)(scheda, "ComboBox2").Text)
        Controllo(Of TextBox)(scheda, "TextBox2").Text = "Neri Bruno"
        Chiama(scheda, "GesioneDb")
        Assert.Equal("Neri Bruno", Leggi("SELECT Cognome FROM QueryDipendenti WHERE IdDipendente=?", riga(0)).Rows(0)(0))
        ' There is still only one row, so the second GesioneDb call updated the existing employee
        ' instead of inserting a new one.
        Assert.Equal(1, Leggi("SELECT * FROM DIPENDENTI").Rows.Count)
    End Sub

    <Fact>
    Public Sub Elimina_toglie_il_dipendente_dall_elenco_e_dal_ruolo_di_corrente()
        Dim id As Integer = NuovoDipendente("Gialli", New Date(2010, 3, 1))
        NuovoDipendente("Viola", New Date(2011, 3, 1))
        Dim main As MainMdiForm = Modulo(Of MainMdiForm)()
        main.IdDipendente = id
        ' The current employee and the menu are set by hand so the test can see the deletion reset
        ' both.
        Voce("MalattieMenu").Enabled = True

        Menu("CancellazioneToolStripMenuItem_Click")
        Dim scheda As GestioneDipendentiForm = Modulo(Of GestioneDipendentiForm)()
        ' When the form is opened for deletion, its text fields are read-only.
        Assert.False(Controllo(Of TextBox)(scheda, "TextBox2").Enabled)
        Chiama(scheda, "EliminaDipendente")

        Assert.Equal(0, main.IdDipendente)
        Assert.Equal(0, scheda.IdDipendente)
        Assert.False(Voce("MalattieMenu").Enabled)
        ' QueryDipendenti no longer lists Gialli, and only Viola remains.
        Dim elenco As DataTable = Leggi("SELECT Cognome FROM QueryDipendenti")
        Assert.Equal(1, elenco.Rows.Count)
        Assert.Equal("Viola", elenco.Rows(0)(0))
    End Sub

    <Fact>
    Public Sub Pagina_principale_chiude_le_finestre_ed_Esci_chiude_il_programma()
        Dim main As MainMdiForm = Modulo(Of MainMdiForm)()
        Menu("ElencoDipendentiToolStripMenuItem_Click")
        Voce("MalattieMenu").Enabled = True
        ' These items are enabled by hand so the test can check that the home page disables them
        ' again.
        Voce("NuovoEventoToolStripButton").Enabled = True
        Assert.Single(main.MdiChildren)

        ' The home page closes every MDI child and turns the employee-dependent menu and toolbar
        ' items off.
        Menu("PaginaPrincipaleToolStripMenuItem_Click")
        Assert.Empty(main.MdiChildren)
        Assert.False(Voce("MalattieMenu").Enabled)
        Assert.False(Voce("NuovoEventoToolStripButton").Enabled)

        ' Exit disposes the main window.
        Menu("ExitToolStripMenuItem_Click")
        Assert.True(main.IsDisposed)
    End Sub

End Class
