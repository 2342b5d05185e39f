''' <summary>
''' One absence as the calculations pass it around. FlagDatiAction says what GesioneDb does with
''' it: "I" insert, "U" update, "D" delete, "" a stored row that is not written again.
''' </summary>
Public Class AssenzaDTO
    Public Property IdMalattia As Integer
    Public Property DataInizio As Date
    Public Property DataFine As Date
    Public Property DataInizioTotale As Date
    Public Property DataInizioEffettiva As Date
    Public Property Durata As Integer
    Public Property DurataTotale As Integer
    Public Property GiorniInterruzione As Integer
    Public Property GiorniCumulati As Integer
    Public Property GiorniPagatiBonusOspedale As Integer
    Public Property GiorniPagatiBonusMalattia As Integer
    Public Property GiorniPagati_100 As Integer
    Public Property GiorniPagati_80 As Integer
    Public Property GiorniPagati_66 As Integer
    Public Property GiorniPagati_50 As Integer
    Public Property GiorniPagati_0 As Integer
    Public Property CodTipoAssenza As String
    Public Property TipoAssenza As String
    Public Property FlagDatiAction As String = ""
    Public Property IsAssenzaUnica As Boolean
    Public Property IsProseguimento As Boolean
    Public Property IsAssenzaDivisa As Boolean
    Public Property IsUltimoEvento As Boolean
    Public Property IsPenalizzazione As Boolean
End Class
