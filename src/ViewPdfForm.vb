' Builds a PDF report chosen by Action and shows it in an embedded PDF viewer control. Callers set
' Action, and IdDipendente or DataInizio and DataFine as the report needs, before showing the
' form, because Load reads them. Load fetches employee data through the table adapter and turns it
' into XML with StreamXML. StreamPDF renders that XML through PrintTemplate.xslt. The resulting
' bytes go to stampa.pdf in the user's local app-data folder, and the viewer is pointed at that
' file.
Imports System.IO

Public Class ViewPdfForm

    Private m_action As String
    Private m_id_dipendente As Integer
    Private m_data_inizio As Date
    Private m_data_fine As Date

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

    Public Property DataInizio() As DateTime
        Get
            Return m_data_inizio
        End Get
        Set(ByVal value As DateTime)
            m_data_inizio = value
        End Set
    End Property

    Public Property DataFine() As DateTime
        Get
            Return m_data_fine
        End Get
        Set(ByVal value As DateTime)
            m_data_fine = value
        End Set
    End Property

    Private Sub ViewPdfForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim xmlstream As New StreamXML
        Dim datefine As Date
        Dim assenzeClass As New AssenzeClass
        Dim listaAssenze As List(Of AssenzaDTO)
        Dim comportoClass As ComportoClass
        Dim dataInizioStimata As Date
        Dim file As System.IO.FileStream
        Dim stream As Byte()

        Try
            ' The three per-employee reports first load column 5 of the employee row and the
            ' absences up to the end date of the last absence.
            If m_action.Equals("RIEPILOGO") Or m_action.Equals("TRATTAMENTO") Or m_action.Equals("RIEPILOGO_TRATTAMENTO") Then
                dataInizioStimata = CDate(QueryDipendentiTableAdapter.GetDataBy(m_id_dipendente).Rows(0).Item(5))
                datefine = assenzeClass.CalcolaDataFineUltimaAssenza(m_id_dipendente)
                listaAssenze = assenzeClass.CalcolaAssenze(m_id_dipendente, datefine)
            End If

            If m_action.Equals("DIPENDENTI") Then
                stream = StreamPDF.XMLtoPDF(xmlstream.CreaXml(m_action, QueryDipendentiTableAdapter.GetData), Application.StartupPath & "\PrintTemplate.xslt")
            End If

            If m_action.Equals("MALATTIE_PERIODO") Then
                ' Only this report uses DataInizio and DataFine, passed alongside the full
                ' employee table.
                stream = StreamPDF.XMLtoPDF(xmlstream.CreaXml(m_action, QueryDipendentiTableAdapter.GetData, m_data_inizio, m_data_fine), Application.StartupPath & "\PrintTemplate.xslt")
            End If

            If m_action.Equals("RIEPILOGO") Then
                stream = StreamPDF.XMLtoPDF(xmlstream.CreaXml(m_action, QueryDipendentiTableAdapter.GetDataBy(m_id_dipendente), m_id_dipendente, datefine), Application.StartupPath & "\PrintTemplate.xslt")
            End If

            ' The durations of absences coded "A", in any letter case, are added up, and the
            ' estimated start is moved forward by that many days before the comporto calculation.
            ' For example, "A" absences of 3 and 4 days move it by 7.
            If m_action.Equals("TRATTAMENTO") Or m_action.Equals("RIEPILOGO_TRATTAMENTO") Then
                Dim sum As Integer = 0
                Dim assenza As AssenzaDTO
                For Each assenza In listaAssenze
                    If assenza.CodTipoAssenza.ToUpper.Equals("A") Then
                        sum += assenza.Durata
                    End If
                Next
                ' Column 5 is read again so the shift is applied to the stored value, not to the
                ' one loaded earlier.
                dataInizioStimata = CDate(QueryDipendentiTableAdapter.GetDataBy(m_id_dipendente).Rows(0).Item(5))
                dataInizioStimata = dataInizioStimata.AddDays(sum)
                comportoClass = GestioneMalattieForm.CalcoloDelComporto(dataInizioStimata, listaAssenze)
                stream = StreamPDF.XMLtoPDF(xmlstream.CreaXml(m_action, QueryDipendentiTableAdapter.GetDataBy(m_id_dipendente), listaAssenze, comportoClass), Application.StartupPath & "\PrintTemplate.xslt")
            End If

            ' FileMode.Create overwrites the file from any previous report.
            file = New System.IO.FileStream(Application.LocalUserAppDataPath & "\stampa.pdf", System.IO.FileMode.Create)
            file.Write(stream, 0, stream.Length)
        Catch ex As Exception
            ' A report that could not be built or written is not shown, so the viewer never loads
            ' a previous or missing stampa.pdf.
            MsgBox("Si è verificato un errore durante la creazione della stampa", MsgBoxStyle.Critical, "")
            Exit Sub
        Finally
            ' Runs even when the Catch block exits the method, so the file is released before any
            ' later report rewrites it.
            If file IsNot Nothing Then file.Close()
        End Try

        Me.AxAcroPDF1.src = Application.LocalUserAppDataPath & "\stampa.pdf"

        ' The form is shown first, and then the viewer is sized to fill its client area.
        Me.Visible = True
        AxAcroPDF1.Width = Me.ClientSize.Width
        AxAcroPDF1.Height = Me.ClientSize.Height

    End Sub

    Private Sub ViewPdfForm_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Leave
        ' When this form loses focus, focus goes back to the main MDI form.
        MainMdiForm.Focus()
    End Sub
End Class
