Partial Public Class gestmalattieDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class MALATTIERow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodTipoAssenzaNull() As Boolean
            Return Me.IsNull(Me.tableMALATTIE.CodTipoAssenzaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodTipoAssenzaNull()
            Me(Me.tableMALATTIE.CodTipoAssenzaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBonusOspedaleNull() As Boolean
            Return Me.IsNull(Me.tableMALATTIE.BonusOspedaleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBonusOspedaleNull()
            Me(Me.tableMALATTIE.BonusOspedaleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBonusMalattiaNull() As Boolean
            Return Me.IsNull(Me.tableMALATTIE.BonusMalattiaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBonusMalattiaNull()
            Me(Me.tableMALATTIE.BonusMalattiaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPagati_100Null() As Boolean
            Return Me.IsNull(Me.tableMALATTIE.Pagati_100Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPagati_100Null()
            Me(Me.tableMALATTIE.Pagati_100Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPagati_50Null() As Boolean
            Return Me.IsNull(Me.tableMALATTIE.Pagati_50Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPagati_50Null()
            Me(Me.tableMALATTIE.Pagati_50Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPenalizzati_100Null() As Boolean
            Return Me.IsNull(Me.tableMALATTIE.Penalizzati_100Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPenalizzati_100Null()
            Me(Me.tableMALATTIE.Penalizzati_100Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPenalizzati_50Null() As Boolean
            Return Me.IsNull(Me.tableMALATTIE.Penalizzati_50Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPenalizzati_50Null()
            Me(Me.tableMALATTIE.Penalizzati_50Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotPagabili_100Null() As Boolean
            Return Me.IsNull(Me.tableMALATTIE.TotPagabili_100Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotPagabili_100Null()
            Me(Me.tableMALATTIE.TotPagabili_100Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFlagPenalizzazioneNull() As Boolean
            Return Me.IsNull(Me.tableMALATTIE.FlagPenalizzazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFlagPenalizzazioneNull()
            Me(Me.tableMALATTIE.FlagPenalizzazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFlagProseguimentoNull() As Boolean
            Return Me.IsNull(Me.tableMALATTIE.FlagProseguimentoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFlagProseguimentoNull()
            Me(Me.tableMALATTIE.FlagProseguimentoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNon_PagatiNull() As Boolean
            Return Me.IsNull(Me.tableMALATTIE.Non_PagatiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNon_PagatiNull()
            Me(Me.tableMALATTIE.Non_PagatiColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class QUALIFICARow
        Inherits Global.System.Data.DataRow
        
        Private tableQUALIFICA As QUALIFICADataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableQUALIFICA = CType(Me.Table,QUALIFICADataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CodQualifica() As String
            Get
                Return CType(Me(Me.tableQUALIFICA.CodQualificaColumn),String)
            End Get
            Set
                Me(Me.tableQUALIFICA.CodQualificaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Qualifica() As String
            Get
                Try 
                    Return CType(Me(Me.tableQUALIFICA.QualificaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Qualifica' nella tabella 'QUALIFICA' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQUALIFICA.QualificaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQualificaNull() As Boolean
            Return Me.IsNull(Me.tableQUALIFICA.QualificaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQualificaNull()
            Me(Me.tableQUALIFICA.QualificaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetDIPENDENTIRows() As DIPENDENTIRow()
            If (Me.Table.ChildRelations("QUALIFICADIPENDENTI") Is Nothing) Then
                Return New DIPENDENTIRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("QUALIFICADIPENDENTI")),DIPENDENTIRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TIPOASSENZARow
        Inherits Global.System.Data.DataRow
        
        Private tableTIPOASSENZA As TIPOASSENZADataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTIPOASSENZA = CType(Me.Table,TIPOASSENZADataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CodTipoAssenza() As String
            Get
                Return CType(Me(Me.tableTIPOASSENZA.CodTipoAssenzaColumn),String)
            End Get
            Set
                Me(Me.tableTIPOASSENZA.CodTipoAssenzaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TipoAssenza() As String
            Get
                Try 
                    Return CType(Me(Me.tableTIPOASSENZA.TipoAssenzaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TipoAssenza' nella tabella 'TIPOASSENZA' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTIPOASSENZA.TipoAssenzaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TipoAssenzaEsteso() As String
            Get
                Try 
                    Return CType(Me(Me.tableTIPOASSENZA.TipoAssenzaEstesoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TipoAssenzaEsteso' nella tabella 'TIPOASSENZA' è DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableTIPOASSENZA.TipoAssenzaEstesoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TipoRetribuzione() As String
            Get
                Try 
                    Return CType(Me(Me.tableTIPOASSENZA.TipoRetribuzioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TipoRetribuzione' nella tabella 'TIPOASSENZA' è DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableTIPOASSENZA.TipoRetribuzioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTipoAssenzaNull() As Boolean
            Return Me.IsNull(Me.tableTIPOASSENZA.TipoAssenzaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTipoAssenzaNull()
            Me(Me.tableTIPOASSENZA.TipoAssenzaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTipoAssenzaEstesoNull() As Boolean
            Return Me.IsNull(Me.tableTIPOASSENZA.TipoAssenzaEstesoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTipoAssenzaEstesoNull()
            Me(Me.tableTIPOASSENZA.TipoAssenzaEstesoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTipoRetribuzioneNull() As Boolean
            Return Me.IsNull(Me.tableTIPOASSENZA.TipoRetribuzioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTipoRetribuzioneNull()
            Me(Me.tableTIPOASSENZA.TipoRetribuzioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetMALATTIERows() As MALATTIERow()
            If (Me.Table.ChildRelations("TIPOASSENZAMALATTIE") Is Nothing) Then
                Return New MALATTIERow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("TIPOASSENZAMALATTIE")),MALATTIERow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class QueryDipendentiRow
        Inherits Global.System.Data.DataRow
        
        Private tableQueryDipendenti As QueryDipendentiDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableQueryDipendenti = CType(Me.Table,QueryDipendentiDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IdDipendente() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQueryDipendenti.IdDipendenteColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IdDipendente' nella tabella 'QueryDipendenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQueryDipendenti.IdDipendenteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Matricola() As String
            Get
                Try 
                    Return CType(Me(Me.tableQueryDipendenti.MatricolaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Matricola' nella tabella 'QueryDipendenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQueryDipendenti.MatricolaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cognome() As String
            Get
                Try 
                    Return CType(Me(Me.tableQueryDipendenti.CognomeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Cognome' nella tabella 'QueryDipendenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQueryDipendenti.CognomeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Nome() As String
            Get
                Try 
                    Return CType(Me(Me.tableQueryDipendenti.NomeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Nome' nella tabella 'QueryDipendenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQueryDipendenti.NomeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sesso() As String
            Get
                Try 
                    Return CType(Me(Me.tableQueryDipendenti.SessoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Sesso' nella tabella 'QueryDipendenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQueryDipendenti.SessoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataAssunzione() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQueryDipendenti.DataAssunzioneColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataAssunzione' nella tabella 'QueryDipendenti' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableQueryDipendenti.DataAssunzioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Qualifica() As String
            Get
                Try 
                    Return CType(Me(Me.tableQueryDipendenti.QualificaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Qualifica' nella tabella 'QueryDipendenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQueryDipendenti.QualificaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FlagEliminato() As String
            Get
                Try 
                    Return CType(Me(Me.tableQueryDipendenti.FlagEliminatoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FlagEliminato' nella tabella 'QueryDipendenti' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableQueryDipendenti.FlagEliminatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIdDipendenteNull() As Boolean
            Return Me.IsNull(Me.tableQueryDipendenti.IdDipendenteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIdDipendenteNull()
            Me(Me.tableQueryDipendenti.IdDipendenteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMatricolaNull() As Boolean
            Return Me.IsNull(Me.tableQueryDipendenti.MatricolaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMatricolaNull()
            Me(Me.tableQueryDipendenti.MatricolaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCognomeNull() As Boolean
            Return Me.IsNull(Me.tableQueryDipendenti.CognomeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCognomeNull()
            Me(Me.tableQueryDipendenti.CognomeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNomeNull() As Boolean
            Return Me.IsNull(Me.tableQueryDipendenti.NomeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNomeNull()
            Me(Me.tableQueryDipendenti.NomeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSessoNull() As Boolean
            Return Me.IsNull(Me.tableQueryDipendenti.SessoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSessoNull()
            Me(Me.tableQueryDipendenti.SessoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataAssunzioneNull() As Boolean
            Return Me.IsNull(Me.tableQueryDipendenti.DataAssunzioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataAssunzioneNull()
            Me(Me.tableQueryDipendenti.DataAssunzioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQualificaNull() As Boolean
            Return Me.IsNull(Me.tableQueryDipendenti.QualificaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQualificaNull()
            Me(Me.tableQueryDipendenti.QualificaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFlagEliminatoNull() As Boolean
            Return Me.IsNull(Me.tableQueryDipendenti.FlagEliminatoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFlagEliminatoNull()
            Me(Me.tableQueryDipendenti.FlagEliminatoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class QueryMalattieRow
        Inherits Global.System.Data.DataRow
        
        Private tableQueryMalattie As QueryMalattieDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableQueryMalattie = CType(Me.Table,QueryMalattieDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataInizio() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQueryMalattie.DataInizioColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataInizio' nella tabella 'QueryMalattie' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQueryMalattie.DataInizioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataFine() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQueryMalattie.DataFineColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataFine' nella tabella 'QueryMalattie' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQueryMalattie.DataFineColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Durata() As Double
            Get
                Try 
                    Return CType(Me(Me.tableQueryMalattie.DurataColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Durata' nella tabella 'QueryMalattie' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQueryMalattie.DurataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CodTipoAssenza() As String
            Get
                Try 
                    Return CType(Me(Me.tableQueryMalattie.CodTipoAssenzaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CodTipoAssenza' nella tabella 'QueryMalattie' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableQueryMalattie.CodTipoAssenzaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TipoAssenza() As String
            Get
                Try 
                    Return CType(Me(Me.tableQueryMalattie.TipoAssenzaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TipoAssenza' nella tabella 'QueryMalattie' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQueryMalattie.TipoAssenzaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BonusOspedale() As Short
            Get
                Try 
                    Return CType(Me(Me.tableQueryMalattie.BonusOspedaleColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'BonusOspedale' nella tabella 'QueryMalattie' è DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableQueryMalattie.BonusOspedaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BonusMalattia() As Short
            Get
                Try 
                    Return CType(Me(Me.tableQueryMalattie.BonusMalattiaColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'BonusMalattia' nella tabella 'QueryMalattie' è DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableQueryMalattie.BonusMalattiaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Pagati_100() As Short
            Get
                Try 
                    Return CType(Me(Me.tableQueryMalattie.Pagati_100Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Pagati_100' nella tabella 'QueryMalattie' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQueryMalattie.Pagati_100Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Pagati_50() As Short
            Get
                Try 
                    Return CType(Me(Me.tableQueryMalattie.Pagati_50Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Pagati_50' nella tabella 'QueryMalattie' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQueryMalattie.Pagati_50Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FlagPenalizzazione() As String
            Get
                Try 
                    Return CType(Me(Me.tableQueryMalattie.FlagPenalizzazioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FlagPenalizzazione' nella tabella 'QueryMalattie' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQueryMalattie.FlagPenalizzazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IdDipendente() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQueryMalattie.IdDipendenteColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IdDipendente' nella tabella 'QueryMalattie' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQueryMalattie.IdDipendenteColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
