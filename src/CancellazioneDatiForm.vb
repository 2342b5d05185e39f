' Deletes old rows from the Malattie table on the connection of
' MainMdiForm.DIPENDENTITableAdapter. Load caps the picker at the latest DataInizio, or turns the
' form into a close-only dialog when there is none. Load, ValueChanged and Button1_Click each
' parse the picker text as dd/MM/yyyy by position and take five years off it. That result is the
' cutoff shown in Label3 and used by the DELETE.
Imports System.Data.OleDb
Public Class CancellazioneDatiForm

    Private Sub CancellazioneDatiForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim conn As OleDbConnection
        Dim dt As DataTable
        conn = MainMdiForm.DIPENDENTITableAdapter.Connection
        Dim da As OleDbDataAdapter = New OleDbDataAdapter("SELECT MAX(DataInizio) FROM Malattie", conn)
        dt = New DataTable()
        da.Fill(dt)
        ' No rows or a NULL maximum means there is nothing to delete, so Label2 becomes the only
        ' message and Button1 a plain close button; Button1_Click detects this state through
        ' Label2.Visible.
        If dt.Rows.Count = 0 OrElse IsDBNull(dt.Rows(0).Item(0)) Then
            Me.Label1.Visible = False
            Me.Label4.Visible = False
            Me.Label5.Visible = False
            Me.Label6.Visible = False
            Me.DateTimePicker1.Visible = False
            Me.Label2.Visible = True
            Me.Button1.BackgroundImage = Nothing
            Me.Button1.Text = "Chiudi"


        Else

            Me.DateTimePicker1.Text = Format(dt.Rows(0).Item(0), "dd/MM/yyyy")
            Me.DateTimePicker1.MaxDate = CDate(dt.Rows(0).Item(0))
            ' The date is rebuilt from fixed positions of the text: for 15/03/2024 the day is 15,
            ' the month 03 and the year from getYear 2024, so Label3 shows 15/03/2019.
            Dim datadatepicker As New Date(getYear(Me.DateTimePicker1.Text), CInt(Me.DateTimePicker1.Text.Substring(3, 2)), CInt(Me.DateTimePicker1.Text.Substring(0, 2)))
            Me.Label3.Text = Format(datadatepicker.AddYears(-5), "dd/MM/yyyy")
        End If
    End Sub

    Private Sub DateTimePicker1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker1.ValueChanged
        Dim datadatepicker As New Date(getYear(Me.DateTimePicker1.Text), CInt(Me.DateTimePicker1.Text.Substring(3, 2)), CInt(Me.DateTimePicker1.Text.Substring(0, 2)))
        Me.Label3.Text = Format(datadatepicker.AddYears(-5), "dd/MM/yyyy")
    End Sub


    ''' <summary>
    ''' The year is read from index 6 on, and a two-digit year pivots at 50, so 12 gives 2012 and 75
    ''' gives 1975; four digits are returned as they are.
    ''' </summary>
    Private Function getYear(ByVal sDate As String) As Integer
        If sDate.Substring(6).Length < 4 Then
            'Gestione Y2K
            If CInt(sDate.Substring(6)) < 50 Then
                Return 2000 + CInt(sDate.Substring(6))
            Else
                Return 1900 + CInt(sDate.Substring(6))
            End If
        Else
            Return CInt(sDate.Substring(6))
        End If
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Me.Label2.Visible = True Then
            Me.Close()
            Exit Sub
        End If
        Dim conn As OleDbConnection
        conn = MainMdiForm.DIPENDENTITableAdapter.Connection
        If MsgBox("Confermare la cancellazione dei dati ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Conferma operazione") = MsgBoxResult.Yes Then
            Try
                conn.Open()
                Dim datadatepicker As New Date(getYear(Me.DateTimePicker1.Text), CInt(Me.DateTimePicker1.Text.Substring(3, 2)), CInt(Me.DateTimePicker1.Text.Substring(0, 2)))
                ' OLE DB binds ? placeholders by position, so the parameter name is only a label;
                ' rows whose DataFine falls before the cutoff are removed.
                Dim sSql As String = "DELETE FROM MALATTIE WHERE DataFine < ?"
                Dim cmd As OleDbCommand = New OleDbCommand(sSql, conn)
                cmd.Parameters.Add("@DataFine", OleDbType.Date).Value = datadatepicker.AddYears(-5)
                cmd.ExecuteNonQuery()
                MsgBox("Cancellazione dei dati terminata correttamente", MsgBoxStyle.Information, "")
            Catch ex As Exception
                MsgBox("Si è verificato un errore durante la cancellazione", MsgBoxStyle.Critical, "")
            Finally
                ' Runs on success and on failure, so the shared connection is closed and the form
                ' closes after any confirmed attempt.
                If conn.State = ConnectionState.Open Then conn.Close()
                Me.Close()
            End Try
        End If

    End Sub
End Class
