Imports System.Diagnostics
Imports System.IO

' Jobs 10 to 14 and 16: the reports and documents that ViewPdfForm and HelpPdfForm show.
Public Class StampeTests

    ''' <summary>
    ''' Id of the employee Rossi, hired 01/03/2010, with two M events in 2024. Every report test
    ''' except the employee list prints only this employee.
    ''' </summary>
    Private ReadOnly m_rossi As Integer
    ''' <summary>
    ''' Id of the employee Bianchi, created with "O", with one O event in 2023. It lets the tests
    ''' check that other employees are left out of Rossi's reports.
    ''' </summary>
    Private ReadOnly m_bianchi As Integer

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test starts from a new database. Rossi's
    ''' events last 11 and 3 days, 14 in all.
    ''' </summary>
    Public Sub New()
        NuovoDatabase()
        m_rossi = NuovoDipendente("Rossi", New Date(2010, 3, 1))
        m_bianchi = NuovoDipendente("Bianchi", New Date(2015, 6, 1), "O")
        NuovoEvento(m_rossi, "M", New Date(2024, 1, 10), New Date(2024, 1, 20), 11)
        NuovoEvento(m_rossi, "M", New Date(2024, 5, 2), New Date(2024, 5, 4), 3)
        NuovoEvento(m_bianchi, "O", New Date(2023, 2, 1), New Date(2023, 2, 20))
    End Sub

    ' The PDF that StreamPDF makes of the report with PrintTemplate.xslt, as text. (ViewPdfForm's Load
    ' makes the same calls, with the template in Application.StartupPath, which under the test host is
    ' the host's folder.)
    Private Shared Function Testo(ByVal xml As String) As String
        ' The PDF bytes go to a temporary file because pdftotext reads its input from a path.
        Dim file As String = Path.GetTempFileName()
        System.IO.File.WriteAllBytes(file, StreamPDF.XMLtoPDF(xml, Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "PrintTemplate.xslt")))
        ' pdftotext must be on the PATH. "-layout" keeps the columns apart with runs of spaces,
        ' which the " +" patterns in the assertions expect. "-" sends the text to standard output.
        Dim pdftotext As New ProcessStartInfo("pdftotext", "-layout """ & file & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using processo As Process = Process.Start(pdftotext)
            ' The output is read to the end before WaitForExit. Otherwise a full output pipe could
            ' block the child process, and both would wait on each other.
            Dim uscita As String = processo.StandardOutput.ReadToEnd()
            processo.WaitForExit()
            Return uscita
        End Using
    End Function

    Private Shared Function Dipendenti() As gestmalattieDataSetTableAdapters.QueryDipendentiTableAdapter
        Return New gestmalattieDataSetTableAdapters.QueryDipendentiTableAdapter()
    End Function

    ' The employee's reports as ViewPdfForm's Load builds them: to the end of the last event, and
    ' for the last event the comporto of GestioneMalattieForm.CalcoloDelComporto.
    Private Function Stampa(ByVal azione As String) As String
        Dim assenze As New AssenzeClass()
        ' The report date is the end of Rossi's last event, 04/05/2024.
        Dim fine As Date = assenze.CalcolaDataFineUltimaAssenza(m_rossi)
        ' RIEPILOGO takes the employee id and the date. The other reports need the absence list
        ' and a comporto.
        If azione.Equals("RIEPILOGO") Then
            Return Testo(New StreamXML().CreaXml(azione, Dipendenti().GetDataBy(m_rossi), m_rossi, fine))
        End If
        Dim elenco As List(Of AssenzaDTO) = assenze.CalcolaAssenze(m_rossi, fine)
        ' The hire date passed here is Rossi's own, from the constructor.
        Dim comporto As ComportoClass = Modulo(Of GestioneMalattieForm)().CalcoloDelComporto(New Date(2010, 3, 1), elenco)
        Return Testo(New StreamXML().CreaXml(azione, Dipendenti().GetDataBy(m_rossi), elenco, comporto))
    End Function

    <Fact>
    Public Sub Dati_anagrafici_elenca_ogni_dipendente()
        Dim pdf As String = Testo(New StreamXML().CreaXml("DIPENDENTI", Dipendenti().GetData()))
        Assert.Contains("Stampa dati anagrafici dei dipendenti", pdf)
        ' The pattern checks the order of the fields on one laid-out line. "Ros" is the
        ' registration number.
        Assert.Matches("Matricola: Ros +Rossi Nome +Sesso: M +Qualifica: Impiegato +Assunzione: 01/03/2010", pdf)
        Assert.Matches("Bianchi Nome .*Operaio", pdf)
    End Sub

    <Fact>
    Public Sub Malattie_per_periodo_riporta_solo_chi_ha_eventi_nel_periodo()
        ' ImpostaPeriodoForm takes the period it checks; ViewPdfForm's Load then builds the report.
        Dim periodo As ImpostaPeriodoForm = Modulo(Of ImpostaPeriodoForm)()
        periodo.Show()
        ' The two pickers set the period from 15/01/2024 to 31/03/2024.
        Controllo(Of DateTimePicker)(periodo, "DateTimePicker1").Value = New Date(2024, 1, 15)
        Controllo(Of DateTimePicker)(periodo, "DateTimePicker2").Value = New Date(2024, 3, 31)
        ' ControlloCampi must accept the period before the report is built.
        Assert.True(CBool(Chiama(periodo, "ControlloCampi")))
        periodo.Dispose()
        Dim pdf As String = Testo(New StreamXML().CreaXml("MALATTIE_PERIODO", Dipendenti().GetData(), New Date(2024, 1, 15), New Date(2024, 3, 31)))
        Assert.Contains("Stampa malattie comprese nel periodo: 15/01/2024 - 31/03/2024", pdf)
        Assert.Contains("Rossi", pdf)
        ' The January event starts before the period but ends inside it, so it is listed. The May
        ' event and Bianchi's 2023 event fall outside the period.
        Assert.Matches("10/01/2024 +20/01/2024 +11 +M +0 +11", pdf)
        Assert.DoesNotContain("02/05/2024", pdf)
        Assert.DoesNotContain("Bianchi", pdf)
    End Sub

    <Fact>
    Public Sub Tutti_gli_eventi_cumula_i_giorni_e_segna_in_rosso_i_penalizzati()
        ' Only the May event is marked as penalized.
        Esegui("UPDATE MALATTIE SET FlagPenalizzazione='S', Pagati_66=3, Pagati_100=0 WHERE DataInizio=?", New Date(2024, 5, 2))
        Dim pdf As String = Stampa("RIEPILOGO")
        Assert.Contains("Elenco completo eventi per dipendente", pdf)
        Assert.Matches("10/01/2024 +20/01/2024 +11 +11 +M", pdf)
        Assert.Matches("02/05/2024 +04/05/2024 +3 +3 +M", pdf)

        ' The colour is not in the extracted text, so the XML is checked directly.
        Dim xml As String = New StreamXML().CreaXml("RIEPILOGO", Dipendenti().GetDataBy(m_rossi), m_rossi, New Date(2024, 5, 4))
        ' The penalized event gets Color="red", and the event that is not penalized gets "black".
        Assert.Contains("<Colonna Grigia=""#ffffff"" Span=""1"" Color=""red""><Testo>02/05/2024</Testo>", xml)
        Assert.Contains("<Colonna Grigia=""#ffffff"" Span=""1"" Color=""black""><Testo>10/01/2024</Testo>", xml)
    End Sub

    ''' <summary>
    ''' TRATTAMENTO shows only the last event. RIEPILOGO_TRATTAMENTO also lists the earlier January
    ''' event.
    ''' </summary>
    <Theory>
    <InlineData("TRATTAMENTO", False)>
    <InlineData("RIEPILOGO_TRATTAMENTO", True)>
    Public Sub Ultimo_evento_riporta_il_comporto_e_i_pagamenti(ByVal azione As String, ByVal tutti As Boolean)
        Dim pdf As String = Stampa(azione)
        Assert.Contains("GIORNI SPETTANTI PER LA CONSERVAZIONE DEL POSTO DI LAVORO: 365", pdf)
        ' 351 is 365 less the 14 days of Rossi's two events.
        Assert.Contains("ALLA DATA FINALE DELL' ULTIMA CERTIFICAZIONE: GIORNI 351.", pdf)
        Assert.Matches("02/05/2024 +04/05/2024 +3 +3 +M +0 +3", pdf)
        Assert.Equal(tutti, pdf.Contains("10/01/2024"))
    End Sub

    <Fact>
    Public Sub Guida_mostra_il_documento_accanto_al_programma()
        ' The menu handler is run by name and opens the help form.
        Menu("Circ2013MenuItem_Click")
        ' The document path is read from the src of the form's AxAcroPDF1 control.
        Dim documento As String = CStr(Membro(Membro(Modulo(Of HelpPdfForm)(), "AxAcroPDF1"), "src"))
        Assert.EndsWith("\circ2013.pdf", documento)
        ' The PDF has to be copied next to the test output for the form to find it.
        Assert.True(File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "circ2013.pdf")))
    End Sub

End Class
