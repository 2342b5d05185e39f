Imports System.Data.SqlClient


''' <summary>
''' Holds one employee's period figures. CalcolaComporto fills them, and a caller may set some of
''' them first.
''' </summary>
Public Class ComportoClass
    Private m_TipoComporto As String = "B" 'lo inizializzo a breve: sara l'unico metodo ed è importante quindi inizializzare così, poi eventualmente cambiato in comporto prolungato
    Private m_GiorniComporto As Integer
    Private m_GiorniComportoBreve As Integer 'memorizzo i giorni beve per ogni evenienza (quando chiede testa la prolungato ma è già andato in prolungato, il breve è di gg 183 a prescindere dalla fascia)
    Private m_ComportoInGiorni As Integer = 0 'il comporto utilizzato finalmente è lo stesso valore dei giorni comporto ma può essere utile nella sola propagazione all'esterno
    Private m_durata_assenze_in_giorni As Integer 'lo utilizziamo per eventuali test sulla durata assenze espresse in GIORNI
    Private m_PeriodoMassimoBonusOspedale As Integer

    '25/02/2013 BONUS MALATTIA : settiamo i gg pagg
    Private m_GiorniPagabili_100 As Integer
    Private m_GiorniPagabili_80 As Integer

    'COMPORTO PER COLF
    Private m_GiorniPagabili_100_P As Integer
    Private m_GiorniPagabili_80_P As Integer

    Private m_residuo_comporto_in_giorni As Integer
    Private m_residuo_giorni_100 As Integer
    Private temp_giorni_100 As Integer
    'INCIDE SUL CALCOLO DEL MASSIMALE MENSILE
    Private m_UltimaAssenzaDiTreMesi As Boolean
    'INCIDE SUL CALCOLO DEL MASSIMALE MENSILE
    Private m_Fascia As Integer
    Private m_durata_totale As Integer


    ''' <summary>
    ''' effettua calcolo comporto in GIORNI e in DATE, 
    ''' assegni in giorni e in date e fasce
    ''' </summary>
    Public Function CalcolaComporto(ByVal data_assunzione As Date, ByRef elencoAssenze As List(Of AssenzaDTO), ByVal dataFine As Date, Optional comporto_pre_impostato As Boolean = False) As String
        Dim assenze_filtrate As New List(Of AssenzaDTO)
        m_durata_totale = 0
        ' Only absences marked IsAssenzaUnica and not flagged "D" take part in the totals and
        ' checks below.
        For i As Integer = 0 To elencoAssenze.Count - 1
            If elencoAssenze(i).IsAssenzaUnica And Not elencoAssenze(i).FlagDatiAction.Equals("D") Then
                assenze_filtrate.Add(elencoAssenze(i))
            End If
        Next

        For i As Integer = 0 To assenze_filtrate.Count - 1
            ' Absences of type "A" never add to the total, whatever their case.
            If Not assenze_filtrate.Item(i).CodTipoAssenza.ToUpper.Equals("A") Then
                m_durata_totale += assenze_filtrate.Item(i).DurataTotale
            End If
        Next
        '/********************* SETTIAMO IL COMPORTO *********************
        'SETTIAMO I GIORNI COMPORTO IN BASE ALLA FASCIA
        'l'ordine 1)setto giorni e periodo bonus ospedale 2)calcolo se è prolungato va bene
        'setto comporto e i periodi in base alla fascia
        Dim DiffDate As TimeSpan
        DiffDate = dataFine.Subtract(data_assunzione)
        ' Months are days divided by 30.4375, the average month length (365.25 / 12). Band 1 needs
        ' under 36 months, so 1095 days (35.98) is band 1 and 1096 days (36.01) is band 2. Band 3
        ' needs over 72 months, which starts at 2192 days.
        If DiffDate.Days / 30.4375 < 36 Then 'fascia 1
            ' With a pre-set period, the day counts keep whatever was assigned through the
            ' properties before the call. Only the band and hospital bonus are set here.
            If Not comporto_pre_impostato Then
                m_GiorniComporto = 183
                m_GiorniComportoBreve = 183
                m_GiorniPagabili_100 = 122
                ' The 80% days are the rest of the period: 183 - 122 = 61, 274 - 153 = 121, 365 -
                ' 214 = 151.
                m_GiorniPagabili_80 = m_GiorniComporto - m_GiorniPagabili_100
                ' giorni massimi di prolungamento comporto in caso di ricovero ospedaliero (SOLO D.G.REGIONALE)
            End If
            m_PeriodoMassimoBonusOspedale = 61
            m_Fascia = 1
        Else
            If DiffDate.Days / 30.4375 > 72 Then 'fascia 3
                If Not comporto_pre_impostato Then
                    m_GiorniComporto = 365
                    m_GiorniComportoBreve = 365
                    m_GiorniPagabili_100 = 214
                    m_GiorniPagabili_80 = m_GiorniComporto - m_GiorniPagabili_100
                End If
                m_PeriodoMassimoBonusOspedale = 61
                m_Fascia = 3
            Else 'fascia 2 36 - 72 mesi
                If Not comporto_pre_impostato Then
                    m_GiorniComporto = 274
                    m_GiorniComportoBreve = 274
                    m_GiorniPagabili_100 = 153
                    m_GiorniPagabili_80 = m_GiorniComporto - m_GiorniPagabili_100
                    ' giorni massimi di prolungamento comporto in caso di ricovero ospedaliero (SOLO D.G.REGIONALE)
                End If
                m_PeriodoMassimoBonusOspedale = 61
                'LA FASCIA 2 INCLUDE LA FASCIA 1
                m_Fascia = 2
            End If
        End If
        Dim contSemestri As Integer = 0
        Dim bPrimaVolta As Boolean = False
        Dim bPrimaVoltaTot As Boolean = False

        m_UltimaAssenzaDiTreMesi = False
        If elencoAssenze.Count > 0 Then
            If Not elencoAssenze(0).DataInizioTotale = Nothing Then
                'calcolo solo se ha un'assenza maggiore di 1 giorno
                If (elencoAssenze(0).DataFine.Subtract(elencoAssenze(0).DataInizioTotale).Days >= 90) And elencoAssenze(0).DataInizioTotale < elencoAssenze(0).DataInizio Then
                    bPrimaVoltaTot = True
                End If
            End If

            ' This reads the last element of the unfiltered list, not the filtered one.
            If elencoAssenze(elencoAssenze.Count - 1).DataInizioTotale.AddDays(90) <= elencoAssenze(elencoAssenze.Count - 1).DataFine And Not elencoAssenze(elencoAssenze.Count - 1).CodTipoAssenza.ToUpper.Equals("A") Then m_UltimaAssenzaDiTreMesi = True

            For i As Integer = 0 To assenze_filtrate.Count - 1
                If assenze_filtrate.Item(i).DataInizioTotale.AddDays(90) <= assenze_filtrate.Item(i).DataFine And Not assenze_filtrate.Item(i).CodTipoAssenza.ToUpper.Equals("A") Then
                    If i > 0 Or ((i = 0) And Not bPrimaVoltaTot) Then
                        contSemestri += 1
                    End If
                End If

                ' This compares against m_GiorniComporto, so it relies on the band step having run
                ' first.
                If assenze_filtrate.Item(i).DataInizioTotale.AddDays(m_GiorniComporto) <= assenze_filtrate.Item(i).DataFine And Not assenze_filtrate.Item(i).CodTipoAssenza.ToUpper.Equals("A") Then
                    m_TipoComporto = "P"
                End If

                ' This holds when the span from DataInizio is over 274 and under 365 days.
                If ((assenze_filtrate.Item(i).DataInizio.AddDays(274) < assenze_filtrate.Item(i).DataFine) And assenze_filtrate.Item(i).DataInizio.AddDays(365) > assenze_filtrate.Item(i).DataFine) And Not assenze_filtrate.Item(i).CodTipoAssenza.ToUpper.Equals("A") Then
                    bPrimaVolta = True
                End If

                'caso speciale assenza su due assenze (il comporto si arresta a 274/183gg e ho l'assenza su più assenze)
                'deve essere prolungato anchèequanlche non arriva ancora al comporto ma la somma supera i gg comporto
                If i > 0 Then
                    'controllo se ci sono due assenze interpolate (escludendo l'aspettativa)
                    If Not assenze_filtrate.Item(i).CodTipoAssenza.ToUpper.Equals("A") And Not assenze_filtrate.Item(i - 1).CodTipoAssenza.ToUpper.Equals("A") Then
                        If (assenze_filtrate.Item(i).DurataTotale + assenze_filtrate.Item(i - 1).DurataTotale) >= m_GiorniComporto Then
                            'se la somma delle due durate di assenze supera il comporto devo vedere che la prima non superi esso
                            If assenze_filtrate.Item(i - 1).DataFine.AddDays(61) > assenze_filtrate.Item(i).DataInizioTotale Then
                                m_TipoComporto = "P"
                            End If
                        End If

                        If (assenze_filtrate.Item(i).DurataTotale + assenze_filtrate.Item(i - 1).DurataTotale) >= 274 Then
                            If assenze_filtrate.Item(i - 1).DataFine.AddDays(61) > assenze_filtrate.Item(i).DataInizioTotale Then
                                bPrimaVolta = True
                            End If
                        End If
                    End If

                End If
            Next

            ' Either two long absences, or one long absence plus the flag from the first absence,
            ' make it "P".
            If contSemestri > 1 Or (contSemestri = 1 And bPrimaVoltaTot = True) Then m_TipoComporto = "P"

            'se ho un'assenza interpolata è sicuramente prolungato
            If m_UltimaAssenzaDiTreMesi Then
                If m_durata_totale > m_GiorniComporto Then
                    m_TipoComporto = "P"
                End If
            End If

        End If

        'SE E' STATO IMPOSTATO IL PROLUNGATO PRIMA DEL CALCOLO ALLORA OCCORRE CONTROLLARE SEMPRE LA NUOVA FASCIA E CONTEGGIARE I GIORNI
        If m_TipoComporto.Equals("P") Then
            ' Fascia is read back from the band set above. Because m_TipoComporto is never reset
            ' to "B" here, a "P" set earlier on this instance, or by an earlier call, also
            ' lengthens the period.
            Select Case Fascia
                Case 1
                    m_GiorniComporto = 274
                Case 2
                    m_GiorniComporto = 411
                Case 3
                    m_GiorniComporto = 548
            End Select
        End If

        'inserito il 12/05/2014 quando si viene assunti dopo la modifica dell'ACN si è premiati dandogli un comporto di 411gg con indennità al 100%
        'La condizione è: se deve essere breve (unica condizione) ed è in fascia 3 (>=6anni) e ha al 100% <= 3 anni allora chiedi la prolungata.
        If assenze_filtrate.Count > 0 Then
            ' This matches only while the period is still 365, meaning band 3 and not yet
            ' prolonged; band 3 prolonged is already 548. It needs a long absence and an absence
            ' start before six years of service. The 100% days become 153, so the 80% days are 411
            ' - 153 = 258.
            If m_GiorniComporto = 365 And bPrimaVolta And m_TipoComporto.Equals("B") And data_assunzione.AddYears(6) > assenze_filtrate(assenze_filtrate.Count - 1).DataInizio Then
                'Imposto tutto il breve axx prolungata
                m_GiorniComporto = 411
                m_GiorniComportoBreve = 411
                m_GiorniPagabili_100 = 153
                m_GiorniPagabili_80 = m_GiorniComporto - m_GiorniPagabili_100
                m_TipoComporto = "P"
            End If
        End If

        ' The residual is clamped at zero. For example, 274 - 300 gives 0, not -26.
        m_residuo_comporto_in_giorni = (m_GiorniComporto - m_durata_totale)
        If m_residuo_comporto_in_giorni < 0 Then
            m_residuo_comporto_in_giorni = 0
        End If
        '/********************* FINE SETTING COMPORTO *********************


        Return ""
    End Function


#Region "PROPRIETA"
    Public Property TipoComporto() As String
        Get
            Return m_TipoComporto
        End Get
        Set(ByVal value As String)
            m_TipoComporto = value
        End Set
    End Property

    ''' <summary>
    ''' The backing field is Integer, so a fractional value set here is rounded.
    ''' </summary>
    Public Property GiorniComporto() As Double
        Get
            Return m_GiorniComporto
        End Get
        Set(ByVal value As Double)
            m_GiorniComporto = value
        End Set
    End Property
    Public Property GiorniComportoBreve() As Double
        Get
            Return m_GiorniComportoBreve
        End Get
        Set(ByVal value As Double)
            m_GiorniComportoBreve = value
        End Set
    End Property
    Public ReadOnly Property DurataAssenzeInGiorni As Integer
        Get
            Return m_durata_assenze_in_giorni
        End Get
    End Property
    Public ReadOnly Property PeriodoMassimoBonusOspedale() As Integer
        Get
            Return m_PeriodoMassimoBonusOspedale
        End Get
    End Property
    '25/02/2013 MODIFICA BONUS MALATTIA
    Public Property GiorniPagabili_100() As Double
        Get
            Return m_GiorniPagabili_100
        End Get
        Set(ByVal value As Double)
            m_GiorniPagabili_100 = value
        End Set
    End Property
    Public Property GiorniPagabili_80() As Double
        Get
            Return m_GiorniPagabili_80
        End Get
        Set(ByVal value As Double)
            m_GiorniPagabili_80 = value
        End Set
    End Property
    Public ReadOnly Property ComportoInGiorni As Integer
        Get
            Return m_ComportoInGiorni
        End Get
    End Property
    Public Property ResiduoComportoInGiorni() As Integer
        Get
            Return m_residuo_comporto_in_giorni
        End Get
        Set(ByVal value As Integer)
            m_residuo_comporto_in_giorni = value
        End Set
    End Property
    Public ReadOnly Property UltimaAssenzaDiTreMesi() As Boolean
        Get
            Return m_UltimaAssenzaDiTreMesi
        End Get

    End Property
    Public Property Fascia() As Integer
        Get
            Return m_Fascia
        End Get
        Set(ByVal value As Integer)
            m_Fascia = value
        End Set
    End Property
    Public ReadOnly Property DurataTotaleAssenze() As Integer
        Get
            Return m_durata_totale
        End Get
    End Property

    'COMPORTO PER COLF
    Public Property GiorniPagabili_100_P() As Double
        Get
            Return m_GiorniPagabili_100_P
        End Get
        Set(ByVal value As Double)
            m_GiorniPagabili_100_P = value
        End Set
    End Property
    Public Property GiorniPagabili_80_P() As Double
        Get
            Return m_GiorniPagabili_80_P
        End Get
        Set(ByVal value As Double)
            m_GiorniPagabili_80_P = value
        End Set
    End Property
#End Region
End Class
