Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms

' The forms share the program's default instances and one database: one test at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Reaches the program as it joins itself: its default forms, their private handlers, and its
''' OLE DB classes (named here through the program's assembly, where System.Data has the same names).
''' </summary>
Friend Module Programma

    Friend ReadOnly Codice As Assembly = GetType(AssenzaDTO).Assembly
    Private Const Tutti As BindingFlags = BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Static

    ' The default instance My.Forms gives the program, made anew once disposed.
    Friend Function Modulo(Of T As Form)() As T
        Dim forms As Object = Codice.GetType("GestionePeriodiMalattia.My.MyProject").GetProperty("Forms", Tutti).GetValue(Nothing)
        Return CType(forms.GetType().GetProperty(GetType(T).Name, Tutti).GetValue(forms), T)
    End Function

    Friend Function Chiama(ByVal oggetto As Object, ByVal nome As String, ParamArray argomenti() As Object) As Object
        Return oggetto.GetType().GetMethod(nome, Tutti).Invoke(oggetto, argomenti)
    End Function

    Friend Function Membro(ByVal oggetto As Object, ByVal nome As String) As Object
        Dim proprieta As PropertyInfo = oggetto.GetType().GetProperty(nome, Tutti)
        If proprieta IsNot Nothing Then Return proprieta.GetValue(oggetto)
        Return oggetto.GetType().GetField(nome, Tutti).GetValue(oggetto)
    End Function

    Friend Sub Imposta(ByVal oggetto As Object, ByVal nome As String, ByVal valore As Object)
        oggetto.GetType().GetField(nome, Tutti).SetValue(oggetto, valore)
    End Sub

    ' A new empty database in a folder of its own, and the main window started on it.
    Friend Sub NuovoDatabase()
        Dim cartella As String = Path.Combine(Path.GetTempPath(), "gpm-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(cartella)
        AppDomain.CurrentDomain.SetData("DataDirectory", cartella)
        Modulo(Of MainMdiForm)().Dispose()
        Modulo(Of MainMdiForm)().Show()
    End Sub

    ' A menu item of the main window, clicked.
    Friend Sub Menu(ByVal gestore As String)
        Chiama(Modulo(Of MainMdiForm)(), gestore, Nothing, EventArgs.Empty)
    End Sub

    ' A click that opens message boxes, each answered in turn as the user would: a Timer finds the
    ' open box among Application.OpenForms and sets its DialogResult, which closes it. A box past
    ' the answers given is answered No, and the count of boxes then fails the test.
    Friend Sub Rispondi(ByVal clic As Action, ParamArray risposte() As DialogResult)
        Dim numero As Integer = 0
        Using timer As New Timer With {.Interval = 20}
            AddHandler timer.Tick, Sub()
                                       For Each box As Form In Application.OpenForms
                                           If box.GetType().FullName = "System.Windows.Forms.MessageBox+MessageBoxForm" AndAlso box.DialogResult = DialogResult.None Then
                                               box.DialogResult = If(numero < risposte.Length, risposte(numero), DialogResult.No)
                                               numero += 1
                                               Exit For
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            clic()
        End Using
        Assert.Equal(risposte.Length, numero)
    End Sub

    ' A button of the form clicked, as Salva or Cancella: its confirmation answered Yes, then the
    ' result box OK.
    Friend Sub Conferma(ByVal modulo As Form, ByVal pulsante As String)
        Rispondi(AddressOf Controllo(Of Button)(modulo, pulsante).PerformClick, DialogResult.Yes, DialogResult.OK)
    End Sub

    Friend Function Voce(ByVal nome As String) As ToolStripItem
        Return CType(Membro(Modulo(Of MainMdiForm)(), nome), ToolStripItem)
    End Function

    Friend Function Controllo(Of T As Control)(ByVal modulo As Form, ByVal nome As String) As T
        Return CType(Membro(modulo, nome), T)
    End Function

    Friend Function Connessione() As Object
        Return Membro(Membro(Modulo(Of MainMdiForm)(), "DIPENDENTITableAdapter"), "Connection")
    End Function

    Private Function Comando(ByVal testo As String, ByVal valori() As Object) As Object
        Dim command As Object = Activator.CreateInstance(Codice.GetType("System.Data.OleDb.OleDbCommand"), testo, Connessione())
        For Each valore As Object In valori
            command.Parameters.AddWithValue("?", valore)
        Next
        Return command
    End Function

    Friend Function Esegui(ByVal testo As String, ParamArray valori() As Object) As Integer
        Dim connection As Object = Connessione()
        connection.Open()
        Try
            Return Comando(testo, valori).ExecuteNonQuery()
        Finally
            connection.Close()
        End Try
    End Function

    Friend Function Leggi(ByVal testo As String, ParamArray valori() As Object) As DataTable
        Dim adapter As Object = Activator.CreateInstance(Codice.GetType("System.Data.OleDb.OleDbDataAdapter"))
        adapter.SelectCommand = Comando(testo, valori)
        Dim tabella As New DataTable
        adapter.Fill(tabella)
        Return tabella
    End Function

    Friend Function NuovoDipendente(ByVal cognome As String, ByVal assunzione As Date, Optional ByVal qualifica As String = "I") As Integer
        Esegui("INSERT INTO DIPENDENTI (Matricola,Cognome,Nome,Sesso,DataAssunzione,CodQualifica,FlagEliminato) VALUES(?,?,?,?,?,?,'N')",
               cognome.Substring(0, 3), cognome, "Nome", "M", assunzione, qualifica)
        Return CInt(Leggi("SELECT MAX(IdDipendente) FROM DIPENDENTI").Rows(0)(0))
    End Function

    ' An event as GesioneDb's INSERT writes it.
    Friend Sub NuovoEvento(ByVal idDipendente As Integer, ByVal codice As String, ByVal inizio As Date, ByVal fine As Date,
                           Optional ByVal pagati100 As Integer = 0, Optional ByVal proseguimento As String = "N")
        Esegui("INSERT INTO MALATTIE (IdDipendente,DataInizio,DataFine,CodTipoAssenza,BonusOspedale,Pagati_100,Pagati_80,Pagati_66,Pagati_50,Non_Pagati,TotPagabili_100,FlagProseguimento,FlagPenalizzazione)" &
               " VALUES(?,?,?,?,?,?,?,?,?,?,?,?,?)", idDipendente, inizio, fine, codice, 0, pagati100, 0, 0, 0, 0, 0, proseguimento, "N")
    End Sub

End Module
