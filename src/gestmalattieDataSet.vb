Partial Class gestmalattieDataSet
    Partial Public Class QUALIFICADataTable
    End Class

End Class

Namespace gestmalattieDataSetTableAdapters

    '''<summary>
    '''The connection of a TableAdapter, on the settings' gestmalattieConnectionString.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public MustInherit Class TableAdapterBase
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Created on first use of Connection and then reused by every command this adapter builds.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection

        ''' <summary>
        ''' When False, Fill adds the new rows to those already in the table instead of replacing
        ''' them.
        ''' </summary>
        Private _clearBeforeFill As Boolean

        ''' <summary>
        ''' Fill overloads start by replacing the table's contents unless a caller later sets
        ''' ClearBeforeFill to False.
        ''' </summary>
        Protected Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub

        Friend ReadOnly Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    ' The connection string is read from the application settings only when the
                    ' connection is first created, so later changes to the setting do not reach an
                    ' adapter that has already connected.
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

        ''' <summary>
        ''' Builds a new data adapter for each query, with its select command bound to the shared
        ''' connection; DataAdapter.Fill opens that connection if it is closed and closes it again
        ''' afterwards.
        ''' </summary>
        Protected Function Adapter(ByVal selectCommandText As String, ParamArray parameters() As Object) As Global.System.Data.OleDb.OleDbDataAdapter
            Dim dataAdapter As New Global.System.Data.OleDb.OleDbDataAdapter(selectCommandText, Me.Connection)
            ' OleDb binds parameters by position, not by name, so values must be passed in the
            ' same order as the ? placeholders in the SQL; the "?" name is ignored.
            For Each value As Object In parameters
                dataAdapter.SelectCommand.Parameters.AddWithValue("?", value)
            Next
            Return dataAdapter
        End Function
    End Class

    '''<summary>
    '''Represents the connection and commands used to retrieve the table DIPENDENTI.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class DIPENDENTITableAdapter
        Inherits TableAdapterBase

        ''' <summary>
        ''' Returns the number of rows Fill added to the table.
        ''' </summary>
        Public Overloads Overridable Function Fill(ByVal dataTable As gestmalattieDataSet.DIPENDENTIDataTable) As Integer
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' Takes no parameters, so every row of DIPENDENTI is loaded.
            Return Me.Adapter("SELECT IdDipendente, Matricola, Cognome, Nome, Sesso, DataAssunzione, CodQualifica, FlagEliminato FROM DIPENDENTI").Fill(dataTable)
        End Function
    End Class

    '''<summary>
    '''Represents the connection and commands used to retrieve the saved query QueryDipendenti.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class QueryDipendentiTableAdapter
        Inherits TableAdapterBase

        ''' <summary>
        ''' Builds and returns a new table, so ClearBeforeFill has no effect here.
        ''' </summary>
        Public Overloads Overridable Function GetData() As gestmalattieDataSet.QueryDipendentiDataTable
            Dim dataTable As gestmalattieDataSet.QueryDipendentiDataTable = New gestmalattieDataSet.QueryDipendentiDataTable()
            Me.Adapter("SELECT * FROM QueryDipendenti ORDER BY Cognome, Nome").Fill(dataTable)
            Return dataTable
        End Function

        ''' <summary>
        ''' For example, GetDataBy(42) binds 42 to the single placeholder and returns only that
        ''' employee's rows, or an empty table if none match.
        ''' </summary>
        Public Overloads Overridable Function GetDataBy(ByVal IdDipendente As Integer) As gestmalattieDataSet.QueryDipendentiDataTable
            Dim dataTable As gestmalattieDataSet.QueryDipendentiDataTable = New gestmalattieDataSet.QueryDipendentiDataTable()
            Me.Adapter("SELECT * FROM QueryDipendenti WHERE IdDipendente = ?", IdDipendente).Fill(dataTable)
            Return dataTable
        End Function
    End Class

    '''<summary>
    '''Represents the connection and commands used to retrieve the saved query QueryMalattie.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class QueryMalattieTableAdapter
        Inherits TableAdapterBase

        ''' <summary>
        ''' Fill and GetData share this query, so both return the same rows ordered by DataInizio.
        ''' </summary>
        Private Const SelectByIdDipendente As String = "SELECT * FROM QueryMalattie WHERE IdDipendente = ? ORDER BY DataInizio"

        ''' <summary>
        ''' With ClearBeforeFill False, repeated calls for different IdDipendente values collect
        ''' several employees' rows in one table.
        ''' </summary>
        Public Overloads Overridable Function Fill(ByVal dataTable As gestmalattieDataSet.QueryMalattieDataTable, ByVal IdDipendente As Integer) As Integer
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Return Me.Adapter(SelectByIdDipendente, IdDipendente).Fill(dataTable)
        End Function

        ''' <summary>
        ''' Returns a new table holding only the rows for IdDipendente; ClearBeforeFill is not used.
        ''' </summary>
        Public Overloads Overridable Function GetData(ByVal IdDipendente As Integer) As gestmalattieDataSet.QueryMalattieDataTable
            Dim dataTable As gestmalattieDataSet.QueryMalattieDataTable = New gestmalattieDataSet.QueryMalattieDataTable()
            Me.Adapter(SelectByIdDipendente, IdDipendente).Fill(dataTable)
            Return dataTable
        End Function
    End Class
End Namespace
