''' <summary>
''' Splits each absence in a list into _100, _80, _66, _50, unpaid and BonusOspedale days, against
''' the limits in a ComportoClass. The public properties are running totals that
''' CalcolaTrattamentoEconomico updates as it walks the list in order. They are not cleared when it
''' starts, so a second call on the same instance builds on the first. Entries with an empty
''' FlagDatiAction only feed the totals, while the others are recomputed and written back into the
''' list.
''' </summary>
Public Class TrattamentoEconomicoClass
    Public Property GiorniAttribuitiBonusOspedale As Integer
    Public Property GiorniPagati_100 As Integer
    Public Property GiorniPagati_80 As Integer
    Public Property GiorniPagati_66 As Integer
    Public Property GiorniPagati_50 As Integer
    Public Property GiorniPagati_0 As Integer

#Region "T.E. Impiegati"
    ''' <summary>
    ''' The list must hold at least one entry, since Count - 1 is indexed before the loop. The
    ''' return value is an empty string; results come back through the entries and the properties.
    ''' </summary>
    Public Function CalcolaTrattamentoEconomico(ByVal comporto As ComportoClass, ByRef elencoAssenze As List(Of AssenzaDTO), Optional ByVal giorni_pregressi_50 As Integer = 0) As String
        Dim giorni_100 As Integer
        Dim giorni_0 As Integer
        Dim giorni_50_totali As Integer
        Dim giorni_66_totali As Integer
        Dim giorni_tg_comporto As Integer
        Dim giorni_80_totali As Integer
        Dim giorni_rimasti As Integer
        Dim giorni_pagati_100_extra As Integer
        Dim flag_penalizzazione As Boolean
        Dim giorni_pagati_bonusOspedale As Integer
        Dim giorni_disponibili_bonusOspedale As Integer

        Dim giorni_fruiti As Integer = 0
        Dim giorni_pagati As Integer = 0
        Dim eventi_brevi_anno As Integer = 0
        Dim isFine2012 As Boolean = False
        Dim anno_corrente As Integer = 0
        Dim indice_ultimo As Integer

        ' A trailing entry flagged D is skipped, so the last processed entry is the one before it.
        indice_ultimo = elencoAssenze.Count - 1
            If elencoAssenze(elencoAssenze.Count - 1).FlagDatiAction.Equals("D") Then
                indice_ultimo = elencoAssenze.Count - 2
            End If
        For indice As Integer = 0 To indice_ultimo

            If indice > 0 Then
                ' A new period starts when an entry begins 62 or more days after the previous one
                ' ends: the _100 and BonusOspedale totals restart from zero, while the other
                ' totals carry on.
                If elencoAssenze(indice - 1).DataFine.AddDays(62) <= elencoAssenze(indice).DataInizio Then
                    GiorniPagati_100 = 0
                    GiorniAttribuitiBonusOspedale = 0
                End If
            End If

            ' The count of short events restarts with each calendar year.
            If Year(elencoAssenze(indice).DataInizio) <> anno_corrente Then
                eventi_brevi_anno = 0
                anno_corrente = Year(elencoAssenze(indice).DataInizio)
            End If

            ' An empty flag marks an entry that is already computed: its stored day counts are
            ' folded into the totals instead of being recalculated.
            If elencoAssenze(indice).FlagDatiAction.Equals("") Then

                GiorniAttribuitiBonusOspedale += elencoAssenze(indice).GiorniPagatiBonusOspedale

                ' From 2013 on, an entry's _100, _66 and _50 days all count against the _100
                ' allowance, and the first entry also seeds that allowance with GiorniCumulati.
                If Year(elencoAssenze(indice).DataInizio) >= 2013 Then
                    If indice = 0 Then
                        GiorniPagati_100 = elencoAssenze(indice).GiorniCumulati
                    End If

                    GiorniPagati_100 = GiorniPagati_100 + (elencoAssenze(indice).GiorniPagati_100 + elencoAssenze(indice).GiorniPagati_66 + elencoAssenze(indice).GiorniPagati_50)
                End If

                If GiorniPagati_100 > comporto.GiorniPagabili_100 Then
                    GiorniPagati_100 = comporto.GiorniPagabili_100
                End If

                GiorniPagati_80 += elencoAssenze(indice).GiorniPagati_80
                GiorniPagati_0 += elencoAssenze(indice).GiorniPagati_0

                ' Type A entries do not use comporto; giorni_pagati sets how much comporto the
                ' later entries have left.
                If Not elencoAssenze(indice).CodTipoAssenza.Equals("A") Then
                    giorni_fruiti += elencoAssenze(indice).Durata
                    giorni_pagati += elencoAssenze(indice).Durata - elencoAssenze(indice).GiorniPagati_0
                End If

                ' Short single type M events are counted for the year, and a continuation counts
                ' only when the entry before it is also type M; only computed entries raise this
                ' count.
                If elencoAssenze(indice).DurataTotale < 6 And elencoAssenze(indice).CodTipoAssenza.ToUpper.Equals("M") And elencoAssenze(indice).IsAssenzaUnica Then
                    If elencoAssenze(indice).IsProseguimento And indice > 0 Then
                        If elencoAssenze(indice - 1).CodTipoAssenza.ToUpper.Equals("M") Then
                            eventi_brevi_anno += 1
                        End If
                    Else
                        eventi_brevi_anno += 1
                    End If

                End If

            Else

                ' Once a recomputed entry starting before 2013 is met, isFine2012 stays true for
                ' the rest of the loop, and each later non-A recomputed entry has its split zeroed
                ' below.
                If Year(elencoAssenze(indice).DataInizio) < 2013 Then
                    isFine2012 = True
                End If

                giorni_0 = 0
                giorni_50_totali = 0
                giorni_66_totali = 0
                giorni_80_totali = 0
                giorni_100 = 0
                giorni_pagati_bonusOspedale = 0

                elencoAssenze(indice).GiorniPagati_0 = 0
                elencoAssenze(indice).GiorniPagati_50 = 0
                elencoAssenze(indice).GiorniPagati_66 = 0
                elencoAssenze(indice).GiorniPagati_80 = 0
                elencoAssenze(indice).GiorniPagati_100 = 0
                elencoAssenze(indice).GiorniPagatiBonusOspedale = 0

                If Not elencoAssenze(indice).CodTipoAssenza.Equals("A") Then

                    ' The penalty applies to a short single type M event once at least three short
                    ' events have already been counted this year.
                    If eventi_brevi_anno > 2 And elencoAssenze(indice).DurataTotale < 6 And elencoAssenze(indice).CodTipoAssenza.ToUpper.Equals("M") And elencoAssenze(indice).IsAssenzaUnica Then
                        If elencoAssenze(indice).IsProseguimento Then
                            If elencoAssenze(indice - 1).CodTipoAssenza.ToUpper.Equals("M") Then
                                flag_penalizzazione = True
                            End If
                        Else
                            flag_penalizzazione = True
                        End If
                    End If

                    ' These are the comporto, BonusOspedale days and _100 allowance still left
                    ' before this entry.
                    giorni_tg_comporto = comporto.GiorniComporto - giorni_pagati
                    giorni_disponibili_bonusOspedale = comporto.PeriodoMassimoBonusOspedale - GiorniAttribuitiBonusOspedale
                    giorni_pagati_100_extra = comporto.GiorniPagabili_100 - GiorniPagati_100

                    If giorni_tg_comporto < 0 Then
                        giorni_tg_comporto = 0
                    End If

                    If giorni_pagati_100_extra < 0 Then
                        giorni_pagati_100_extra = 0
                    End If

                    giorni_rimasti = elencoAssenze(indice).Durata

                    ' The days at 50% given for a past event, the last of the list, are taken out
                    ' of its days before the split.
                    If indice = indice_ultimo Then
                        giorni_rimasti -= giorni_pregressi_50
                    End If


                    'Operazioni sul comporto
                    If giorni_rimasti > giorni_tg_comporto Then
                        giorni_0 = giorni_rimasti - giorni_tg_comporto
                        giorni_rimasti = giorni_tg_comporto
                    End If

                    'Ripartizione del bonus ospedale
                    If elencoAssenze(indice).CodTipoAssenza.ToUpper.Equals("O") And giorni_rimasti > 10 Then
                        If giorni_disponibili_bonusOspedale >= giorni_rimasti Then
                            giorni_pagati_bonusOspedale = giorni_rimasti
                            giorni_rimasti = 0

                        Else
                            giorni_pagati_bonusOspedale = giorni_disponibili_bonusOspedale
                            giorni_rimasti -= giorni_pagati_bonusOspedale
                        End If
                    End If

                    'Calcolo il campo 3 giorni pagati al 66 se le condizioni preliminari sono verificate
                    If giorni_rimasti > 0 And flag_penalizzazione Then
                        If eventi_brevi_anno = 3 Then
                            If giorni_rimasti >= 3 Then
                                giorni_66_totali = 3
                                giorni_rimasti -= 3
                                giorni_pagati_100_extra -= 3
                            Else
                                giorni_66_totali = giorni_rimasti
                                giorni_pagati_100_extra -= giorni_66_totali
                                giorni_rimasti = 0
                            End If
                        Else
                            If giorni_rimasti >= 3 Then
                                giorni_50_totali = 3
                                giorni_rimasti -= 3
                                giorni_pagati_100_extra -= 3
                            Else
                                giorni_50_totali = giorni_rimasti
                                giorni_pagati_100_extra -= giorni_50_totali
                                giorni_rimasti = 0
                            End If
                        End If
                    End If

                    ' The penalty can push the allowance below zero, and flooring it here keeps
                    ' the _100 split from going negative.
                    If giorni_pagati_100_extra < 0 Then
                        giorni_pagati_100_extra = 0
                    End If

                    'Processamento con franchigia non bonus
                    If giorni_rimasti > 0 Then

                        If giorni_pagati_100_extra >= giorni_rimasti Then
                            giorni_100 += giorni_rimasti
                            giorni_rimasti = 0
                        Else
                            giorni_100 += giorni_pagati_100_extra
                            giorni_rimasti = giorni_rimasti - giorni_100
                        End If

                    End If

                    giorni_80_totali += giorni_rimasti


                    If isFine2012 Then
                        giorni_0 = 0
                        giorni_50_totali = 0
                        giorni_66_totali = 0
                        giorni_80_totali = 0
                        giorni_100 = 0
                        giorni_pagati_bonusOspedale = 0

                        flag_penalizzazione = False
                    End If

                End If

                ' These days are added after the split, so the last entry receives them even when
                ' it is type A or zeroed by isFine2012.
                If indice = indice_ultimo Then
                    giorni_50_totali += giorni_pregressi_50
                End If

                elencoAssenze(indice).GiorniPagati_0 = giorni_0
                elencoAssenze(indice).GiorniPagati_50 = giorni_50_totali
                elencoAssenze(indice).GiorniPagati_66 = giorni_66_totali
                elencoAssenze(indice).GiorniPagati_80 = giorni_80_totali
                elencoAssenze(indice).GiorniPagati_100 = giorni_100
                elencoAssenze(indice).GiorniPagatiBonusOspedale = giorni_pagati_bonusOspedale
                elencoAssenze(indice).IsPenalizzazione = flag_penalizzazione

                ' Within this method, GiorniPagati_50 and GiorniPagati_66 grow only here and never
                ' from entries that are already computed.
                GiorniPagati_0 += giorni_0
                GiorniPagati_50 += giorni_50_totali
                GiorniPagati_66 += giorni_66_totali
                GiorniPagati_80 += giorni_80_totali
                GiorniPagati_100 += giorni_100 + giorni_66_totali + giorni_50_totali

                GiorniAttribuitiBonusOspedale += giorni_pagati_bonusOspedale

                ' Each paid category counts toward comporto use for the entries that follow, while
                ' the unpaid giorni_0 days do not.
                giorni_pagati += giorni_pagati_bonusOspedale + giorni_100 + giorni_80_totali + giorni_66_totali + giorni_50_totali
            End If

        Next
        Return ""
    End Function
#End Region


End Class
