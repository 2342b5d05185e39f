''' <summary>
''' Lets the user pick a start and end date, rejects the range unless the end is later than the
''' start, then opens a fresh ViewPdfForm for the MALATTIE_PERIODO report with that range and closes
''' itself.
''' </summary>
Public Class ImpostaPeriodoForm

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If Not ControlloCampi() Then
            Exit Sub
        End If

        Button1.Enabled = False

        ' Disposing the default instance makes the next reference create a new form, so its Load
        ' runs again with the new period.
        ViewPdfForm.Dispose()

        ' The picker's Text is split as dd/MM/yyyy, which Load sets: characters 6–9 give the year,
        ' 3–4 the month and 0–1 the day.
        ViewPdfForm.DataInizio = New DateTime(DateTimePicker1.Text.Substring(6, 4), DateTimePicker1.Text.Substring(3, 2), DateTimePicker1.Text.Substring(0, 2))

        ViewPdfForm.DataFine = New DateTime(DateTimePicker2.Text.Substring(6, 4), DateTimePicker2.Text.Substring(3, 2), DateTimePicker2.Text.Substring(0, 2))
        ViewPdfForm.Action = "MALATTIE_PERIODO"

        ViewPdfForm.Show()
        Me.Close()

    End Sub

    Private Function ControlloCampi() As Boolean

        Dim result As Boolean = True

        Dim dataInizio As New DateTime(DateTimePicker1.Text.Substring(6, 4), DateTimePicker1.Text.Substring(3, 2), DateTimePicker1.Text.Substring(0, 2))

        Dim dataFine As New DateTime(DateTimePicker2.Text.Substring(6, 4), DateTimePicker2.Text.Substring(3, 2), DateTimePicker2.Text.Substring(0, 2))

        ' Equal dates fail too, so after Load sets both pickers to today the user must move the
        ' end date.
        If dataInizio >= dataFine Then
            result = False
            MsgBox("La data fine deve essere successiva alla data di inizio", MsgBoxStyle.Exclamation)
            DateTimePicker2.Select()
        Else

        End If

        Return result

    End Function

    Private Sub ImpostaPeriodoForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DateTimePicker1.Text = Format(Now, "dd/MM/yyyy")
        DateTimePicker2.Text = Format(Now, "dd/MM/yyyy")
    End Sub

End Class
