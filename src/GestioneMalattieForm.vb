''' <summary>
''' Windows form that lists one employee's sickness and leave events, computes the job-protection
''' period (comporto), and lets the user insert, edit or delete the latest event. The caller sets
''' IdDipendente and Action before the form loads, and the Load handler reads both: it loads the
''' employee and the events, then either builds a summary grid with the comporto totals or prepares
''' the entry panel for the chosen mode. On save, ControlloCampi validates the input and
''' Button1_Click rebuilds the event list through AssenzeClass, marking each entry I, U or D. It
''' then reruns CalcoloDelComporto and the economic treatment, and GesioneDb writes the marked
''' entries. The dates fixed at load (last and penultimate end, hiring date shifted by leave days)
''' set the bounds that validation accepts, and successful saves, deletions and cancels reopen the
''' summary through the main MDI form.
''' </summary>
Public Class GestioneMalattieForm

    ' Campo-Membro per memorizzare IdDipendente
    Private m_id_dipendente As Integer

    ' Campo-Membro per memorizzare Action
    Private m_action As String

    ' variabile per memorizzare la data di assunzione del dipendente
    Private m_data_assunzione As Date

    ' variabile per memorizzare la data di fine dell'ultima assenza del dipendente
    Private m_data_ultima_assenza As Date

    ' variabile per memorizzare la data di fine della penultima assenza
    Private m_data_penultima_assenza As Date

    ' variabile per memorizzare l'id dell'ultima assenza 
    Private m_id_ultima_assenza As Integer

    ''' <summary>
    ''' Decided again on every save: True when the new event is treated as continuing the last
    ''' sickness. It picks the merge path in Button1_Click instead of adding a standalone event.
    ''' </summary>
    Private m_proseguimento As Boolean

    ''' <summary>
    ''' Set during load if any listed absence carries the penalty flag. It is never cleared inside
    ''' the loop, so one penalized row is enough to show the penalty row of the layout.
    ''' </summary>
    Private m_penalizzazione As Boolean

    Private m_data_inizio_changed As Boolean

    ' la la variabile serve a gestire un errore che scatta quando si modifica la data di inizio e poi
    ' dopo qualche  secondo si modifica la data di fine:la data di fine. contando i anche i sec va ad 
    ' aggiornarsi sulla data di inizio prima che questa venga aggiornata dal datetimepicker.
    ' grazie a questo flag si puo capire che il form e' appena stato caricato quindi il valore della data fine
    ' iniziale puo subiro variazioni
    Private is_form_load As Boolean

    'variabile che serve per capire quando modificare la data di fine nel momento in cui si cambia la 
    'data di inizio. Quando il variabileutente cambia la data di fine esplicitamente questa system.variablesiene a false e
    ' non viene piu' modificata
    Private set_data_fine As Boolean

    'variable used to change box of radiobuttn aftyer having selected the value
    Private proseguimento_pre_impostato As Boolean


    ''' <summary>
    ''' The Load handler calls Action.Equals and queries by IdDipendente, so both properties must be
    ''' assigned after construction and before the form is shown.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        proseguimento_pre_impostato = False

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub


#Region "PROPERTY PER TENERE TRACCIA DELLE MODIFICHE DELLE VARIABILI"

    ''' <summary>
    ''' Employee key used by every query in the form and written into each inserted row.
    ''' </summary>
    Public Property IdDipendente() As Integer
        Get
            Return m_id_dipendente
        End Get
        Set(ByVal value As Integer)
            m_id_dipendente = value
        End Set
    End Property


    ''' <summary>
    ''' Mode string. The values the code tests are INS_NUOVA, INS_PREGRESSA, MODIFICA, ELIMINA,
    ''' TRATTAMENTO and RIEPILOGO. It is compared with Equals, so it must not be Nothing when Load
    ''' runs, and it is reset to RIEPILOGO after a save, delete or cancel.
    ''' </summary>
    Public Property Action() As String

        Get
            Return m_action
        End Get
        Set(ByVal value As String)
            m_action = value
        End Set

    End Property

#End Region


#Region " FORM LOAD "

    'Sub richimata al caricamento del form
    'crea il datatable delle mlattie del dipendente passatogli dall'esterno mediante la poperty IdDipendente
    'carica l'intero datatable in griglia
    Private Sub GestioneMalattieForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The hiring date loaded below is later shifted forward by total leave days. The shifted
        ' value is the one CalcoloDelComporto and ControlloCampi use.
        Dim objrow1, objrow2 As DataRow
        Dim trovata_assenza_divisa As Boolean
        Dim m_giorni_cumulati As Integer = 0
        Dim m_giorni_aspettativa As Integer = 0
        Dim m_data_fine_ultimo_evento_non_assenza As Date
        Dim assenzeBll As AssenzeClass
        Dim ultimaAssenza As AssenzaDTO
        Dim index As Integer

        ' Setting the picker text below raises ValueChanged, and this flag keeps those handlers
        ' from copying the start into the end or clearing set_data_fine during load.
        is_form_load = True

        ' Until the user changes the end date, each change of the start date also moves the end
        ' date to the same day.
        set_data_fine = True

        m_proseguimento = False
        m_penalizzazione = False

        ' Both pickers start on today's date, in the dd/MM/yyyy text layout that the ValueChanged
        ' handlers later cut apart by position.
        DateTimePicker1.Text = Format(Now(), "dd/MM/yyyy")
        DateTimePicker2.Text = Format(Now(), "dd/MM/yyyy")


        ' Columns 1 to 6 of the employee row fill the header labels, and column 5 is kept as the
        ' hiring date. If the query returns no row, m_data_assunzione keeps its default Date
        ' value.
        For Each objrow1 In QueryDipendentiTableAdapter.GetDataBy(m_id_dipendente)
            Label7.Text = objrow1.Item(1)
            Label8.Text = objrow1.Item(2)
            Label9.Text = objrow1.Item(3)
            Label10.Text = objrow1.Item(4)
            Label11.Text = objrow1.Item(6)
            Label12.Text = objrow1.Item(5)
            m_data_assunzione = objrow1.Item(5)
        Next

        ' Fills the bound QueryMalattie table of the dataset for this employee.
        QueryMalattieTableAdapter.Fill(GestmalattieDataSet.QueryMalattie, m_id_dipendente)

        'selezione dell'ultimo evento dipendente

        assenzeBll = New AssenzeClass()

        ' The last recorded event drives the menu state, the lower date bounds and the preloaded
        ' values for MODIFICA and ELIMINA.
        ultimaAssenza = assenzeBll.GetUltimaAssenza(m_id_dipendente)

        ' With no event at all, inserting past events stays enabled.
        If ultimaAssenza.CodTipoAssenza = Nothing Then
            MainMdiForm.MalattiePregresseToolStripMenuItem.Enabled = True
        Else
            ' A code equal to its own upper-case form marks an event entered as new, since
            ' INS_NUOVA offers upper-case codes and INS_PREGRESSA lower-case ones. Once a
            ' new-style event is last, inserting past events is disabled.
            If ultimaAssenza.CodTipoAssenza.ToUpper().Equals(ultimaAssenza.CodTipoAssenza) Then
                MainMdiForm.MalattiePregresseToolStripMenuItem.Enabled = False
            Else
                MainMdiForm.MalattiePregresseToolStripMenuItem.Enabled = True
            End If
        End If


        ' Only an event with an end date sets these fields. Otherwise m_data_ultima_assenza stays
        ' at its default, which the checks below and ControlloCampi treat as no previous absence.
        If Not ultimaAssenza.DataFine = Nothing Then
            m_data_ultima_assenza = ultimaAssenza.DataFine
            m_id_ultima_assenza = ultimaAssenza.IdMalattia
        End If


        ' In MODIFICA the last event itself is being edited, so its end is not a bound; the
        ' penultimate end is applied further down instead.
        If Not m_data_ultima_assenza = Nothing And Not Action.Equals("MODIFICA") Then
            Label14.Text = "L'ultimo certificato medico copre fino al " & Format(m_data_ultima_assenza, "dd/MM/yyyy")
            If Action.Equals("INS_NUOVA") Or Action.Equals("INS_PREGRESSA") Then
                ' The earliest selectable day is the day after the last certificate ends. For
                ' example, a last end of 10/03 gives 11/03.
                DateTimePicker1.MinDate = ultimaAssenza.DataFine.AddDays(1)
                DateTimePicker2.MinDate = ultimaAssenza.DataFine.AddDays(1)
            End If
        Else
            Label14.Text = ""
        End If

        Dim query_table As DataTable


        ' Sums column 2 (duration) over rows whose column 3 code is A in either case. The hiring
        ' date moves forward by that total, so with a hire on 01/01/2010 and 30 days of A it
        ' becomes 31/01/2010.
        query_table = QueryMalattieTableAdapter.GetData(m_id_dipendente)

        For Each objrow2 In query_table.Rows

            If objrow2.Item(3).ToString.ToUpper().Equals("A") Then
                m_giorni_aspettativa += objrow2.Item(2)
            End If

        Next

        m_data_assunzione = m_data_assunzione.AddDays(m_giorni_aspettativa)

        'da qui abbiamo in data Nothing la data fine  Nothing dell'ultima assenza assenza solo se
        'durante il ciclo la malattia non e' proseguimento della precedente, quindi inizia un nuovo ciclo
        'di malattia, pertanto non deve utilizzarla nel suo calcolo del comporto
        '------------------------------------------------------------------------------------------
        If Action.Equals("TRATTAMENTO") Or Action.Equals("RIEPILOGO") Or Action.Equals("MODIFICA") Or ultimaAssenza.DataInizio = Nothing Then

            Dim assenzeBll1 As AssenzeClass = New AssenzeClass()
            Dim db_table As DataTable

            Dim data_ultimo_evento_non_assenza As Date

            trovata_assenza_divisa = False
            m_giorni_cumulati = 0

            ' The date returned here is the reference point passed to CalcolaAssenze. The list it
            ' returns is walked in order, and every later step depends on that order.
            data_ultimo_evento_non_assenza = assenzeBll1.CalcolaDataFineUltimaAssenza(m_id_dipendente)

            Dim assenzeList As List(Of AssenzaDTO) = assenzeBll1.CalcolaAssenze(m_id_dipendente, data_ultimo_evento_non_assenza)

            db_table = New DataTable

            ' The column order matters: rows are filled by position 0 to 13, the grid is
            ' configured by position, and DataBindingComplete reads cells 0, 11 and 13.
            Dim InizioDataColumn As New DataColumn("InizioTextBoxColumn", System.Type.GetType("System.DateTime"))
            Dim FineDataColumn As New DataColumn("FineTextBoxColumn", System.Type.GetType("System.DateTime"))
            Dim DurataStringColumn As New DataColumn("DurataTextBoxColumn", System.Type.GetType("System.String"))
            Dim TipoStringColumn As New DataColumn("TipoTextBoxColumn", System.Type.GetType("System.String"))
            Dim CumulatoColumn As New DataColumn("CumulatoTextBoxColumn")
            Dim TipoAssenzaStringColumn As New DataColumn("TipoAssenzaTextBoxColumn", System.Type.GetType("System.String"))
            Dim BonusOspedaleColumn As New DataColumn("BonusOspedaleTextBoxColumn")
            Dim Pagati_100Column As New DataColumn("Pagati_100TextBoxColumn")
            Dim Pagati_80Column As New DataColumn("Pagati_80TextBoxColumn")
            Dim Pagati_66Column As New DataColumn("Pagati_66TextBoxColumn")
            Dim Pagati_50Column As New DataColumn("Pagati_50TextBoxColumn")
            Dim FlagPenalizzazioneColumn As New DataColumn("FlagPenalizzazioneTextBoxColumn", System.Type.GetType("System.String"))
            Dim IdDipendenteIntColumn As New DataColumn("IdDipendenteTextBoxColumn", System.Type.GetType("System.Int32"))
            Dim UltimoEventoStringColumn As New DataColumn("UltimoEventoTextBoxColumn", System.Type.GetType("System.String"))


            db_table.Columns.Add(InizioDataColumn)
            db_table.Columns.Add(FineDataColumn)
            db_table.Columns.Add(DurataStringColumn)
            db_table.Columns.Add(TipoStringColumn)
            db_table.Columns.Add(CumulatoColumn)
            db_table.Columns.Add(TipoAssenzaStringColumn)
            db_table.Columns.Add(BonusOspedaleColumn)
            db_table.Columns.Add(Pagati_100Column)
            db_table.Columns.Add(Pagati_80Column)
            db_table.Columns.Add(Pagati_66Column)
            db_table.Columns.Add(Pagati_50Column)
            db_table.Columns.Add(FlagPenalizzazioneColumn)
            db_table.Columns.Add(IdDipendenteIntColumn)
            db_table.Columns.Add(UltimoEventoStringColumn)


            ' index tracks the position in assenzeList so the previous element can be read for the
            ' penultimate end date.
            index = 0

            For Each assenza As AssenzaDTO In assenzeList
                'durante le iterazooni della lista verifica presenza assenze divise 
                If assenza.IsAssenzaDivisa Then
                    ' Label30 shows the effective span of the split absence as end minus effective
                    ' start plus one, so 05/03 to 14/03 shows 10 days. If several are split, the
                    ' text of the last one remains.
                    trovata_assenza_divisa = True
                    Label30.Text = "Durata effettiva della prima assenza: " & "dal " & Format(assenza.DataInizioEffettiva, "dd/MM/yyyy") & " al " & Format(assenza.DataFine, "") & " (" & (assenza.DataFine.Subtract(assenza.DataInizioEffettiva).Days + 1) & " giorni)"
                End If

                'from 01 jan 2013 we have to stop add days of cumulated for the computation
                'of days of assenze if the assenza start from the 1st jan 2013
                If Year(assenza.DataInizio) >= 2013 Then
                    If m_data_fine_ultimo_evento_non_assenza = Nothing Then
                        ' Events coded A never move the anchor date for the 62-day gap, though the
                        ' paid-day fields of A events are still added.
                        If Not assenza.CodTipoAssenza.ToUpper().Equals("A") Then
                            m_data_fine_ultimo_evento_non_assenza = assenza.DataFine
                        End If
                        m_giorni_cumulati = assenza.GiorniCumulati + assenza.GiorniPagati_100 + assenza.GiorniPagati_80 + assenza.GiorniPagati_66 + assenza.GiorniPagati_50
                    Else
                        If m_data_fine_ultimo_evento_non_assenza.AddDays(62) <= assenza.DataInizio Then
                            m_giorni_cumulati = 0
                        End If
                        m_giorni_cumulati += assenza.GiorniPagati_100 + assenza.GiorniPagati_80 + assenza.GiorniPagati_66 + assenza.GiorniPagati_50
                        If Not assenza.CodTipoAssenza.ToUpper().Equals("A") Then
                            m_data_fine_ultimo_evento_non_assenza = assenza.DataFine
                        End If
                    End If
                End If

                Dim objrow As DataRow

                objrow = db_table.NewRow()

                objrow(0) = Format(assenza.DataInizio, "dd/MM/yyyy")
                objrow(1) = Format(assenza.DataFine, "dd/MM/yyyy")
                objrow(2) = assenza.Durata
                objrow(3) = assenza.CodTipoAssenza

                ' The cumulative column is left blank for events before 2013 and for A events; the
                ' other rows show the total reached so far.
                If Year(assenza.DataInizio) < 2013 Or assenza.CodTipoAssenza.ToUpper().Equals("A") Then
                    objrow(4) = ""
                Else
                    objrow(4) = m_giorni_cumulati
                End If

                objrow(5) = assenza.CodTipoAssenza & " - " & assenza.TipoAssenza

                ' Payment columns are blank for A events and for pre-2013 events with every
                ' payment count at zero. Otherwise the bonus column adds the hospital and sickness
                ' bonuses.
                If (assenza.CodTipoAssenza.ToUpper().Equals("A")) Or
                   (assenza.GiorniPagatiBonusOspedale = 0 And assenza.GiorniPagatiBonusMalattia = 0 And assenza.GiorniPagati_100 = 0 And assenza.GiorniPagati_80 = 0 And assenza.GiorniPagati_66 = 0 And assenza.GiorniPagati_50 = 0 And Year(assenza.DataInizio) < 2013) Then
                    objrow(6) = ""
                    objrow(7) = ""
                    objrow(8) = ""
                    objrow(9) = ""
                    objrow(10) = ""
                Else
                    objrow(6) = assenza.GiorniPagatiBonusOspedale + assenza.GiorniPagatiBonusMalattia
                    objrow(7) = assenza.GiorniPagati_100
                    objrow(8) = assenza.GiorniPagati_80
                    objrow(9) = assenza.GiorniPagati_66
                    objrow(10) = assenza.GiorniPagati_50
                End If
                ' The S/N flags in hidden columns 11 and 13 are what DataBindingComplete reads to
                ' colour the rows.
                objrow(11) = IIf(assenza.IsPenalizzazione, "S", "N")
                objrow(12) = m_id_dipendente
                objrow(13) = IIf(assenza.IsUltimoEvento, "S", "N")

                'll flag della presenza di una penalizzazione e' usato solo quando
                'potrebbe rquestare il cumulo, ma e' piu rapido salvarlo 
                'qui nella variabile. Vale true se c'e' una penalizzazione nel 2013 
                'oppure nel 2012 nel caso di proseguimento
                If assenza.IsPenalizzazione Then
                    m_penalizzazione = True
                End If


                db_table.Rows.Add(objrow)

                'calcolo della data fine della penultima assenza da passare eventualmente
                'nel caso la penultima assenza sia una breve mentre l'utlima sia una lunga
                If index > 0 Then
                    m_data_penultima_assenza = assenzeList(index - 1).DataFine
                Else
                    m_data_penultima_assenza = Nothing
                End If

                index = index + 1

            Next

            ' Binding the table raises DataBindingComplete, which applies the row colours.
            Dim db_set As DataSet = New DataSet()
            db_set.Tables.Add(db_table)

            DataGridView1.DataSource = db_set.Tables(0)

            ' Every column fills the width and cannot be sorted, so the rows keep the order of
            ' assenzeList. Columns after index 5 hold counts and are right-aligned.
            For index = 0 To DataGridView1.Columns.Count - 1
                DataGridView1.Columns(index).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                DataGridView1.Columns(index).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                DataGridView1.Columns(index).SortMode = DataGridViewColumnSortMode.NotSortable
                If index > 5 Then
                    DataGridView1.Columns(index).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End If
            Next

            'ridimensionamento colonne
            DataGridView1.Columns(0).FillWeight = 10
            DataGridView1.Columns(0).HeaderText = "Inizio"

            DataGridView1.Columns(1).FillWeight = 10
            DataGridView1.Columns(1).HeaderText = "Fine"

            DataGridView1.Columns(2).FillWeight = 7
            DataGridView1.Columns(2).HeaderText = "Durata"
            DataGridView1.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            DataGridView1.Columns(3).FillWeight = 1
            DataGridView1.Columns(3).Visible = False

            DataGridView1.Columns(4).FillWeight = 13
            DataGridView1.Columns(4).HeaderText = "Eventi cumulati"
            DataGridView1.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            DataGridView1.Columns(5).FillWeight = 24
            DataGridView1.Columns(5).HeaderText = "Tipo Assenza"

            DataGridView1.Columns(6).FillWeight = 6
            DataGridView1.Columns(6).HeaderText = "Bonus"

            DataGridView1.Columns(7).FillWeight = 10
            DataGridView1.Columns(7).HeaderText = "Fascia 100"

            DataGridView1.Columns(8).FillWeight = 10
            DataGridView1.Columns(8).HeaderText = "Fascia 80"

            DataGridView1.Columns(9).FillWeight = 6
            DataGridView1.Columns(9).HeaderText = "66%"

            DataGridView1.Columns(10).FillWeight = 6
            DataGridView1.Columns(10).HeaderText = "50%"

            DataGridView1.Columns(11).FillWeight = 1
            DataGridView1.Columns(11).Visible = False

            DataGridView1.Columns(12).FillWeight = 1
            DataGridView1.Columns(12).Visible = False
            DataGridView1.Columns(13).FillWeight = 1
            DataGridView1.Columns(13).Visible = False

            'calcolo periodo residuo di comporto. utlizizo il calcolo per indicare il periodo
            'residuo per le aspettative senza stipendio da realizzare con i contributi INPS
            'visualizzando il dato in maniera errata, perche' viceversa viene visualizzat 0
            Dim comporto As ComportoClass

            ' The comporto uses the hiring date shifted by leave days and the same event list
            ' shown in the grid.
            comporto = CalcoloDelComporto(m_data_assunzione, assenzeList)

            Label28.Text = comporto.GiorniComporto.ToString

            ' Label25 shows the excess when the total is over the limit and the remainder
            ' otherwise. With a limit of 180, a total of 200 gives 20 over and a total of 150
            ' gives 30 left.
            If comporto.DurataTotaleAssenze > comporto.GiorniComporto Then
                Label22.Text = "IL DIPENDENTE NON HA PIU' DIRITTO ALLA CONSERVAZIONE DEL POSTO DI LAVORO"
                Label22.ForeColor = Color.Red
                Label23.Text = "IL PERIODO DI CONSERVAZIONE DEL POSTO DI LAVORO"
                Label24.Text = "E' STATO SUPERATO DI"
                Label25.Text = CStr(comporto.DurataTotaleAssenze - comporto.GiorniComporto)
            Else
                Label25.Text = CStr(comporto.GiorniComporto - comporto.DurataTotaleAssenze)
            End If

            ' Label34 appears only for a comporto of type B whose last absence has the three-month
            ' flag.
            If comporto.UltimaAssenzaDiTreMesi = True And comporto.TipoComporto.Equals("B") Then
                Label34.Visible = True
            Else
                Label34.Visible = False
            End If

            ' Summary layout: the entry panel is hidden and the table fills the form. Row 1 (split
            ' note) and row 3 (penalty note) are 24 pixels high only when needed, and row 4
            ' collapses when there are no absences.
            XpPanel1.PanelState = UIComponents.XPPanelState.Open
            Panel1.Visible = False
            TableLayoutPanel1.Dock = DockStyle.Fill
            If trovata_assenza_divisa Then
                TableLayoutPanel1.RowStyles(1).Height = 24
                Label30.Visible = True
            Else
                TableLayoutPanel1.RowStyles(1).Height = 0
                Label30.Visible = False
            End If
            TableLayoutPanel1.RowStyles(2).Height = 100
            TableLayoutPanel1.Visible = True
            If m_penalizzazione Then
                TableLayoutPanel1.RowStyles(3).Height = 24
            Else
                TableLayoutPanel1.RowStyles(3).Height = 0
            End If
            If assenzeList.Count = 0 Then
                TableLayoutPanel1.RowStyles(4).Height = 0
            End If

        End If


        ' Entry modes show Panel1 in place of the summary table. The case of the combo codes
        ' (upper for INS_NUOVA, lower for INS_PREGRESSA) is what later code tests to tell new
        ' events from past ones.
        If Action.Equals("INS_NUOVA") Or Action.Equals("INS_PREGRESSA") Then

            XpPanel1.PanelState = UIComponents.XPPanelState.Open
            Panel1.Dock = DockStyle.Fill
            Panel1.Visible = True
            TableLayoutPanel1.Visible = False

            ComboBox1.BeginUpdate()

            ComboBox1.Items.Clear()

            If Action.Equals("INS_NUOVA") Then
                ComboBox1.Items.Add(New ComboListClass("Malattia", "M"))
                ComboBox1.Items.Add(New ComboListClass("Ricovero ospedaliero", "O"))
                ComboBox1.Items.Add(New ComboListClass("Cooley, emodialisi, neoplasie", "C"))
                ComboBox1.Items.Add(New ComboListClass("Aspettativa", "A"))
                ' The continue-or-new radio group is shown only when a previous absence exists to
                ' continue.
                If Not m_data_ultima_assenza = Nothing Then
                    GroupBox1.Visible = True

                End If
            Else
                ComboBox1.Items.Add(New ComboListClass("Malattia", "m"))
                ComboBox1.Items.Add(New ComboListClass("Ricovero ospedaliero", "o"))
                ComboBox1.Items.Add(New ComboListClass("Cooley, emodialisi, neoplasie", "c"))
                ComboBox1.Items.Add(New ComboListClass("Aspettativa", "a"))
                ' Past events ask for the days paid at 50%, which ControlloCampi then requires.
                Label19.Visible = True
                TextBox2.Visible = True
            End If

            ComboBox1.EndUpdate()

            ' Button3 deletes the last event and is shown only in ELIMINA.
            Button3.Visible = False
        End If

        ' MODIFICA and ELIMINA preload the last event, and need one to exist.
        If (Action.Equals("MODIFICA") Or Action.Equals("ELIMINA")) And Not ultimaAssenza.DataInizio = Nothing Then

            DateTimePicker1.Text = Format(ultimaAssenza.DataInizio, "dd/MM/yyyy")
            DateTimePicker2.Text = Format(ultimaAssenza.DataFine, "dd/MM/yyyy")

            ' When editing, the lower bound is the day after the penultimate event ends, so the
            ' last event can move back but not overlap the one before it.
            If Not m_data_penultima_assenza = Nothing Then
                Label14.Text = "Il certificato medico della precedente malattia copre fino al " & Format(m_data_penultima_assenza, "dd/MM/yyyy")
                DateTimePicker1.MinDate = m_data_penultima_assenza.AddDays(1)
                DateTimePicker2.MinDate = m_data_penultima_assenza.AddDays(1)
            End If

            TextBox1.Text = ultimaAssenza.Durata

            Button3.Visible = False

            ComboBox1.BeginUpdate()

            ComboBox1.Items.Clear()

            ' The combo list keeps the case of the last event's code, so the exact, case-sensitive
            ' match below can find it.
            If ultimaAssenza.CodTipoAssenza.ToUpper().Equals(ultimaAssenza.CodTipoAssenza) Then
                ComboBox1.Items.Add(New ComboListClass("Malattia", "M"))
                ComboBox1.Items.Add(New ComboListClass("Ricovero ospedaliero", "O"))
                ComboBox1.Items.Add(New ComboListClass("Cooley, emodialisi, neoplasie", "C"))
                ComboBox1.Items.Add(New ComboListClass("Aspettativa", "A"))
            Else
                ComboBox1.Items.Add(New ComboListClass("Malattia", "m"))
                ComboBox1.Items.Add(New ComboListClass("Ricovero ospedaliero", "o"))
                ComboBox1.Items.Add(New ComboListClass("Cooley, emodialisi, neoplasie", "c"))
                ComboBox1.Items.Add(New ComboListClass("Aspettativa", "a"))
                Label19.Visible = True
                TextBox2.Visible = True
            End If

            ComboBox1.EndUpdate()

            ' If no item matches, nothing is selected, and ControlloCampi then rejects the empty
            ' combo on save.
            For index = 0 To ComboBox1.Items.Count - 1
                If CType(ComboBox1.Items(index), ComboListClass).ItemData = ultimaAssenza.CodTipoAssenza Then
                    ComboBox1.SelectedIndex = index
                    Exit For
                End If
            Next

            If Action.Equals("MODIFICA") Then
                Label13.Text = "Modifica ultimo evento"
            End If

            ' ELIMINA turns the panel into a read-only view: inputs are disabled, the save button
            ' is hidden, and Button3 takes Button2's vertical position.
            If Action.Equals("ELIMINA") Then

                Label13.Text = "Cancellazione ultimo evento"
                Label14.Visible = False
                Button1.Visible = False
                Button3.Top = Button2.Top
                Button3.Visible = True
                DateTimePicker1.Enabled = False
                DateTimePicker2.Enabled = False
                TextBox1.Enabled = False
                ComboBox1.Enabled = False
                Label19.Visible = False
                Label20.Visible = False
                TextBox2.Visible = False
                TextBox3.Visible = False

            End If

            XpPanel1.PanelState = UIComponents.XPPanelState.Open
            Panel1.Dock = DockStyle.Fill
            Panel1.Visible = True
            TableLayoutPanel1.Visible = False

        End If

        ' From here on, picker changes come from the user and the ValueChanged handlers apply
        ' their side effects.
        is_form_load = False

    End Sub

#End Region

#Region "METHODS"


    ''' <summary>
    ''' Runs the comporto on the full list first, with the end of the last event as reference date,
    ''' or Now when the list is empty. For type B with more than one event, it reloads the events
    ''' from the last event's DataInizioTotale and reduces the trailing last-event entries to one
    ''' day each. It then recomputes with DataInizioTotale as reference date. If that gives type P
    ''' with a higher limit, the P limits are copied into the first result, which is recomputed with
    ''' the last argument True. It reads m_id_dipendente, so it depends on the form's state.
    ''' </summary>
    Public Function CalcoloDelComporto(ByVal data_assunzione As Date, ByVal assenzeList As List(Of AssenzaDTO)) As ComportoClass

        Dim comportoPerPenalizzazione As New ComportoClass()
        Dim comportoBreve As New ComportoClass()
        Dim assenzeModPerPenalizzazioneList As New List(Of AssenzaDTO)
        Dim data_calcolo_del_comporto As Date
        Dim i As Integer

        Dim assenzeBll As New AssenzeClass()

        If assenzeList.Count > 0 Then
            data_calcolo_del_comporto = assenzeList(assenzeList.Count - 1).DataFine
        Else
            data_calcolo_del_comporto = Now
        End If

        ' The last argument False is used for the first pass. True is used only in the recompute
        ' after the P limits have been copied in.
        comportoBreve.CalcolaComporto(data_assunzione, assenzeList, data_calcolo_del_comporto, False)

        If comportoBreve.TipoComporto.Equals("B") Then

            If assenzeList.Count > 1 Then

                ' A second list is loaded so the changes below do not touch the caller's
                ' assenzeList.
                assenzeModPerPenalizzazioneList = assenzeBll.CalcolaAssenze(m_id_dipendente, assenzeList(assenzeList.Count - 1).DataInizioTotale)
                ' Walking from the end, each entry flagged IsUltimoEvento becomes a one-day event
                ' (for example, 10/03 to 20/03 becomes 10/03 to 10/03, durations 1). The walk
                ' stops at the first entry without the flag.
                For i = assenzeModPerPenalizzazioneList.Count - 1 To 0 Step -1
                    If assenzeModPerPenalizzazioneList(i).IsUltimoEvento Then
                        assenzeModPerPenalizzazioneList(i).DataFine = assenzeModPerPenalizzazioneList(i).DataInizio
                        assenzeModPerPenalizzazioneList(i).DataInizioTotale = assenzeModPerPenalizzazioneList(i).DataInizio
                        assenzeModPerPenalizzazioneList(i).Durata = 1
                        assenzeModPerPenalizzazioneList(i).DurataTotale = 1
                    Else
                        Exit For
                    End If
                Next

                comportoPerPenalizzazione.CalcolaComporto(data_assunzione, assenzeModPerPenalizzazioneList, assenzeList(assenzeList.Count - 1).DataInizioTotale, False)
                If comportoPerPenalizzazione.TipoComporto.Equals("P") Then

                    ' The P result is adopted only when its limit is larger than the B limit.
                    ' Otherwise the B result is returned unchanged.
                    If comportoPerPenalizzazione.GiorniComporto > comportoBreve.GiorniComporto Then
                        comportoBreve.GiorniComporto = comportoPerPenalizzazione.GiorniComporto
                        comportoBreve.GiorniComportoBreve = comportoPerPenalizzazione.GiorniComportoBreve
                        comportoBreve.GiorniPagabili_100 = comportoPerPenalizzazione.GiorniPagabili_100
                        comportoBreve.GiorniPagabili_80 = comportoPerPenalizzazione.GiorniPagabili_80
                        comportoBreve.GiorniPagabili_100_P = comportoPerPenalizzazione.GiorniPagabili_100_P
                        comportoBreve.GiorniPagabili_80_P = comportoPerPenalizzazione.GiorniPagabili_80_P
                        comportoBreve.CalcolaComporto(data_assunzione, assenzeList, data_calcolo_del_comporto, True)
                    End If

                End If


            End If


        End If
        Return comportoBreve
    End Function


    'questo e' un metodo per eliminare dalla griglia l'evidenziazione delle celle.
    'non utlizziamo il vettore di riche e colonne selezionat=30 che sarebbe interessante perche' in caso di click
    'i selected row e selected cell vengono eliminati e'  stata scartata quindi la 
    'possibilita' di avuere piu' selezioni per mostrare piu' assenze legate ad un unico evento di 
    'malattia. L'evidenziazione serve solo per farla risaltare rispetto alle altre celle.
    'a questo serve questo metodo
    Private Sub DataGridView1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        ' Any selection is cleared right away, so no cell ever stays highlighted and only the
        ' colours set at binding stand out.
        If DataGridView1.SelectedCells.Count > 0 Then
            DataGridView1.ClearSelection()
        End If
    End Sub


    'metodo utilizzato per colorare di rosso gli eventi che hanno durata minore di 9 giorni
    'specificature per gli eventi dopo il 1 gen 2013'
    Private Sub DataGridView1_DataBindingComplete(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs) Handles DataGridView1.DataBindingComplete

        ' Rows with the penalty flag and a start in 2013 or later get red text, and the row
        ' flagged as last event gets a light yellow background. CDate reads back the dd/MM/yyyy
        ' text written into column 0.
        For Each row As DataGridViewRow In DataGridView1.Rows

            If row.Cells(11).Value.ToString.Equals("S") And Year(CDate(row.Cells(0).Value)) >= 2013 Then
                For Each cell As DataGridViewCell In row.Cells
                    cell.Style.ForeColor = Color.Red
                Next
            End If
            If row.Cells(13).Value.ToString.Equals("S") Then
                For Each cell As DataGridViewCell In row.Cells
                    cell.Style.BackColor = Color.LightGoldenrodYellow
                Next
            End If
        Next

    End Sub


    Private Sub DateTimePicker1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateTimePicker1.LostFocus
        m_data_inizio_changed = True
    End Sub


    'I datetimepicker modificano il valore della durata
    Private Sub DateTimePicker1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateTimePicker1.ValueChanged
        Dim data_inizio As Date
        Dim data_fine As Date


        ' Day and month are taken by position from the dd/MM text and the year by getYear, so the
        ' code relies on that text layout.
        If Not DateTimePicker2.Text.Equals("") Then

            data_inizio = New Date(getYear(DateTimePicker1.Text),
                                   DateTimePicker1.Text.Substring(3, 2),
                                   DateTimePicker1.Text.Substring(0, 2))

            data_fine = New Date(getYear(DateTimePicker2.Text),
                                 DateTimePicker2.Text.Substring(3, 2),
                                 DateTimePicker2.Text.Substring(0, 2))

            ' Inclusive day count, taken as the end minus the day before the start: 01/03 to 05/03
            ' gives 5. When the end is before the start, the duration box is cleared.
            If data_fine >= data_inizio Then
                TextBox1.Text = data_fine.Subtract(data_inizio.AddDays(-1)).TotalDays.ToString
            Else
                TextBox1.Text = ""
            End If

            ' While the user has not edited the end date (outside MODIFICA), the end follows the
            ' start. Raising is_form_load around the assignment stops DateTimePicker2_ValueChanged
            ' from treating this as a user edit and clearing set_data_fine.
            If Not is_form_load And set_data_fine And Not m_action.Equals("MODIFICA") Then
                is_form_load = True
                DateTimePicker2.Text = DateTimePicker1.Text
                is_form_load = False
            End If

            'procedura per la scelta dell'utilizzo o meno dei radiobuttom,
            'visitando quindi o meno la boxgroup piazzata sotto il datepickier

            If m_action.Equals("INS_NUOVA") Then
                If data_inizio = m_data_ultima_assenza.AddDays(1) Then
                    RadioButton1.Visible = False
                    RadioButton2.Font = New Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
                    RadioButton2.Checked = True
                    proseguimento_pre_impostato = True
                Else
                    RadioButton1.Visible = True
                    If proseguimento_pre_impostato Then
                        RadioButton1.Font = New Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
                        RadioButton2.Font = New Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
                        RadioButton1.Checked = False
                        RadioButton2.Checked = False
                        proseguimento_pre_impostato = False
                    Else
                        ' When the choice was the user's own, the checked option stays bold and
                        ' the other returns to regular.
                        If RadioButton1.Checked Then
                            RadioButton1.Font = New Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
                            RadioButton2.Font = New Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
                        End If
                        If RadioButton2.Checked Then
                            RadioButton2.Font = New Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
                            RadioButton1.Font = New Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
                        End If
                    End If
                End If
            End If


        End If

    End Sub

    'I datetimepicker modificano il valore della durata
    Private Sub DateTimePicker2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateTimePicker2.ValueChanged

        Dim data_inizio As Date
        Dim data_fine As Date


        ' Same duration update as for the start picker, keeping TextBox1 in step whichever picker
        ' changes.
        If Not DateTimePicker1.Text.Equals("") Then

            data_inizio = New Date(getYear(DateTimePicker1.Text),
                                   DateTimePicker1.Text.Substring(3, 2),
                                   DateTimePicker1.Text.Substring(0, 2))

            data_fine = New Date(getYear(DateTimePicker2.Text),
                                 DateTimePicker2.Text.Substring(3, 2),
                                 DateTimePicker2.Text.Substring(0, 2))

            If data_fine >= data_inizio Then
                TextBox1.Text = data_fine.Subtract(data_inizio.AddDays(-1)).TotalDays.ToString
            Else
                TextBox1.Text = ""
            End If


            ' The first end-date change outside load clears set_data_fine for good, so later
            ' start-date changes no longer overwrite the end.
            If Not is_form_load And set_data_fine Then
                set_data_fine = False
            End If

        End If

    End Sub


    'ricava l'anno di una data nel formato gg/MM/yy(y). L'anno e' gestito in due modi
    'se composto di due cifre compararlo con 50, nel caso sia inferiore di 50 l'anno deve intendersi
    'compreso tra 2000 e 2050, con due cifre > o = 50, l'anno corrisponde alle due cifre + 1900
    'se formato a tre cifre o quatro si prende dure come l'anno effetivo
    Private Function getYear(ByVal sDate As String) As Integer


        Dim m_year As Integer
        ' Substring(6) is everything after dd/MM/. Any year part shorter than four characters goes
        ' through the pivot: "24" gives 2024, "75" gives 1975 and "123" gives 2023. Four digits
        ' are used as they are.
        If sDate.Substring(6).Length < 4 Then
            If CInt(sDate.Substring(6)) < 50 Then
                m_year = 2000 + CInt(sDate.Substring(6))
            Else
                m_year = 1900 + CInt(sDate.Substring(6))
            End If
        Else
            m_year = CInt(sDate.Substring(6))
        End If
        Return m_year

    End Function

    'salva l'evento aggiungendolo nel database
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Save flow: validate, rebuild the list of existing absences, decide whether the new event
        ' is a continuation, ask for confirmation, then merge or add the event. It then recomputes
        ' comporto and payments, and writes every entry flagged I, U or D.
        Dim assenzeBll As New AssenzeClass()
        Dim comportoB As ComportoClass
        Dim elencoAssenze As List(Of AssenzaDTO)
        Dim dataInizioMalattia As Date
        Dim dataFineMalattia As Date
        Dim nuovaAssenza As New AssenzaDTO()
        Dim trattamento As TrattamentoEconomicoClass

        Dim lastMessage As String
        Dim iindex As Integer

        ' On any failed check nothing is changed; ControlloCampi has already shown the message or
        ' the radio warning.
        If Not ControlloCampi() Then
            Exit Sub
        End If

        'salvataggio dell'assenza nell'array list di assenze già esiztenti
        dataInizioMalattia = New Date(getYear(DateTimePicker1.Text),
                                      DateTimePicker1.Text.Substring(3, 2),
                                      DateTimePicker1.Text.Substring(0, 2))

        dataFineMalattia = New Date(getYear(DateTimePicker2.Text),
                                    DateTimePicker2.Text.Substring(3, 2),
                                    DateTimePicker2.Text.Substring(0, 2))
        ' The existing absences are loaded using the new end date as reference. The new or edited
        ' event is merged into this list before it is saved.
        elencoAssenze = assenzeBll.CalcolaAssenze(m_id_dipendente, dataFineMalattia)


        m_proseguimento = False

        If (m_action.Equals("INS_PREGRESSA") Or m_action.Equals("MODIFICA")) Then
            m_proseguimento = False
        End If

        ' The new event can continue the last one only if the last one was entered as new
        ' (upper-case code). A start one day after the last end (Days = 1) always continues it. A
        ' start with a larger gap continues it only if the user chose the continuation option, so
        ' after an end on 10/03 a start on 11/03 continues automatically and a start on 13/03
        ' depends on the radio buttons.
        If m_action.Equals("INS_NUOVA") Then

            If Not elencoAssenze.Count = 0 Then

                If elencoAssenze(elencoAssenze.Count - 1).CodTipoAssenza.Equals(elencoAssenze(elencoAssenze.Count - 1).CodTipoAssenza.ToUpper()) Then
                    'solo se si tratta di proseguimento di malattia verifica se la data inizio è maggiore di 1

                    'questo check serve per non segnalare come proseguimento 
                    Dim durata As TimeSpan = dataInizioMalattia.Subtract(m_data_ultima_assenza)
                    If durata.Days > 1 Then
                        If RadioButton2.Checked Then
                            m_proseguimento = True
                        End If
                    Else
                        m_proseguimento = True
                    End If
                Else
                    m_proseguimento = False
                End If

            End If

        End If

        If m_action.Equals("INS_NUOVA") Or m_action.Equals("INS_PREGRESSA") Then

            ' Leave coded A is never a continuation, whether it is the new event or the last
            ' existing one.
            If CType(ComboBox1.SelectedItem, ComboListClass).ItemData.ToUpper().Equals("A") Then
                m_proseguimento = False
            End If
            If elencoAssenze.Count > 0 Then
                If elencoAssenze(elencoAssenze.Count - 1).CodTipoAssenza.ToUpper().Equals("A") Then
                    m_proseguimento = False
                End If
            End If

            lastMessage = "Confermare l'inserimento dell'evento ?"

            ' The message warns when the continued event started before 2013 and the new end falls
            ' in 2013 or later. Answering No leaves everything unchanged.
            If m_proseguimento Then

                Dim lastAssenza As AssenzaDTO
                lastAssenza = assenzeBll.GetUltimaAssenza(m_id_dipendente)
                lastMessage = lastMessage + vbCrLf + vbCrLf + "L'evento sarà registrato come proseguimento dell'ultima malattia"

                If Year(lastAssenza.DataInizio) < 2013 And Year(dataFineMalattia) >= 2013 Then
                    lastMessage = lastMessage + vbCrLf + vbCrLf + "ATTENZIONE LA MALATTIA INSERITA E' IL PROSEGUIMENTO DI UN EVENTO INIZIATO NEL 2012."
                    lastMessage = lastMessage + vbCrLf + "LA PROCEDURA UTILIZZERA' TALE EVENTO AI SOLI FINI DEL CALCOLO DEL COMPORTO."
                End If
            End If
            If MsgBox(lastMessage, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Conferma operazione") = MsgBoxResult.No Then
                Exit Sub
            End If

        End If

        If m_action.Equals("MODIFICA") Then
            If MsgBox("Confermare la modifica dell'evento ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Conferma operazione") = MsgBoxResult.No Then
                Exit Sub
            End If
        End If


        If m_proseguimento Then

            ' If the type is the same (case-sensitive), the last event is simply extended and
            ' updated. For example, 01/03 to 10/03 extended to 20/03 has a duration of 20.
            If elencoAssenze(elencoAssenze.Count - 1).CodTipoAssenza.Equals(CType(ComboBox1.SelectedItem, ComboListClass).ItemData) Then
                'se il proseguimento e' della stessa assenza
                'adatta solo la data fine dell'ultima assenza
                elencoAssenze(elencoAssenze.Count - 1).DataFine = dataFineMalattia
                elencoAssenze(elencoAssenze.Count - 1).Durata = (dataFineMalattia.Subtract(elencoAssenze(elencoAssenze.Count - 1).DataInizio)).Days + 1
                elencoAssenze(elencoAssenze.Count - 1).DurataTotale = elencoAssenze(elencoAssenze.Count - 1).Durata
                elencoAssenze(elencoAssenze.Count - 1).FlagDatiAction = "U"
            Else
                'si usa per la fine dell'ultima assenza ka data - 1 giorno
                elencoAssenze(elencoAssenze.Count - 1).DataFine = dataInizioMalattia.AddDays(-1)
                elencoAssenze(elencoAssenze.Count - 1).Durata = (elencoAssenze(elencoAssenze.Count - 1).DataFine.Subtract(elencoAssenze(elencoAssenze.Count - 1).DataInizio)).Days + 1
                elencoAssenze(elencoAssenze.Count - 1).IsAssenzaUnica = False

                'ricerca della prima assenza che e' proseguimento di malattia. da li in poi
                elencoAssenze(elencoAssenze.Count - 1).FlagDatiAction = "U"
                ' Walks back marking entries for update and copying DurataTotale from the entry
                ' after each one. It stops at the first entry that is neither a continuation nor
                ' single. Since the last entry was just marked non-single, the walk ends at once
                ' unless that entry is itself a continuation.
                For iindex = elencoAssenze.Count - 1 To 0 Step -1
                    elencoAssenze(iindex).FlagDatiAction = "U"
                    If iindex < elencoAssenze.Count - 1 Then
                        elencoAssenze(iindex).DurataTotale = elencoAssenze(iindex + 1).DurataTotale
                    End If
                    If Not elencoAssenze(iindex).IsProseguimento And Not elencoAssenze(iindex).IsAssenzaUnica Then
                        Exit For
                    End If
                Next

                ' The new entry inherits the event's DataInizioTotale, and its DurataTotale is the
                ' last entry's DurataTotale plus its own duration. It is flagged for insert.
                nuovaAssenza.DataInizio = dataInizioMalattia
                nuovaAssenza.DataFine = dataFineMalattia
                nuovaAssenza.DataInizioTotale = elencoAssenze(elencoAssenze.Count - 1).DataInizioTotale
                nuovaAssenza.Durata = (dataFineMalattia.Subtract(dataInizioMalattia)).Days + 1
                nuovaAssenza.DurataTotale = elencoAssenze(elencoAssenze.Count - 1).DurataTotale + nuovaAssenza.Durata
                nuovaAssenza.CodTipoAssenza = CType(ComboBox1.SelectedItem, ComboListClass).ItemData
                nuovaAssenza.IsProseguimento = True
                nuovaAssenza.IsAssenzaUnica = True
                nuovaAssenza.FlagDatiAction = "I"

                elencoAssenze.Add(nuovaAssenza)

            End If

        Else

            'nuovo evento

            If m_action.Equals("MODIFICA") Then

                'in modifica dell'ultimo evento puo capitare di dover accorpare l'evento con il penultimo
                'caso di ultimo  malattia breve piu' un evento di ricovero, annulla il ricovero e cambia
                'la malattia precedente in un'unica malattia lunga
                'In tal caso si eliminano dal db tutti e due gli eventi e se ne aggiunge uno nuovo.
                'in definitiva il flag di aggiornaento di idea di tipo insert anziche' di update
                'il caso leggermente piu' comnplicato nel caso di modifica dell'ultimo evento e' quando 
                'si modifica lo stesso ultimo evento allungandolo in maniera tale da unirlo al penultimo, in
                'quel caso sarebbe utlizzabile la procedura di accorpamento che dovrebbe tener conto che non
                'sono solo gli ultimi due eventi che potrebbero essere coinvolti nella ricucitura ma qualche
                'evento di piu', per cui in quel caso il flag di aggiornamento sara da update e nell'evento 
                'si e' utilizzato il flag IsAssenzaUnica per dire che nella modifica non si e' fatta la ricucitura 
                'ma una sovrapposizione (l'unica fatta fino ad ora)

                Dim isNew As Boolean = True

                ' The edited event is folded into the penultimate one when both have the same
                ' upper-case code and the new start is at most one day after the penultimate end.
                ' For example, an end on 10/03 and a start on 11/03 merge: the penultimate entry
                ' is extended to the new end and the last entry is marked for deletion.
                If elencoAssenze.Count > 1 Then
                    If elencoAssenze(elencoAssenze.Count - 2).CodTipoAssenza.Equals(CType(ComboBox1.SelectedItem, ComboListClass).ItemData) And
                        (dataInizioMalattia.Subtract(elencoAssenze(elencoAssenze.Count - 2).DataFine)).Days < 2 And elencoAssenze(elencoAssenze.Count - 2).CodTipoAssenza.ToUpper().Equals(elencoAssenze(elencoAssenze.Count - 2).CodTipoAssenza) Then
                        elencoAssenze(elencoAssenze.Count - 2).FlagDatiAction = "U"
                        elencoAssenze(elencoAssenze.Count - 2).DataFine = dataFineMalattia
                        elencoAssenze(elencoAssenze.Count - 2).Durata = (dataFineMalattia.Subtract(elencoAssenze(elencoAssenze.Count - 2).DataInizio)).Days + 1
                        elencoAssenze(elencoAssenze.Count - 2).DurataTotale = elencoAssenze(elencoAssenze.Count - 2).Durata
                        elencoAssenze(elencoAssenze.Count - 2).IsAssenzaUnica = True
                        elencoAssenze(elencoAssenze.Count - 1).FlagDatiAction = "D"
                        elencoAssenze(elencoAssenze.Count - 1).IsAssenzaUnica = False
                        isNew = False
                    End If
                End If

                ' Otherwise the last event is rewritten in place as a standalone event. A
                ' lower-case (past) code also takes the 50%-paid days typed by the user.
                If isNew Then
                    elencoAssenze(elencoAssenze.Count - 1).FlagDatiAction = "U"

                    elencoAssenze(elencoAssenze.Count - 1).DataInizio = dataInizioMalattia
                    elencoAssenze(elencoAssenze.Count - 1).DataFine = dataFineMalattia

                    elencoAssenze(elencoAssenze.Count - 1).Durata = (dataFineMalattia.Subtract(dataInizioMalattia)).Days + 1
                    elencoAssenze(elencoAssenze.Count - 1).DurataTotale = elencoAssenze(elencoAssenze.Count - 1).Durata

                    elencoAssenze(elencoAssenze.Count - 1).DataInizioTotale = dataInizioMalattia
                    elencoAssenze(elencoAssenze.Count - 1).CodTipoAssenza = CType(ComboBox1.SelectedItem, ComboListClass).ItemData
                    elencoAssenze(elencoAssenze.Count - 1).IsAssenzaUnica = True
                    elencoAssenze(elencoAssenze.Count - 1).IsProseguimento = False
                    If Not elencoAssenze(elencoAssenze.Count - 1).CodTipoAssenza.ToUpper().Equals(elencoAssenze(elencoAssenze.Count - 1).CodTipoAssenza) Then
                        elencoAssenze(elencoAssenze.Count - 1).GiorniPagati_50 = CType(TextBox2.Text, Integer)
                    End If
                End If

                ' ElaboraAssenze reprocesses the edited list, and the update flags are set again
                ' after it.
                elencoAssenze = assenzeBll.ElaboraAssenze(elencoAssenze)

                'questa condizione si applica ad una malattia e non ad aspettativa
                'verifica tutte le assenze dell'ultimo evento dello stesso tipo e orpaga al suo interno 
                'per assicurasi che gli eventi di un megaevento siano tutto dello stessotipo per aver
                'incrociato ad esempio per effetto di una pinalizzazione due ricoveri con uno di malattia
                If elencoAssenze(elencoAssenze.Count - 1).CodTipoAssenza.ToUpper().Equals(elencoAssenze(elencoAssenze.Count - 1).CodTipoAssenza) Then
                    For iindex = elencoAssenze.Count - 1 To 0 Step -1
                        If Not elencoAssenze(iindex).FlagDatiAction.Equals("D") Then
                            elencoAssenze(iindex).FlagDatiAction = "U"
                        End If
                        If (elencoAssenze(iindex).IsAssenzaUnica And Not elencoAssenze(iindex).IsProseguimento) Or
                            (Not elencoAssenze(iindex).IsAssenzaUnica And Not elencoAssenze(iindex).IsProseguimento And Not elencoAssenze(iindex).FlagDatiAction.Equals("D")) Then
                            Exit For
                        End If
                    Next
                End If
            Else
                ' A standalone event (a new event that is not a continuation, or a past event) is
                ' added as its own single entry, flagged for insert. A past event also carries the
                ' user's 50%-paid days.
                nuovaAssenza.DataInizio = dataInizioMalattia
                nuovaAssenza.DataFine = dataFineMalattia
                nuovaAssenza.Durata = (dataFineMalattia.Subtract(dataInizioMalattia)).Days + 1
                nuovaAssenza.DurataTotale = nuovaAssenza.Durata
                nuovaAssenza.DataInizioTotale = dataInizioMalattia
                nuovaAssenza.CodTipoAssenza = CType(ComboBox1.SelectedItem, ComboListClass).ItemData
                nuovaAssenza.IsProseguimento = False
                nuovaAssenza.IsAssenzaUnica = True
                nuovaAssenza.FlagDatiAction = "I"

                If m_action.Equals("INS_PREGRESSA") Then
                    nuovaAssenza.GiorniPagati_50 = CType(TextBox2.Text, Integer)
                End If
                elencoAssenze.Add(nuovaAssenza)
            End If


        End If

        trattamento = New TrattamentoEconomicoClass()

        ' The comporto is recomputed over the merged list before the payment split, because the
        ' payment calculation takes its result.
        comportoB = CalcoloDelComporto(m_data_assunzione, elencoAssenze)

        ' New-style events are computed with 0 extra days, and past-style ones with the 50%-paid
        ' days typed in TextBox2. MODIFICA picks between the two by the case of the last code.
        If m_action.Equals("INS_NUOVA") Or (m_action.Equals("MODIFICA") And elencoAssenze(elencoAssenze.Count - 1).CodTipoAssenza.ToUpper().Equals(elencoAssenze(elencoAssenze.Count - 1).CodTipoAssenza)) Then
            trattamento.CalcolaTrattamentoEconomico(comportoB, elencoAssenze, 0)
        End If
        If m_action.Equals("INS_PREGRESSA") Or (m_action.Equals("MODIFICA") And Not elencoAssenze(elencoAssenze.Count - 1).CodTipoAssenza.ToUpper().Equals(elencoAssenze(elencoAssenze.Count - 1).CodTipoAssenza)) Then
            trattamento.CalcolaTrattamentoEconomico(comportoB, elencoAssenze, CType(TextBox2.Text, Integer))
        End If

        ' The same GiorniPagabili_100 value from the comporto is written into every row saved.
        GesioneDb(elencoAssenze, CInt(comportoB.GiorniPagabili_100))

        GestionePeriodiMalattia.MainMdiForm.RiepilogoMalattieToolStripMenuItem_Click(sender, e)

    End Sub


    Private Sub GesioneDb(ByRef elencoAssenze As List(Of AssenzaDTO), ByVal giorni_pagabili_100 As Integer)

        Dim objCommand As OleDb.OleDbCommand

        Dim connection As OleDb.OleDbConnection = QueryMalattieTableAdapter.Connection

        Dim query_string As String
        Dim parametri As List(Of Object)

        Try

            connection.Open()

            For index As Integer = elencoAssenze.Count - 1 To 0 Step -1

                query_string = ""
                parametri = New List(Of Object)
                ' OleDb binds ? placeholders by position, so the order of the Add calls must match
                ' the SET list, with IdMalattia last for the WHERE clause.
                If elencoAssenze(index).FlagDatiAction.Equals("U") Then
                    query_string = "UPDATE Malattie " &
                                    "SET DataInizio=?," &
                                        "DataFine=?," &
                                        "CodTipoAssenza=?," &
                                        "BonusOspedale=?," &
                                        "Pagati_100=?," &
                                        "Pagati_80=?," &
                                        "Pagati_66=?," &
                                        "Pagati_50=?," &
                                        "Non_Pagati=?," &
                                        "TotPagabili_100=?," &
                                        "FlagProseguimento=?, " &
                                        "FlagPenalizzazione=? " &
                                    " WHERE IdMalattia=?"
                    parametri.Add(elencoAssenze(index).DataInizio)
                    parametri.Add(elencoAssenze(index).DataFine)
                    parametri.Add(elencoAssenze(index).CodTipoAssenza)
                    parametri.Add(elencoAssenze(index).GiorniPagatiBonusOspedale)
                    parametri.Add(elencoAssenze(index).GiorniPagati_100)
                    parametri.Add(elencoAssenze(index).GiorniPagati_80)
                    parametri.Add(elencoAssenze(index).GiorniPagati_66)
                    parametri.Add(elencoAssenze(index).GiorniPagati_50)
                    parametri.Add(elencoAssenze(index).GiorniPagati_0)
                    parametri.Add(giorni_pagabili_100)
                    parametri.Add(IIf(elencoAssenze(index).IsProseguimento, "S", "N"))
                    parametri.Add(IIf(elencoAssenze(index).IsPenalizzazione, "S", "N"))
                    parametri.Add(elencoAssenze(index).IdMalattia)
                End If

                If elencoAssenze(index).FlagDatiAction.Equals("I") Then
                    ' The insert adds IdDipendente first, then the same fields as the update in
                    ' the same order, with no IdMalattia.
                    query_string = "INSERT INTO MALATTIE (IdDipendente,DataInizio,DataFine,CodTipoAssenza,BonusOspedale,Pagati_100,Pagati_80,Pagati_66,Pagati_50,Non_Pagati,TotPagabili_100,FlagProseguimento,FlagPenalizzazione)" &
                                                        " VALUES(?,?,?,?,?,?,?,?,?,?,?,?,?)"
                    parametri.Add(m_id_dipendente)
                    parametri.Add(elencoAssenze(index).DataInizio)
                    parametri.Add(elencoAssenze(index).DataFine)
                    parametri.Add(elencoAssenze(index).CodTipoAssenza)
                    parametri.Add(elencoAssenze(index).GiorniPagatiBonusOspedale)
                    parametri.Add(elencoAssenze(index).GiorniPagati_100)
                    parametri.Add(elencoAssenze(index).GiorniPagati_80)
                    parametri.Add(elencoAssenze(index).GiorniPagati_66)
                    parametri.Add(elencoAssenze(index).GiorniPagati_50)
                    parametri.Add(elencoAssenze(index).GiorniPagati_0)
                    parametri.Add(giorni_pagabili_100)
                    parametri.Add(IIf(elencoAssenze(index).IsProseguimento, "S", "N"))
                    parametri.Add(IIf(elencoAssenze(index).IsPenalizzazione, "S", "N"))
                End If

                If elencoAssenze(index).FlagDatiAction.Equals("D") Then
                    query_string = "DELETE FROM MALATTIE WHERE IdMalattia=?"
                    parametri.Add(elencoAssenze(index).IdMalattia)
                End If
                ' Entries with no matching flag build no statement and are skipped.
                If Not query_string.Equals("") Then
                    objCommand = New OleDb.OleDbCommand(query_string, connection)
                    For Each valore As Object In parametri
                        AggiungiParametro(objCommand, valore)
                    Next
                    objCommand.ExecuteNonQuery()
                End If

                ' An unflagged entry ends the walk, so earlier entries in the list are not
                ' written.
                If elencoAssenze(index).FlagDatiAction.Equals("") Then
                    Exit For
                End If

            Next

            If m_action.Equals("INS_NUOVA") Or m_action.Equals("INS_PREGRESSA") Then
                MsgBox("L'evento è stato correttamente inserito", MsgBoxStyle.Information, "")
            End If

            If m_action.Equals("MODIFICA") Then
                MsgBox("L'evento è stato correttamente modificato", MsgBoxStyle.Information, "")
            End If

            If m_action.Equals("ELIMINA") Then
                MsgBox("L'evento è stato correttamente cancellato", MsgBoxStyle.Information, "")
            End If

            m_action = "RIEPILOGO"

        Catch ex As Exception
            If m_action.Equals("INS_NUOVA") Or m_action.Equals("INS_PREGRESSA") Then
                MsgBox("Si è verificato un errore durante l'inserimento dell'evento", MsgBoxStyle.Critical, "")
            End If

            If m_action.Equals("MODIFICA") Then
                MsgBox("Si è verificato un errore durante la modifica dell'evento", MsgBoxStyle.Critical, "")
            End If

            If m_action.Equals("ELIMINA") Then
                MsgBox("Si è verificato un errore durante la cancellazione dell'evento", MsgBoxStyle.Critical, "")
            End If
        Finally
            If connection.State = ConnectionState.Open Then
                connection.Close()
            End If
        End Try

    End Sub


    'aggiunge al comando un parametro posizionale; le date sono passate senza orario
    Private Sub AggiungiParametro(ByVal command As OleDb.OleDbCommand, ByVal valore As Object)
        ' Nothing becomes an empty-string parameter. Dates get an explicit OleDb Date type, and
        ' other values let AddWithValue infer the type.
        If valore Is Nothing Then
            command.Parameters.AddWithValue("?", "")
        ElseIf TypeOf valore Is Date Then
            command.Parameters.Add("?", OleDb.OleDbType.Date).Value = CDate(valore).Date
        Else
            command.Parameters.AddWithValue("?", valore)
        End If
    End Sub


    ''' <summary>
    ''' Deletes the row identified by m_id_ultima_assenza, which Load sets only when the last event
    ''' has an end date. The form returns to the summary whether the user confirms or declines. On
    ''' an exception it shows an error and stays.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Dim objCommand As OleDb.OleDbCommand

        Dim connection As OleDb.OleDbConnection = QueryMalattieTableAdapter.Connection

        Dim query_string As String

        Try
            If MsgBox("Confermare la cancellazione dell'ultimo evento ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Conferma operazione") = MsgBoxResult.Yes Then

                connection.Open()

                query_string = "DELETE FROM MALATTIE WHERE IdMalattia=?"

                objCommand = New OleDb.OleDbCommand(query_string, connection)
                objCommand.Parameters.AddWithValue("?", m_id_ultima_assenza)
                objCommand.ExecuteNonQuery()

                MsgBox("Cancellazione dell'ultimo evento terminata correttamente", MsgBoxStyle.Information, "")

            End If

            m_action = "RIEPILOGO"
            GestionePeriodiMalattia.MainMdiForm.RiepilogoMalattieToolStripMenuItem_Click(sender, e)

        Catch ex As Exception
            MsgBox("Si è verificato un errore durante la cancellazione", MsgBoxStyle.Critical, "")
        Finally
            If connection.State = ConnectionState.Open Then
                connection.Close()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Nothing has been written at this point, so leaving simply discards the panel's input.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        'torna al riepilogo degli eventi senza salvare effetuare il salvataggio dell'evento
        m_action = "RIEPILOGO"
        GestionePeriodiMalattia.MainMdiForm.RiepilogoMalattieToolStripMenuItem_Click(sender, e)

    End Sub

    ''' <summary>
    ''' Runs the checks in order. The first failure shows a message, focuses the offending control
    ''' and returns False. The radio-button check, last, shows Label35 instead of a message box.
    ''' </summary>
    Private Function ControlloCampi() As Boolean

        Dim m_return As Boolean
        Dim data_inizio As Date
        Dim data_fine As Date

        m_return = True
        data_inizio = New Date(getYear(DateTimePicker1.Text),
                               DateTimePicker1.Text.Substring(3, 2),
                               DateTimePicker1.Text.Substring(0, 2))

        data_fine = New Date(getYear(DateTimePicker2.Text),
                             DateTimePicker2.Text.Substring(3, 2),
                             DateTimePicker2.Text.Substring(0, 2))


        ' Dates equal to the bound are rejected as well. MODIFICA compares with the penultimate
        ' end, and every other mode with the last end.
        If m_action.Equals("MODIFICA") Then
            If data_inizio <= m_data_penultima_assenza Then
                m_return = False
                MsgBox("La data inizio deve essere successiva all'ultima assenza", MsgBoxStyle.Exclamation)
                DateTimePicker1.Select()
                Return m_return
            End If
        Else
            If data_inizio <= m_data_ultima_assenza Then
                m_return = False
                MsgBox("La data inizio deve essere successiva all'ultima assenza", MsgBoxStyle.Exclamation)
                DateTimePicker1.Select()
                Return m_return
            End If
        End If


        ' The hiring date compared here has already been moved forward by the leave days counted
        ' at load.
        If data_inizio < m_data_assunzione Then
            m_return = False
            MsgBox("La data inizio non può essere precedente alla data di assunzione", MsgBoxStyle.Exclamation)
            DateTimePicker1.Select()
            Return m_return
        End If


        If data_inizio > data_fine Then
            m_return = False
            MsgBox("La data fine deve essere successiva alla data di inizio", MsgBoxStyle.Exclamation)
            DateTimePicker2.Select()
            Return m_return
        End If


        If ComboBox1.Text.Equals("") Then
            m_return = False
            MsgBox("Selezionare la motivazione", MsgBoxStyle.Exclamation)
            ComboBox1.Select()
            Return m_return
        End If

        ' The 50% field is required for past events, or whenever the box is visible. It must be
        ' numeric and no larger than the inclusive duration in TextBox1.
        If m_action.Equals("INS_PREGRESSA") Or TextBox2.Visible Then

            If TextBox2.Text.Equals("") Then
                m_return = False
                MsgBox("Inserire il numero di giorni pagati al 50%", MsgBoxStyle.Exclamation)
                TextBox2.Select()
                Return m_return
            End If

            If Not IsNumeric(TextBox2.Text) Then
                m_return = False
                MsgBox("Inserire un valore numerico nel campo ''giorni pagati al 50%''", MsgBoxStyle.Exclamation)
                TextBox2.Select()
                Return m_return
            End If

            If CInt(TextBox2.Text) > CInt(TextBox1.Text) Then
                m_return = False
                MsgBox("Il valore inserito nel campo ''giorni pagati al 50%'' non può essere superiore alla durata dell'assenza", MsgBoxStyle.Exclamation)
                TextBox2.Select()
                Return m_return
            End If

        End If

        ' In INS_NUOVA, with both options visible and neither checked, the save is blocked and
        ' Label35 asks for a choice.
        If RadioButton1.Visible And RadioButton2.Visible And Not RadioButton1.Checked And Not RadioButton2.Checked And m_action.Equals("INS_NUOVA") Then
            m_return = False
            Label35.Visible = True
        End If

        Return m_return


    End Function

    ''' <summary>
    ''' A user choice puts the chosen option in bold, unless the continuation was preset by the
    ''' start date. Any change hides the missing-choice warning.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If Not proseguimento_pre_impostato Then
            RadioButton1.Font = New Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            RadioButton2.Font = New Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        End If
        Label35.Visible = False
    End Sub

    ''' <summary>
    ''' RadioButton1's font is reset only while it is visible, since it is hidden when the
    ''' continuation is forced.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If Not proseguimento_pre_impostato Then
            RadioButton2.Font = New Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            If RadioButton1.Visible Then
                RadioButton1.Font = New Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End If
        End If
        Label35.Visible = False
    End Sub

#End Region

End Class
