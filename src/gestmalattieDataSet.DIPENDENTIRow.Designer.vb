Option Strict Off
Option Explicit On

Partial Public Class gestmalattieDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QueryMalattieDataTable
        Inherits Global.System.Data.TypedTableBase(Of QueryMalattieRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As gestmalattieDataSet = New gestmalattieDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "QueryMalattieDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DIPENDENTIRow
        Inherits Global.System.Data.DataRow
        
        Private tableDIPENDENTI As DIPENDENTIDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDIPENDENTI = CType(Me.Table,DIPENDENTIDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IdDipendente() As Integer
            Get
                Return CType(Me(Me.tableDIPENDENTI.IdDipendenteColumn),Integer)
            End Get
            Set
                Me(Me.tableDIPENDENTI.IdDipendenteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Matricola() As String
            Get
                Try 
                    Return CType(Me(Me.tableDIPENDENTI.MatricolaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Matricola' nella tabella 'DIPENDENTI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDIPENDENTI.MatricolaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cognome() As String
            Get
                Try 
                    Return CType(Me(Me.tableDIPENDENTI.CognomeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Cognome' nella tabella 'DIPENDENTI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDIPENDENTI.CognomeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Nome() As String
            Get
                Try 
                    Return CType(Me(Me.tableDIPENDENTI.NomeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Nome' nella tabella 'DIPENDENTI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDIPENDENTI.NomeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sesso() As String
            Get
                Try 
                    Return CType(Me(Me.tableDIPENDENTI.SessoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Sesso' nella tabella 'DIPENDENTI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDIPENDENTI.SessoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataAssunzione() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDIPENDENTI.DataAssunzioneColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataAssunzione' nella tabella 'DIPENDENTI' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDIPENDENTI.DataAssunzioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CodQualifica() As String
            Get
                Try 
                    Return CType(Me(Me.tableDIPENDENTI.CodQualificaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CodQualifica' nella tabella 'DIPENDENTI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDIPENDENTI.CodQualificaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FlagEliminato() As String
            Get
                Try 
                    Return CType(Me(Me.tableDIPENDENTI.FlagEliminatoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FlagEliminato' nella tabella 'DIPENDENTI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDIPENDENTI.FlagEliminatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QUALIFICARow() As QUALIFICARow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("QUALIFICADIPENDENTI")),QUALIFICARow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("QUALIFICADIPENDENTI"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMatricolaNull() As Boolean
            Return Me.IsNull(Me.tableDIPENDENTI.MatricolaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMatricolaNull()
            Me(Me.tableDIPENDENTI.MatricolaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCognomeNull() As Boolean
            Return Me.IsNull(Me.tableDIPENDENTI.CognomeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCognomeNull()
            Me(Me.tableDIPENDENTI.CognomeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNomeNull() As Boolean
            Return Me.IsNull(Me.tableDIPENDENTI.NomeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNomeNull()
            Me(Me.tableDIPENDENTI.NomeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSessoNull() As Boolean
            Return Me.IsNull(Me.tableDIPENDENTI.SessoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSessoNull()
            Me(Me.tableDIPENDENTI.SessoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataAssunzioneNull() As Boolean
            Return Me.IsNull(Me.tableDIPENDENTI.DataAssunzioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataAssunzioneNull()
            Me(Me.tableDIPENDENTI.DataAssunzioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodQualificaNull() As Boolean
            Return Me.IsNull(Me.tableDIPENDENTI.CodQualificaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodQualificaNull()
            Me(Me.tableDIPENDENTI.CodQualificaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFlagEliminatoNull() As Boolean
            Return Me.IsNull(Me.tableDIPENDENTI.FlagEliminatoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFlagEliminatoNull()
            Me(Me.tableDIPENDENTI.FlagEliminatoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetMALATTIERows() As MALATTIERow()
            If (Me.Table.ChildRelations("DIPENDENTIMALATTIE") Is Nothing) Then
                Return New MALATTIERow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("DIPENDENTIMALATTIE")),MALATTIERow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class FESTIVITARow
        Inherits Global.System.Data.DataRow
        
        Private tableFESTIVITA As FESTIVITADataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFESTIVITA = CType(Me.Table,FESTIVITADataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IdFestivita() As Integer
            Get
                Return CType(Me(Me.tableFESTIVITA.IdFestivitaColumn),Integer)
            End Get
            Set
                Me(Me.tableFESTIVITA.IdFestivitaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Giorno() As Short
            Get
                Try 
                    Return CType(Me(Me.tableFESTIVITA.GiornoColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Giorno' nella tabella 'FESTIVITA' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFESTIVITA.GiornoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mese() As Short
            Get
                Try 
                    Return CType(Me(Me.tableFESTIVITA.MeseColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Mese' nella tabella 'FESTIVITA' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFESTIVITA.MeseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Anno() As Short
            Get
                Try 
                    Return CType(Me(Me.tableFESTIVITA.AnnoColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Anno' nella tabella 'FESTIVITA' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFESTIVITA.AnnoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Descrizione() As String
            Get
                Try 
                    Return CType(Me(Me.tableFESTIVITA.DescrizioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Descrizione' nella tabella 'FESTIVITA' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFESTIVITA.DescrizioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FlagFissa() As String
            Get
                Try 
                    Return CType(Me(Me.tableFESTIVITA.FlagFissaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FlagFissa' nella tabella 'FESTIVITA' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFESTIVITA.FlagFissaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGiornoNull() As Boolean
            Return Me.IsNull(Me.tableFESTIVITA.GiornoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGiornoNull()
            Me(Me.tableFESTIVITA.GiornoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMeseNull() As Boolean
            Return Me.IsNull(Me.tableFESTIVITA.MeseColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMeseNull()
            Me(Me.tableFESTIVITA.MeseColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAnnoNull() As Boolean
            Return Me.IsNull(Me.tableFESTIVITA.AnnoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAnnoNull()
            Me(Me.tableFESTIVITA.AnnoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescrizioneNull() As Boolean
            Return Me.IsNull(Me.tableFESTIVITA.DescrizioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescrizioneNull()
            Me(Me.tableFESTIVITA.DescrizioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFlagFissaNull() As Boolean
            Return Me.IsNull(Me.tableFESTIVITA.FlagFissaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFlagFissaNull()
            Me(Me.tableFESTIVITA.FlagFissaColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class MALATTIERow
        Inherits Global.System.Data.DataRow
        
        Private tableMALATTIE As MALATTIEDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMALATTIE = CType(Me.Table,MALATTIEDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IdDipendente() As Integer
            Get
                Return CType(Me(Me.tableMALATTIE.IdDipendenteColumn),Integer)
            End Get
            Set
                Me(Me.tableMALATTIE.IdDipendenteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataInizio() As Date
            Get
                Return CType(Me(Me.tableMALATTIE.DataInizioColumn),Date)
            End Get
            Set
                Me(Me.tableMALATTIE.DataInizioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataFine() As Date
            Get
                Try 
                    Return CType(Me(Me.tableMALATTIE.DataFineColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataFine' nella tabella 'MALATTIE' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMALATTIE.DataFineColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CodTipoAssenza() As String
            Get
                Try 
                    Return CType(Me(Me.tableMALATTIE.CodTipoAssenzaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CodTipoAssenza' nella tabella 'MALATTIE' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMALATTIE.CodTipoAssenzaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BonusOspedale() As Short
            Get
                Try 
                    Return CType(Me(Me.tableMALATTIE.BonusOspedaleColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'BonusOspedale' nella tabella 'MALATTIE' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMALATTIE.BonusOspedaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BonusMalattia() As Short
            Get
                Try 
                    Return CType(Me(Me.tableMALATTIE.BonusMalattiaColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'BonusMalattia' nella tabella 'MALATTIE' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMALATTIE.BonusMalattiaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Pagati_100() As Short
            Get
                Try 
                    Return CType(Me(Me.tableMALATTIE.Pagati_100Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Pagati_100' nella tabella 'MALATTIE' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMALATTIE.Pagati_100Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Pagati_50() As Short
            Get
                Try 
                    Return CType(Me(Me.tableMALATTIE.Pagati_50Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Pagati_50' nella tabella 'MALATTIE' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMALATTIE.Pagati_50Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Penalizzati_100() As Short
            Get
                Try 
                    Return CType(Me(Me.tableMALATTIE.Penalizzati_100Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Penalizzati_100' nella tabella 'MALATTIE' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableMALATTIE.Penalizzati_100Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Penalizzati_50() As Short
            Get
                Try 
                    Return CType(Me(Me.tableMALATTIE.Penalizzati_50Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Penalizzati_50' nella tabella 'MALATTIE' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMALATTIE.Penalizzati_50Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotPagabili_100() As Short
            Get
                Try 
                    Return CType(Me(Me.tableMALATTIE.TotPagabili_100Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TotPagabili_100' nella tabella 'MALATTIE' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableMALATTIE.TotPagabili_100Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FlagPenalizzazione() As String
            Get
                Try 
                    Return CType(Me(Me.tableMALATTIE.FlagPenalizzazioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FlagPenalizzazione' nella tabella 'MALATTIE' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMALATTIE.FlagPenalizzazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FlagProseguimento() As String
            Get
                Try 
                    Return CType(Me(Me.tableMALATTIE.FlagProseguimentoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FlagProseguimento' nella tabella 'MALATTIE' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMALATTIE.FlagProseguimentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Non_Pagati() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMALATTIE.Non_PagatiColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Non_Pagati' nella tabella 'MALATTIE' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMALATTIE.Non_PagatiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DIPENDENTIRow() As DIPENDENTIRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("DIPENDENTIMALATTIE")),DIPENDENTIRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("DIPENDENTIMALATTIE"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TIPOASSENZARow() As TIPOASSENZARow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("TIPOASSENZAMALATTIE")),TIPOASSENZARow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("TIPOASSENZAMALATTIE"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataFineNull() As Boolean
            Return Me.IsNull(Me.tableMALATTIE.DataFineColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataFineNull()
            Me(Me.tableMALATTIE.DataFineColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
