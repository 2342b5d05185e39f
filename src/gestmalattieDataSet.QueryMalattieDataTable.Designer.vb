Option Strict Off
Option Explicit On

Partial Public Class gestmalattieDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QueryDipendentiDataTable
        Inherits Global.System.Data.TypedTableBase(Of QueryDipendentiRow)
        
        Public Event QueryDipendentiRowDeleted As QueryDipendentiRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddQueryDipendentiRow(ByVal row As QueryDipendentiRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddQueryDipendentiRow(ByVal Matricola As String, ByVal Cognome As String, ByVal Nome As String, ByVal Sesso As String, ByVal DataAssunzione As Date, ByVal Qualifica As String, ByVal FlagEliminato As String) As QueryDipendentiRow
            Dim rowQueryDipendentiRow As QueryDipendentiRow = CType(Me.NewRow,QueryDipendentiRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Matricola, Cognome, Nome, Sesso, DataAssunzione, Qualifica, FlagEliminato}
            rowQueryDipendentiRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowQueryDipendentiRow)
            Return rowQueryDipendentiRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As QueryDipendentiDataTable = CType(MyBase.Clone,QueryDipendentiDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New QueryDipendentiDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnIdDipendente = MyBase.Columns("IdDipendente")
            Me.columnMatricola = MyBase.Columns("Matricola")
            Me.columnCognome = MyBase.Columns("Cognome")
            Me.columnNome = MyBase.Columns("Nome")
            Me.columnSesso = MyBase.Columns("Sesso")
            Me.columnDataAssunzione = MyBase.Columns("DataAssunzione")
            Me.columnQualifica = MyBase.Columns("Qualifica")
            Me.columnFlagEliminato = MyBase.Columns("FlagEliminato")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnIdDipendente = New Global.System.Data.DataColumn("IdDipendente", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdDipendente)
            Me.columnMatricola = New Global.System.Data.DataColumn("Matricola", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMatricola)
            Me.columnCognome = New Global.System.Data.DataColumn("Cognome", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCognome)
            Me.columnNome = New Global.System.Data.DataColumn("Nome", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNome)
            Me.columnSesso = New Global.System.Data.DataColumn("Sesso", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSesso)
            Me.columnDataAssunzione = New Global.System.Data.DataColumn("DataAssunzione", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataAssunzione)
            Me.columnQualifica = New Global.System.Data.DataColumn("Qualifica", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQualifica)
            Me.columnFlagEliminato = New Global.System.Data.DataColumn("FlagEliminato", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlagEliminato)
            Me.columnIdDipendente.AutoIncrement = true
            Me.columnIdDipendente.AutoIncrementSeed = -1
            Me.columnIdDipendente.AutoIncrementStep = -1
            Me.columnMatricola.MaxLength = 15
            Me.columnCognome.MaxLength = 50
            Me.columnNome.MaxLength = 50
            Me.columnSesso.MaxLength = 1
            Me.columnQualifica.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewQueryDipendentiRow() As QueryDipendentiRow
            Return CType(Me.NewRow,QueryDipendentiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New QueryDipendentiRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(QueryDipendentiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent QueryDipendentiRowChanged(Me, New QueryDipendentiRowChangeEvent(CType(e.Row,QueryDipendentiRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent QueryDipendentiRowChanging(Me, New QueryDipendentiRowChangeEvent(CType(e.Row,QueryDipendentiRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent QueryDipendentiRowDeleted(Me, New QueryDipendentiRowChangeEvent(CType(e.Row,QueryDipendentiRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent QueryDipendentiRowDeleting(Me, New QueryDipendentiRowChangeEvent(CType(e.Row,QueryDipendentiRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveQueryDipendentiRow(ByVal row As QueryDipendentiRow)
            Me.Rows.Remove(row)
        End Sub
        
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
            attribute2.FixedValue = "QueryDipendentiDataTable"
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class QueryMalattieDataTable
        Inherits Global.System.Data.TypedTableBase(Of QueryMalattieRow)
        
        Private columnDataInizio As Global.System.Data.DataColumn
        
        Private columnDataFine As Global.System.Data.DataColumn
        
        Private columnDurata As Global.System.Data.DataColumn
        
        Private columnCodTipoAssenza As Global.System.Data.DataColumn
        
        Private columnTipoAssenza As Global.System.Data.DataColumn
        
        Private columnBonusOspedale As Global.System.Data.DataColumn
        
        Private columnBonusMalattia As Global.System.Data.DataColumn
        
        Private columnPagati_100 As Global.System.Data.DataColumn
        
        Private columnPagati_50 As Global.System.Data.DataColumn
        
        Private columnFlagPenalizzazione As Global.System.Data.DataColumn
        
        Private columnIdDipendente As Global.System.Data.DataColumn
        
        Private columnNon_Pagati As Global.System.Data.DataColumn
        
        Private columnUltimoEvento As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "QueryMalattie"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DataInizioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataInizio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DataFineColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataFine
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DurataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDurata
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CodTipoAssenzaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodTipoAssenza
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TipoAssenzaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoAssenza
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BonusOspedaleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBonusOspedale
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BonusMalattiaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBonusMalattia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Pagati_100Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPagati_100
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Pagati_50Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPagati_50
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FlagPenalizzazioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlagPenalizzazione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IdDipendenteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdDipendente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Non_PagatiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNon_Pagati
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UltimoEventoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUltimoEvento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As QueryMalattieRow
            Get
                Return CType(Me.Rows(index),QueryMalattieRow)
            End Get
        End Property
        
        Public Event QueryMalattieRowChanging As QueryMalattieRowChangeEventHandler
        
        Public Event QueryMalattieRowChanged As QueryMalattieRowChangeEventHandler
        
        Public Event QueryMalattieRowDeleting As QueryMalattieRowChangeEventHandler
        
        Public Event QueryMalattieRowDeleted As QueryMalattieRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddQueryMalattieRow(ByVal row As QueryMalattieRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddQueryMalattieRow(ByVal DataInizio As Date, ByVal DataFine As Date, ByVal Durata As Double, ByVal CodTipoAssenza As String, ByVal TipoAssenza As String, ByVal BonusOspedale As Short, ByVal BonusMalattia As Short, ByVal Pagati_100 As Short, ByVal Pagati_50 As Short, ByVal FlagPenalizzazione As String, ByVal IdDipendente As Integer, ByVal Non_Pagati As Integer, ByVal UltimoEvento As String) As QueryMalattieRow
            Dim rowQueryMalattieRow As QueryMalattieRow = CType(Me.NewRow,QueryMalattieRow)
            Dim columnValuesArray() As Object = New Object() {DataInizio, DataFine, Durata, CodTipoAssenza, TipoAssenza, BonusOspedale, BonusMalattia, Pagati_100, Pagati_50, FlagPenalizzazione, IdDipendente, Non_Pagati, UltimoEvento}
            rowQueryMalattieRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowQueryMalattieRow)
            Return rowQueryMalattieRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As QueryMalattieDataTable = CType(MyBase.Clone,QueryMalattieDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New QueryMalattieDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnDataInizio = MyBase.Columns("DataInizio")
            Me.columnDataFine = MyBase.Columns("DataFine")
            Me.columnDurata = MyBase.Columns("Durata")
            Me.columnCodTipoAssenza = MyBase.Columns("CodTipoAssenza")
            Me.columnTipoAssenza = MyBase.Columns("TipoAssenza")
            Me.columnBonusOspedale = MyBase.Columns("BonusOspedale")
            Me.columnBonusMalattia = MyBase.Columns("BonusMalattia")
            Me.columnPagati_100 = MyBase.Columns("Pagati_100")
            Me.columnPagati_50 = MyBase.Columns("Pagati_50")
            Me.columnFlagPenalizzazione = MyBase.Columns("FlagPenalizzazione")
            Me.columnIdDipendente = MyBase.Columns("IdDipendente")
            Me.columnNon_Pagati = MyBase.Columns("Non_Pagati")
            Me.columnUltimoEvento = MyBase.Columns("UltimoEvento")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnDataInizio = New Global.System.Data.DataColumn("DataInizio", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataInizio)
            Me.columnDataFine = New Global.System.Data.DataColumn("DataFine", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataFine)
            Me.columnDurata = New Global.System.Data.DataColumn("Durata", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDurata)
            Me.columnCodTipoAssenza = New Global.System.Data.DataColumn("CodTipoAssenza", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodTipoAssenza)
            Me.columnTipoAssenza = New Global.System.Data.DataColumn("TipoAssenza", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoAssenza)
            Me.columnBonusOspedale = New Global.System.Data.DataColumn("BonusOspedale", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBonusOspedale)
            Me.columnBonusMalattia = New Global.System.Data.DataColumn("BonusMalattia", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBonusMalattia)
            Me.columnPagati_100 = New Global.System.Data.DataColumn("Pagati_100", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPagati_100)
            Me.columnPagati_50 = New Global.System.Data.DataColumn("Pagati_50", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPagati_50)
            Me.columnFlagPenalizzazione = New Global.System.Data.DataColumn("FlagPenalizzazione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlagPenalizzazione)
            Me.columnIdDipendente = New Global.System.Data.DataColumn("IdDipendente", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdDipendente)
            Me.columnNon_Pagati = New Global.System.Data.DataColumn("Non_Pagati", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNon_Pagati)
            Me.columnUltimoEvento = New Global.System.Data.DataColumn("UltimoEvento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUltimoEvento)
            Me.columnDurata.ReadOnly = true
            Me.columnCodTipoAssenza.ReadOnly = true
            Me.columnCodTipoAssenza.MaxLength = 255
            Me.columnTipoAssenza.MaxLength = 50
            Me.columnFlagPenalizzazione.MaxLength = 1
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewQueryMalattieRow() As QueryMalattieRow
            Return CType(Me.NewRow,QueryMalattieRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New QueryMalattieRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(QueryMalattieRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent QueryMalattieRowChanged(Me, New QueryMalattieRowChangeEvent(CType(e.Row,QueryMalattieRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent QueryMalattieRowChanging(Me, New QueryMalattieRowChangeEvent(CType(e.Row,QueryMalattieRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent QueryMalattieRowDeleted(Me, New QueryMalattieRowChangeEvent(CType(e.Row,QueryMalattieRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent QueryMalattieRowDeleting(Me, New QueryMalattieRowChangeEvent(CType(e.Row,QueryMalattieRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveQueryMalattieRow(ByVal row As QueryMalattieRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
