'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("gestmalattieDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Partial Public Class gestmalattieDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableDIPENDENTI As DIPENDENTIDataTable
    
    Private tableFESTIVITA As FESTIVITADataTable
    
    Private tableMALATTIE As MALATTIEDataTable
    
    Private tableQUALIFICA As QUALIFICADataTable
    
    Private tableTIPOASSENZA As TIPOASSENZADataTable
    
    Private tableQueryDipendenti As QueryDipendentiDataTable
    
    Private tableQueryMalattie As QueryMalattieDataTable
    
    Private relationQUALIFICADIPENDENTI As Global.System.Data.DataRelation
    
    Private relationDIPENDENTIMALATTIE As Global.System.Data.DataRelation
    
    Private relationTIPOASSENZAMALATTIE As Global.System.Data.DataRelation
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("DIPENDENTI")) Is Nothing) Then
                MyBase.Tables.Add(New DIPENDENTIDataTable(ds.Tables("DIPENDENTI")))
            End If
            If (Not (ds.Tables("FESTIVITA")) Is Nothing) Then
                MyBase.Tables.Add(New FESTIVITADataTable(ds.Tables("FESTIVITA")))
            End If
            If (Not (ds.Tables("MALATTIE")) Is Nothing) Then
                MyBase.Tables.Add(New MALATTIEDataTable(ds.Tables("MALATTIE")))
            End If
            If (Not (ds.Tables("QUALIFICA")) Is Nothing) Then
                MyBase.Tables.Add(New QUALIFICADataTable(ds.Tables("QUALIFICA")))
            End If
            If (Not (ds.Tables("TIPOASSENZA")) Is Nothing) Then
                MyBase.Tables.Add(New TIPOASSENZADataTable(ds.Tables("TIPOASSENZA")))
            End If
            If (Not (ds.Tables("QueryDipendenti")) Is Nothing) Then
                MyBase.Tables.Add(New QueryDipendentiDataTable(ds.Tables("QueryDipendenti")))
            End If
            If (Not (ds.Tables("QueryMalattie")) Is Nothing) Then
                MyBase.Tables.Add(New QueryMalattieDataTable(ds.Tables("QueryMalattie")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DIPENDENTI() As DIPENDENTIDataTable
        Get
            Return Me.tableDIPENDENTI
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FESTIVITA() As FESTIVITADataTable
        Get
            Return Me.tableFESTIVITA
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MALATTIE() As MALATTIEDataTable
        Get
            Return Me.tableMALATTIE
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property QUALIFICA() As QUALIFICADataTable
        Get
            Return Me.tableQUALIFICA
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TIPOASSENZA() As TIPOASSENZADataTable
        Get
            Return Me.tableTIPOASSENZA
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property QueryDipendenti() As QueryDipendentiDataTable
        Get
            Return Me.tableQueryDipendenti
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property QueryMalattie() As QueryMalattieDataTable
        Get
            Return Me.tableQueryMalattie
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As gestmalattieDataSet = CType(MyBase.Clone,gestmalattieDataSet)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("DIPENDENTI")) Is Nothing) Then
                MyBase.Tables.Add(New DIPENDENTIDataTable(ds.Tables("DIPENDENTI")))
            End If
            If (Not (ds.Tables("FESTIVITA")) Is Nothing) Then
                MyBase.Tables.Add(New FESTIVITADataTable(ds.Tables("FESTIVITA")))
            End If
            If (Not (ds.Tables("MALATTIE")) Is Nothing) Then
                MyBase.Tables.Add(New MALATTIEDataTable(ds.Tables("MALATTIE")))
            End If
            If (Not (ds.Tables("QUALIFICA")) Is Nothing) Then
                MyBase.Tables.Add(New QUALIFICADataTable(ds.Tables("QUALIFICA")))
            End If
            If (Not (ds.Tables("TIPOASSENZA")) Is Nothing) Then
                MyBase.Tables.Add(New TIPOASSENZADataTable(ds.Tables("TIPOASSENZA")))
            End If
            If (Not (ds.Tables("QueryDipendenti")) Is Nothing) Then
                MyBase.Tables.Add(New QueryDipendentiDataTable(ds.Tables("QueryDipendenti")))
            End If
            If (Not (ds.Tables("QueryMalattie")) Is Nothing) Then
                MyBase.Tables.Add(New QueryMalattieDataTable(ds.Tables("QueryMalattie")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableDIPENDENTI = CType(MyBase.Tables("DIPENDENTI"),DIPENDENTIDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDIPENDENTI) Is Nothing) Then
                Me.tableDIPENDENTI.InitVars
            End If
        End If
        Me.tableFESTIVITA = CType(MyBase.Tables("FESTIVITA"),FESTIVITADataTable)
        If (initTable = true) Then
            If (Not (Me.tableFESTIVITA) Is Nothing) Then
                Me.tableFESTIVITA.InitVars
            End If
        End If
        Me.tableMALATTIE = CType(MyBase.Tables("MALATTIE"),MALATTIEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMALATTIE) Is Nothing) Then
                Me.tableMALATTIE.InitVars
            End If
        End If
        Me.tableQUALIFICA = CType(MyBase.Tables("QUALIFICA"),QUALIFICADataTable)
        If (initTable = true) Then
            If (Not (Me.tableQUALIFICA) Is Nothing) Then
                Me.tableQUALIFICA.InitVars
            End If
        End If
        Me.tableTIPOASSENZA = CType(MyBase.Tables("TIPOASSENZA"),TIPOASSENZADataTable)
        If (initTable = true) Then
            If (Not (Me.tableTIPOASSENZA) Is Nothing) Then
                Me.tableTIPOASSENZA.InitVars
            End If
        End If
        Me.tableQueryDipendenti = CType(MyBase.Tables("QueryDipendenti"),QueryDipendentiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableQueryDipendenti) Is Nothing) Then
                Me.tableQueryDipendenti.InitVars
            End If
        End If
        Me.tableQueryMalattie = CType(MyBase.Tables("QueryMalattie"),QueryMalattieDataTable)
        If (initTable = true) Then
            If (Not (Me.tableQueryMalattie) Is Nothing) Then
                Me.tableQueryMalattie.InitVars
            End If
        End If
        Me.relationQUALIFICADIPENDENTI = Me.Relations("QUALIFICADIPENDENTI")
        Me.relationDIPENDENTIMALATTIE = Me.Relations("DIPENDENTIMALATTIE")
        Me.relationTIPOASSENZAMALATTIE = Me.Relations("TIPOASSENZAMALATTIE")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "gestmalattieDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/gestmalattieDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableDIPENDENTI = New DIPENDENTIDataTable()
        MyBase.Tables.Add(Me.tableDIPENDENTI)
        Me.tableFESTIVITA = New FESTIVITADataTable()
        MyBase.Tables.Add(Me.tableFESTIVITA)
        Me.tableMALATTIE = New MALATTIEDataTable()
        MyBase.Tables.Add(Me.tableMALATTIE)
        Me.tableQUALIFICA = New QUALIFICADataTable()
        MyBase.Tables.Add(Me.tableQUALIFICA)
        Me.tableTIPOASSENZA = New TIPOASSENZADataTable()
        MyBase.Tables.Add(Me.tableTIPOASSENZA)
        Me.tableQueryDipendenti = New QueryDipendentiDataTable()
        MyBase.Tables.Add(Me.tableQueryDipendenti)
        Me.tableQueryMalattie = New QueryMalattieDataTable()
        MyBase.Tables.Add(Me.tableQueryMalattie)
        Me.relationQUALIFICADIPENDENTI = New Global.System.Data.DataRelation("QUALIFICADIPENDENTI", New Global.System.Data.DataColumn() {Me.tableQUALIFICA.CodQualificaColumn}, New Global.System.Data.DataColumn() {Me.tableDIPENDENTI.CodQualificaColumn}, false)
        Me.Relations.Add(Me.relationQUALIFICADIPENDENTI)
        Me.relationDIPENDENTIMALATTIE = New Global.System.Data.DataRelation("DIPENDENTIMALATTIE", New Global.System.Data.DataColumn() {Me.tableDIPENDENTI.IdDipendenteColumn}, New Global.System.Data.DataColumn() {Me.tableMALATTIE.IdDipendenteColumn}, false)
        Me.Relations.Add(Me.relationDIPENDENTIMALATTIE)
        Me.relationTIPOASSENZAMALATTIE = New Global.System.Data.DataRelation("TIPOASSENZAMALATTIE", New Global.System.Data.DataColumn() {Me.tableTIPOASSENZA.CodTipoAssenzaColumn}, New Global.System.Data.DataColumn() {Me.tableMALATTIE.CodTipoAssenzaColumn}, false)
        Me.Relations.Add(Me.relationTIPOASSENZAMALATTIE)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDIPENDENTI() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeFESTIVITA() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeMALATTIE() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeQUALIFICA() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTIPOASSENZA() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeQueryDipendenti() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeQueryMalattie() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As gestmalattieDataSet = New gestmalattieDataSet()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class DIPENDENTIDataTable
        Inherits Global.System.Data.TypedTableBase(Of DIPENDENTIRow)
        
        Private columnIdDipendente As Global.System.Data.DataColumn
        
        Private columnMatricola As Global.System.Data.DataColumn
        
        Private columnCognome As Global.System.Data.DataColumn
        
        Private columnNome As Global.System.Data.DataColumn
        
        Private columnSesso As Global.System.Data.DataColumn
        
        Private columnDataAssunzione As Global.System.Data.DataColumn
        
        Private columnCodQualifica As Global.System.Data.DataColumn
        
        Private columnFlagEliminato As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DIPENDENTI"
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
        Public ReadOnly Property IdDipendenteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdDipendente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MatricolaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMatricola
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CognomeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCognome
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NomeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNome
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SessoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSesso
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DataAssunzioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataAssunzione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CodQualificaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodQualifica
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FlagEliminatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlagEliminato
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DIPENDENTIRow
            Get
                Return CType(Me.Rows(index),DIPENDENTIRow)
            End Get
        End Property
        
        Public Event DIPENDENTIRowChanging As DIPENDENTIRowChangeEventHandler
        
        Public Event DIPENDENTIRowChanged As DIPENDENTIRowChangeEventHandler
        
        Public Event DIPENDENTIRowDeleting As DIPENDENTIRowChangeEventHandler
        
        Public Event DIPENDENTIRowDeleted As DIPENDENTIRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddDIPENDENTIRow(ByVal row As DIPENDENTIRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddDIPENDENTIRow(ByVal Matricola As String, ByVal Cognome As String, ByVal Nome As String, ByVal Sesso As String, ByVal DataAssunzione As Date, ByVal parentQUALIFICARowByQUALIFICADIPENDENTI As QUALIFICARow, ByVal FlagEliminato As String) As DIPENDENTIRow
            Dim rowDIPENDENTIRow As DIPENDENTIRow = CType(Me.NewRow,DIPENDENTIRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Matricola, Cognome, Nome, Sesso, DataAssunzione, Nothing, FlagEliminato}
            If (Not (parentQUALIFICARowByQUALIFICADIPENDENTI) Is Nothing) Then
                columnValuesArray(6) = parentQUALIFICARowByQUALIFICADIPENDENTI(0)
            End If
            rowDIPENDENTIRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDIPENDENTIRow)
            Return rowDIPENDENTIRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByIdDipendente(ByVal IdDipendente As Integer) As DIPENDENTIRow
            Return CType(Me.Rows.Find(New Object() {IdDipendente}),DIPENDENTIRow)
        End Function
        
    End Class
    
End Class
