Partial Class gestmalattieDataSet
    Partial Public Class QUALIFICADataTable
    End Class

End Class

Namespace gestmalattieDataSetTableAdapters

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class DIPENDENTITableAdapter
        Inherits Global.System.ComponentModel.Component

        Private _adapter As Global.System.Data.OleDb.OleDbDataAdapter

        Private _connection As Global.System.Data.OleDb.OleDbConnection

        Private _clearBeforeFill As Boolean

        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub

        Private ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter("SELECT IdDipendente, Matricola, Cognome, Nome, Sesso, DataAssunzione, CodQualifica, FlagEliminato FROM DIPENDENTI", Me.Connection)
                End If
                Return Me._adapter
            End Get
        End Property

        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me._connection = New Global.System.Data.OleDb.OleDbConnection(Global.GestionePeriodiMalattia.My.MySettings.Default.gestmalattieConnectionString)
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                Me._adapter = Nothing
            End Set
        End Property

        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property

        Public Overloads Overridable Function Fill(ByVal dataTable As gestmalattieDataSet.DIPENDENTIDataTable) As Integer
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Return Me.Adapter.Fill(dataTable)
        End Function
    End Class

    '''<summary>
    '''Represents the connection and commands used to retrieve the saved query QueryDipendenti.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class QueryDipendentiTableAdapter
        Inherits Global.System.ComponentModel.Component

        Private _connection As Global.System.Data.OleDb.OleDbConnection

        Private _clearBeforeFill As Boolean

        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub

        Friend ReadOnly Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me._connection = New Global.System.Data.OleDb.OleDbConnection(Global.GestionePeriodiMalattia.My.MySettings.Default.gestmalattieConnectionString)
                End If
                Return Me._connection
            End Get
        End Property

        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property

        Public Overloads Overridable Function GetData() As gestmalattieDataSet.QueryDipendentiDataTable
            Dim adapter As New Global.System.Data.OleDb.OleDbDataAdapter("SELECT * FROM QueryDipendenti ORDER BY Cognome, Nome", Me.Connection)
            Dim dataTable As gestmalattieDataSet.QueryDipendentiDataTable = New gestmalattieDataSet.QueryDipendentiDataTable()
            adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function GetDataBy(ByVal IdDipendente As Integer) As gestmalattieDataSet.QueryDipendentiDataTable
            Dim adapter As New Global.System.Data.OleDb.OleDbDataAdapter("SELECT * FROM QueryDipendenti WHERE IdDipendente = ?", Me.Connection)
            adapter.SelectCommand.Parameters.Add("IdDipendente", Global.System.Data.OleDb.OleDbType.[Integer]).Value = IdDipendente
            Dim dataTable As gestmalattieDataSet.QueryDipendentiDataTable = New gestmalattieDataSet.QueryDipendentiDataTable()
            adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class

    '''<summary>
    '''Represents the connection and commands used to retrieve the saved query QueryMalattie.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class QueryMalattieTableAdapter
        Inherits Global.System.ComponentModel.Component

        Private _connection As Global.System.Data.OleDb.OleDbConnection

        Private _clearBeforeFill As Boolean

        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub

        Friend ReadOnly Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me._connection = New Global.System.Data.OleDb.OleDbConnection(Global.GestionePeriodiMalattia.My.MySettings.Default.gestmalattieConnectionString)
                End If
                Return Me._connection
            End Get
        End Property

        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property

        Private Function SelectBy(ByVal IdDipendente As Integer) As Global.System.Data.OleDb.OleDbDataAdapter
            Dim adapter As New Global.System.Data.OleDb.OleDbDataAdapter("SELECT * FROM QueryMalattie WHERE IdDipendente = ? ORDER BY DataInizio", Me.Connection)
            adapter.SelectCommand.Parameters.Add("IdDipendente", Global.System.Data.OleDb.OleDbType.[Integer]).Value = IdDipendente
            Return adapter
        End Function

        Public Overloads Overridable Function Fill(ByVal dataTable As gestmalattieDataSet.QueryMalattieDataTable, ByVal IdDipendente As Integer) As Integer
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Return Me.SelectBy(IdDipendente).Fill(dataTable)
        End Function

        Public Overloads Overridable Function GetData(ByVal IdDipendente As Integer) As gestmalattieDataSet.QueryMalattieDataTable
            Dim dataTable As gestmalattieDataSet.QueryMalattieDataTable = New gestmalattieDataSet.QueryMalattieDataTable()
            Me.SelectBy(IdDipendente).Fill(dataTable)
            Return dataTable
        End Function
    End Class
End Namespace
