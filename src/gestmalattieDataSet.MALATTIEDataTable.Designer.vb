Option Strict Off
Option Explicit On

Partial Public Class gestmalattieDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class MALATTIEDataTable
        Inherits Global.System.Data.TypedTableBase(Of MALATTIERow)
        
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
        Public ReadOnly Property IdDipendenteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdDipendente
            End Get
        End Property
        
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
        Public ReadOnly Property CodTipoAssenzaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodTipoAssenza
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
        Public ReadOnly Property Penalizzati_100Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPenalizzati_100
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Penalizzati_50Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPenalizzati_50
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotPagabili_100Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotPagabili_100
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FlagPenalizzazioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlagPenalizzazione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FlagProseguimentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlagProseguimento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Non_PagatiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNon_Pagati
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As MALATTIERow
            Get
                Return CType(Me.Rows(index),MALATTIERow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddMALATTIERow(ByVal row As MALATTIERow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddMALATTIERow(ByVal parentDIPENDENTIRowByDIPENDENTIMALATTIE As DIPENDENTIRow, ByVal DataInizio As Date, ByVal DataFine As Date, ByVal parentTIPOASSENZARowByTIPOASSENZAMALATTIE As TIPOASSENZARow, ByVal BonusOspedale As Short, ByVal BonusMalattia As Short, ByVal Pagati_100 As Short, ByVal Pagati_50 As Short, ByVal Penalizzati_100 As Short, ByVal Penalizzati_50 As Short, ByVal TotPagabili_100 As Short, ByVal FlagPenalizzazione As String, ByVal FlagProseguimento As String, ByVal Non_Pagati As Integer) As MALATTIERow
            Dim rowMALATTIERow As MALATTIERow = CType(Me.NewRow,MALATTIERow)
            Dim columnValuesArray() As Object = New Object() {Nothing, DataInizio, DataFine, Nothing, BonusOspedale, BonusMalattia, Pagati_100, Pagati_50, Penalizzati_100, Penalizzati_50, TotPagabili_100, FlagPenalizzazione, FlagProseguimento, Non_Pagati}
            If (Not (parentDIPENDENTIRowByDIPENDENTIMALATTIE) Is Nothing) Then
                columnValuesArray(0) = parentDIPENDENTIRowByDIPENDENTIMALATTIE(0)
            End If
            If (Not (parentTIPOASSENZARowByTIPOASSENZAMALATTIE) Is Nothing) Then
                columnValuesArray(3) = parentTIPOASSENZARowByTIPOASSENZAMALATTIE(0)
            End If
            rowMALATTIERow.ItemArray = columnValuesArray
            Me.Rows.Add(rowMALATTIERow)
            Return rowMALATTIERow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByIdDipendenteDataInizio(ByVal IdDipendente As Integer, ByVal DataInizio As Date) As MALATTIERow
            Return CType(Me.Rows.Find(New Object() {IdDipendente, DataInizio}),MALATTIERow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MALATTIEDataTable = CType(MyBase.Clone,MALATTIEDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MALATTIEDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnIdDipendente = MyBase.Columns("IdDipendente")
            Me.columnDataInizio = MyBase.Columns("DataInizio")
            Me.columnDataFine = MyBase.Columns("DataFine")
            Me.columnCodTipoAssenza = MyBase.Columns("CodTipoAssenza")
            Me.columnBonusOspedale = MyBase.Columns("BonusOspedale")
            Me.columnBonusMalattia = MyBase.Columns("BonusMalattia")
            Me.columnPagati_100 = MyBase.Columns("Pagati_100")
            Me.columnPagati_50 = MyBase.Columns("Pagati_50")
            Me.columnPenalizzati_100 = MyBase.Columns("Penalizzati_100")
            Me.columnPenalizzati_50 = MyBase.Columns("Penalizzati_50")
            Me.columnTotPagabili_100 = MyBase.Columns("TotPagabili_100")
            Me.columnFlagPenalizzazione = MyBase.Columns("FlagPenalizzazione")
            Me.columnFlagProseguimento = MyBase.Columns("FlagProseguimento")
            Me.columnNon_Pagati = MyBase.Columns("Non_Pagati")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnIdDipendente = New Global.System.Data.DataColumn("IdDipendente", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdDipendente)
            Me.columnDataInizio = New Global.System.Data.DataColumn("DataInizio", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataInizio)
            Me.columnDataFine = New Global.System.Data.DataColumn("DataFine", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataFine)
            Me.columnCodTipoAssenza = New Global.System.Data.DataColumn("CodTipoAssenza", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodTipoAssenza)
            Me.columnBonusOspedale = New Global.System.Data.DataColumn("BonusOspedale", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBonusOspedale)
            Me.columnBonusMalattia = New Global.System.Data.DataColumn("BonusMalattia", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBonusMalattia)
            Me.columnPagati_100 = New Global.System.Data.DataColumn("Pagati_100", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPagati_100)
            Me.columnPagati_50 = New Global.System.Data.DataColumn("Pagati_50", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPagati_50)
            Me.columnPenalizzati_100 = New Global.System.Data.DataColumn("Penalizzati_100", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPenalizzati_100)
            Me.columnPenalizzati_50 = New Global.System.Data.DataColumn("Penalizzati_50", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPenalizzati_50)
            Me.columnTotPagabili_100 = New Global.System.Data.DataColumn("TotPagabili_100", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotPagabili_100)
            Me.columnFlagPenalizzazione = New Global.System.Data.DataColumn("FlagPenalizzazione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlagPenalizzazione)
            Me.columnFlagProseguimento = New Global.System.Data.DataColumn("FlagProseguimento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlagProseguimento)
            Me.columnNon_Pagati = New Global.System.Data.DataColumn("Non_Pagati", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNon_Pagati)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIdDipendente, Me.columnDataInizio}, true))
            Me.columnIdDipendente.AllowDBNull = false
            Me.columnDataInizio.AllowDBNull = false
            Me.columnCodTipoAssenza.MaxLength = 1
            Me.columnFlagPenalizzazione.MaxLength = 1
            Me.columnFlagProseguimento.MaxLength = 1
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewMALATTIERow() As MALATTIERow
            Return CType(Me.NewRow,MALATTIERow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MALATTIERow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MALATTIERow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.MALATTIERowChangedEvent) Is Nothing) Then
                RaiseEvent MALATTIERowChanged(Me, New MALATTIERowChangeEvent(CType(e.Row,MALATTIERow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.MALATTIERowChangingEvent) Is Nothing) Then
                RaiseEvent MALATTIERowChanging(Me, New MALATTIERowChangeEvent(CType(e.Row,MALATTIERow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.MALATTIERowDeletedEvent) Is Nothing) Then
                RaiseEvent MALATTIERowDeleted(Me, New MALATTIERowChangeEvent(CType(e.Row,MALATTIERow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.MALATTIERowDeletingEvent) Is Nothing) Then
                RaiseEvent MALATTIERowDeleting(Me, New MALATTIERowChangeEvent(CType(e.Row,MALATTIERow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveMALATTIERow(ByVal row As MALATTIERow)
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
            attribute2.FixedValue = "MALATTIEDataTable"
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
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class QUALIFICADataTable
        Inherits Global.System.Data.TypedTableBase(Of QUALIFICARow)
        
        Private columnCodQualifica As Global.System.Data.DataColumn
        
        Private columnQualifica As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "QUALIFICA"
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
        Public ReadOnly Property CodQualificaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodQualifica
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QualificaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQualifica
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As QUALIFICARow
            Get
                Return CType(Me.Rows(index),QUALIFICARow)
            End Get
        End Property
        
        Public Event QUALIFICARowChanging As QUALIFICARowChangeEventHandler
        
        Public Event QUALIFICARowChanged As QUALIFICARowChangeEventHandler
        
        Public Event QUALIFICARowDeleting As QUALIFICARowChangeEventHandler
        
        Public Event QUALIFICARowDeleted As QUALIFICARowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddQUALIFICARow(ByVal row As QUALIFICARow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddQUALIFICARow(ByVal CodQualifica As String, ByVal Qualifica As String) As QUALIFICARow
            Dim rowQUALIFICARow As QUALIFICARow = CType(Me.NewRow,QUALIFICARow)
            Dim columnValuesArray() As Object = New Object() {CodQualifica, Qualifica}
            rowQUALIFICARow.ItemArray = columnValuesArray
            Me.Rows.Add(rowQUALIFICARow)
            Return rowQUALIFICARow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByCodQualifica(ByVal CodQualifica As String) As QUALIFICARow
            Return CType(Me.Rows.Find(New Object() {CodQualifica}),QUALIFICARow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As QUALIFICADataTable = CType(MyBase.Clone,QUALIFICADataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New QUALIFICADataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnCodQualifica = MyBase.Columns("CodQualifica")
            Me.columnQualifica = MyBase.Columns("Qualifica")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnCodQualifica = New Global.System.Data.DataColumn("CodQualifica", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodQualifica)
            Me.columnQualifica = New Global.System.Data.DataColumn("Qualifica", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQualifica)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodQualifica}, true))
            Me.columnCodQualifica.AllowDBNull = false
            Me.columnCodQualifica.Unique = true
            Me.columnCodQualifica.MaxLength = 1
            Me.columnQualifica.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewQUALIFICARow() As QUALIFICARow
            Return CType(Me.NewRow,QUALIFICARow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New QUALIFICARow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(QUALIFICARow)
        End Function
        
    End Class
    
End Class
