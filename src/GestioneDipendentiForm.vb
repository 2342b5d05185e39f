Imports System.Data.OleDb

''' <summary>
''' The employees: the list ("ELENCO"), from which one is chosen as the current employee, and the
''' insert ("NUOVO"), edit ("MODIFICA") and delete ("ELIMINA") of one. Set Action, and IdDipendente
''' for MODIFICA and ELIMINA, before the form loads.
''' </summary>
Public Class GestioneDipendentiForm

    ' Campo-Membro per memorizzare IdDipendente
    Private m_id_dipendente As Integer

    ' Campo-Membro per memorizzare Action
    Private m_action As String

    ''' <summary>
    ''' Above 0 an employee is chosen, and MainMdiForm's handlers work on it.
    ''' </summary>
    Public Property IdDipendente() As Integer
        Get
            Return m_id_dipendente
        End Get
        Set(ByVal value As Integer)
            m_id_dipendente = value
        End Set
    End Property

    Public Property Action() As String
        Get
            Return m_action
        End Get
        Set(ByVal value As String)
            m_action = value
        End Set
    End Property

    Private Sub GestioneDipendentiForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If m_action.Equals("ELENCO") Then
            MostraElenco()
            Exit Sub
        End If

        ' ComboBox1 holds just these two values, so CaricaDipendente can select a stored Sesso
        ' only when it is exactly "M" or "F"; any other value leaves the box unselected.
        ComboBox1.Items.Clear()
        ComboBox1.Items.Add("M")
        ComboBox1.Items.Add("F")

        ComboBox2.Items.Clear()
        Dim qualifiche As New DataTable
        ' The Qualifica text is what the list shows, and the CodQualifica goes into ItemData.
        ' CaricaDipendente matches the stored code against ItemData, and GesioneDb saves it from
        ' there.
        Dim da As New OleDbDataAdapter("SELECT CodQualifica, Qualifica FROM QUALIFICA ORDER BY Qualifica", MainMdiForm.DIPENDENTITableAdapter.Connection)
        da.Fill(qualifiche)
        For Each row As DataRow In qualifiche.Rows
            ComboBox2.Items.Add(New ComboListClass(row(1).ToString, row(0).ToString))
        Next

        ' The edit panel replaces the grid, and the grid's select button goes with it. Button3
        ' (delete) stays hidden unless the ELIMINA branch below shows it.
        DataGridView1.Visible = False
        Button4.Visible = False
        Panel1.Visible = True
        Button3.Visible = False

        ' Any Action other than NUOVO loads the employee's data, because the edit form is shown
        ' for MODIFICA and ELIMINA alike. The combos are filled above first so that the stored sex
        ' and qualification can be selected.
        If m_action.Equals("NUOVO") Then
            Label13.Text = "Inserimento nuovo dipendente"
            DateTimePicker1.Value = Today
        Else
            CaricaDipendente()
        End If

        If m_action.Equals("MODIFICA") Then
            Label13.Text = "Modifica dati anagrafici"
        End If

        ' For ELIMINA, Button3 takes Button1's place and every input is disabled, so the loaded
        ' data is read-only and deletion is the only action left.
        If m_action.Equals("ELIMINA") Then
            Label13.Text = "Cancellazione dipendente"
            Button1.Visible = False
            Button3.Location = Button1.Location
            Button3.Visible = True
            For Each campo As Control In New Control() {TextBox1, TextBox2, TextBox3, ComboBox1, DateTimePicker1, ComboBox2}
                campo.Enabled = False
            Next
        End If
    End Sub

    ' I dati dell'IdDipendente nei campi
    Private Sub CaricaDipendente()
        ' If no row matches m_id_dipendente, the loop never runs and the fields keep whatever they
        ' held before.
        Dim dt As New DataTable
        Dim da As New OleDbDataAdapter("SELECT Matricola, Cognome, Nome, Sesso, DataAssunzione, CodQualifica FROM DIPENDENTI WHERE IdDipendente=?", MainMdiForm.DIPENDENTITableAdapter.Connection)
        da.SelectCommand.Parameters.AddWithValue("?", m_id_dipendente)
        da.Fill(dt)
        For Each row As DataRow In dt.Rows
            TextBox1.Text = row(0).ToString
            TextBox2.Text = row(1).ToString
            TextBox3.Text = row(2).ToString
            ComboBox1.SelectedItem = row(3).ToString
            DateTimePicker1.Value = CDate(row(4))
            ' The scan does not stop at a match, so if two items had the same code, the later one
            ' would end up selected.
            For index As Integer = 0 To ComboBox2.Items.Count - 1
                If CType(ComboBox2.Items(index), ComboListClass).ItemData = row(5).ToString Then
                    ComboBox2.SelectedIndex = index
                End If
            Next
        Next
    End Sub

    ' L'elenco dei dipendenti di QueryDipendenti
    Private Sub MostraElenco()
        ' Resetting the action here means a later Load, or a check of m_action, sees the list
        ' state whatever operation came before.
        m_action = "ELENCO"
        Label13.Text = "Elenco dipendenti"
        Panel1.Visible = False
        DataGridView1.Visible = True
        Button4.Visible = True

        ' Columns are addressed by position in the query's result. Column 0 is the id that the
        ' double-click and Button4 handlers read through Cells(0), so reordering QueryDipendenti's
        ' columns would break selection.
        DataGridView1.DataSource = QueryDipendentiTableAdapter.GetData
        DataGridView1.Columns(0).Visible = False
        DataGridView1.Columns(5).HeaderText = "Data assunzione"
        DataGridView1.Columns(7).Visible = False
    End Sub

    ' Rende il dipendente quello corrente e apre il riepilogo dei suoi eventi
    Private Sub SelezionaDipendente(ByVal idDipendente As Integer)
        ' The id is stored both here and in MainMdiForm before the menus are enabled, so the
        ' summary handler called next already finds the employee set.
        m_id_dipendente = idDipendente
        MainMdiForm.IdDipendente = idDipendente
        AbilitaMenuDipendente(True)
        MainMdiForm.RiepilogoMalattieToolStripMenuItem_Click(Me, EventArgs.Empty)
    End Sub

    Private Sub AbilitaMenuDipendente(ByVal abilita As Boolean)
        MainMdiForm.MalattieMenu.Enabled = abilita
        MainMdiForm.DipendentArchivioToolStripMenuItem.Enabled = abilita
        MainMdiForm.UltimoEventoToolStripMenuItem.Enabled = abilita
        MainMdiForm.UltimoEventoERiepilogoToolStripMenuItem.Enabled = abilita
        MainMdiForm.RiepilogoEventiToolStripMenuItem.Enabled = abilita
        MainMdiForm.NuovoEventoToolStripButton.Enabled = abilita
        MainMdiForm.RiepiloEventiToolStripButton.Enabled = abilita
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ' A double-click on the column header gives RowIndex -1; it is ignored, because there is
        ' no employee row to read.
        If e.RowIndex >= 0 Then
            SelezionaDipendente(CInt(DataGridView1.Rows(e.RowIndex).Cells(0).Value))
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If DataGridView1.CurrentRow IsNot Nothing Then
            SelezionaDipendente(CInt(DataGridView1.CurrentRow.Cells(0).Value))
        End If
    End Sub

    'salva il dipendente nel database
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The steps run in order: validate, confirm, write, report. The shared DIPENDENTI table is
        ' refilled and the list shown after the Try as well, so the form returns to the list even
        ' after a failed save.
        If Not ControlloCampi() Then
            Exit Sub
        End If

        If m_action.Equals("NUOVO") Then
            If MsgBox("Confermare l'inserimento del dipendente ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Conferma operazione") = MsgBoxResult.No Then
                Exit Sub
            End If
        Else
            If MsgBox("Confermare la modifica dei dati del dipendente ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Conferma operazione") = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        Try
            ' Any exception from the database is turned into a generic message, and its details
            ' are not shown.
            GesioneDb()
            If m_action.Equals("NUOVO") Then
                MsgBox("Il dipendente è stato correttamente inserito", MsgBoxStyle.Information, "")
            Else
                MsgBox("Il dipendente è stato correttamente modificato", MsgBoxStyle.Information, "")
            End If
        Catch ex As Exception
            If m_action.Equals("NUOVO") Then
                MsgBox("Si è verificato un errore durante l'inserimento del dipendente", MsgBoxStyle.Critical, "")
            Else
                MsgBox("Si è verificato un errore durante la modifica del dipendente", MsgBoxStyle.Critical, "")
            End If
        End Try

        ' This refills MainMdiForm's DataSet copy of DIPENDENTI, so views bound to it show the
        ' inserted or changed row.
        MainMdiForm.DIPENDENTITableAdapter.Fill(MainMdiForm.GestmalattieDataSet.DIPENDENTI)
        MostraElenco()
    End Sub

    ' INSERT del nuovo dipendente o UPDATE di quello in modifica, con i valori dei campi
    Private Sub GesioneDb()
        ' The list order must match the ? placeholders, because OleDb binds parameters by
        ' position, not by name. The id is appended last only for the UPDATE, to fill the WHERE
        ' placeholder.
        Dim valori As New List(Of Object) From {TextBox1.Text.Trim, TextBox2.Text.Trim, TextBox3.Text.Trim, ComboBox1.Text,
                                                DateTimePicker1.Value.Date, CType(ComboBox2.SelectedItem, ComboListClass).ItemData}
        If m_action.Equals("NUOVO") Then
            EseguiComando("INSERT INTO DIPENDENTI (Matricola,Cognome,Nome,Sesso,DataAssunzione,CodQualifica,FlagEliminato) VALUES(?,?,?,?,?,?,'N')", valori)
        Else
            valori.Add(m_id_dipendente)
            EseguiComando("UPDATE DIPENDENTI SET Matricola=?,Cognome=?,Nome=?,Sesso=?,DataAssunzione=?,CodQualifica=? WHERE IdDipendente=?", valori)
        End If
    End Sub

    ' Esegue il comando con i parametri posizionali; le date sono passate come date
    Private Sub EseguiComando(ByVal query_string As String, ByVal valori As List(Of Object))
        ' This uses the same connection object as MainMdiForm's table adapter. The Finally closes
        ' it even when the command fails, and the exception then reaches the caller's Catch.
        Dim connection As OleDbConnection = MainMdiForm.DIPENDENTITableAdapter.Connection
        Try
            connection.Open()
            Dim objCommand As New OleDbCommand(query_string, connection)
            For Each valore As Object In valori
                ' A Date gets OleDbType.Date explicitly, so it is bound as a date type rather than
                ' left to AddWithValue to infer from the value. Every other value is bound with
                ' AddWithValue.
                If TypeOf valore Is Date Then
                    objCommand.Parameters.Add("?", OleDbType.Date).Value = valore
                Else
                    objCommand.Parameters.AddWithValue("?", valore)
                End If
            Next
            objCommand.ExecuteNonQuery()
        Finally
            If connection.State = ConnectionState.Open Then
                connection.Close()
            End If
        End Try
    End Sub

    'torna all'elenco senza salvare
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        MostraElenco()
    End Sub

    'cancella il dipendente: resta in archivio con FlagEliminato 'S' insieme ai suoi eventi
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If MsgBox("Confermare la cancellazione del dipendente ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Conferma operazione") = MsgBoxResult.No Then
            Exit Sub
        End If
        Try
            EliminaDipendente()
            MsgBox("Cancellazione del dipendente terminata correttamente", MsgBoxStyle.Information, "")
        Catch ex As Exception
            MsgBox("Si è verificato un errore durante la cancellazione", MsgBoxStyle.Critical, "")
        End Try
        MainMdiForm.DIPENDENTITableAdapter.Fill(MainMdiForm.GestmalattieDataSet.DIPENDENTI)
        MostraElenco()
    End Sub

    Private Sub EliminaDipendente()
        ' The row is only flagged, not removed. If the UPDATE throws, the lines after it are
        ' skipped, so the employee stays current and the menus stay enabled.
        EseguiComando("UPDATE DIPENDENTI SET FlagEliminato='S' WHERE IdDipendente=?", New List(Of Object) From {m_id_dipendente})
        ' Clearing the id both here and in MainMdiForm, and disabling the menus, stops
        ' MainMdiForm's handlers from working on the deleted employee.
        m_id_dipendente = 0
        MainMdiForm.IdDipendente = 0
        AbilitaMenuDipendente(False)
    End Sub

    Private Function ControlloCampi() As Boolean
        ' The two arrays are parallel: the first empty field in this order gets the message and
        ' the focus. DateTimePicker1 is not checked, because it always holds a date.
        Dim campi() As Control = {TextBox1, TextBox2, TextBox3, ComboBox1, ComboBox2}
        Dim nomi() As String = {"la matricola", "il cognome", "il nome", "il sesso", "la qualifica"}
        For index As Integer = 0 To campi.Length - 1
            If campi(index).Text.Trim.Equals("") Then
                MsgBox("Inserire " & nomi(index), MsgBoxStyle.Exclamation)
                campi(index).Select()
                Return False
            End If
        Next
        Return True
    End Function

End Class
