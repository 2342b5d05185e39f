' Turns employee rows and their absence records into XML report strings, for a consumer that reads
' Report, Titolo, Riepilogo or Elenco, Dipendente, Trattamento, Tabella, Riga and Colonna
' elements. Each CreaXml overload starts a new XmlDocument with a Report root and a Titolo, then
' fills a container element with employee data and a table, then inserts the XML declaration
' before the root and returns InnerXml. Employee fields are read by fixed DataTable column
' positions. Absence rows come either from GetElencoMalattie, whose SELECT column order sets the
' indices the table code reads, or from a prepared list of AssenzaDTO objects. AddTesto and
' AddColonna build the leaf elements, so each text element and table cell they create carries a
' Color attribute.
Imports System.Xml
Imports System.Xml.XPath

''' <summary>
''' Has no fields. Each method works only on its arguments and the document it creates, except the
''' overloads that take their connection from MainMdiForm.DIPENDENTITableAdapter.
''' </summary>
Public Class StreamXML


    ''' <summary>
    ''' Builds a list of employees with no absence data: one Dipendente per DataTable row, all
    ''' placed under Riepilogo. The Action argument does not affect the output of this overload.
    ''' </summary>
    Public Function CreaXml(ByVal Action As String, ByVal DipendentiDT As DataTable) As String
        Dim xmlDoc As XmlDocument = New XmlDocument()
        Dim xmlDec As XmlDeclaration
        Dim xmlElem As XmlElement
        Dim newElem As XmlElement
        Dim testo As String

        ' The declaration is created here but inserted only at the end, because
        ' InsertBefore(xmlDec, DocumentElement) needs the root element to exist already.
        xmlDec = xmlDoc.CreateXmlDeclaration("1.0", "windows-1252", Nothing)
        newElem = xmlDoc.CreateElement("Report")
        xmlDoc.AppendChild(newElem)

        xmlElem = xmlDoc.CreateElement("Titolo")
        xmlDoc.DocumentElement.AppendChild(xmlElem)

        testo = "Stampa dati anagrafici dei dipendenti"

        xmlElem.AppendChild(AddTesto(xmlDoc, "", "Testo", testo))

        newElem = xmlDoc.CreateElement("Riepilogo")
        xmlDoc.DocumentElement.AppendChild(newElem)


        If Not DipendentiDT.Equals(Nothing) Then
            For Each row As DataRow In DipendentiDT.Rows
                xmlElem = xmlDoc.CreateElement("Dipendente")
                ' Appending to the root first has no lasting effect. AppendChild on a node that is
                ' already in the tree moves it, so the later newElem.AppendChild leaves each
                ' Dipendente under Riepilogo.
                xmlDoc.DocumentElement.AppendChild(xmlElem)

                ' Column positions are fixed: 1 Matricola, 2 Cognome, 3 Nome, 4 Sesso, 6
                ' Qualifica, 5 Assunzione. Column 0 is not read here, while the other overloads
                ' use it as the employee id.
                xmlElem.AppendChild(AddTesto(xmlDoc, "", "Matricola", row.Item(1).ToString))
                xmlElem.AppendChild(AddTesto(xmlDoc, "", "Cognome", row.Item(2).ToString))
                xmlElem.AppendChild(AddTesto(xmlDoc, "", "Nome", row.Item(3).ToString))
                xmlElem.AppendChild(AddTesto(xmlDoc, "", "Sesso", row.Item(4).ToString))
                xmlElem.AppendChild(AddTesto(xmlDoc, "", "Qualifica", row.Item(6).ToString))
                ' Column 5 goes through Format with a date pattern, so it must hold a date. For
                ' example, a hire date of 3 July 2010 becomes "03/07/2010".
                xmlElem.AppendChild(AddTesto(xmlDoc, "", "Assunzione", Format(row.Item(5), "dd/MM/yyyy")))

                newElem.AppendChild(xmlElem)
            Next
        End If

        xmlDoc.InsertBefore(xmlDec, xmlDoc.DocumentElement)

        ' InnerXml includes the declaration as text, so the caller gets "<?xml version=\"1.0\"
        ' encoding=\"windows-1252\"?><Report>..." as a .NET string. The encoding attribute is only
        ' text and does not change how the string is encoded.
        Return xmlDoc.InnerXml

    End Function

    ''' <summary>
    ''' Sickness report for a date range. For each employee it queries the absence records that
    ''' overlap inizio..fine. It writes a Dipendente with its own Tabella only for employees that
    ''' have at least one such record, and places them under Elenco.
    ''' </summary>
    Public Function CreaXml(ByVal Action As String, ByVal DipendentiDT As DataTable, ByVal inizio As Date, ByVal fine As Date) As String
        Dim xmlDoc As XmlDocument = New XmlDocument()
        Dim xmlDec As XmlDeclaration
        Dim xmlElem As XmlElement
        Dim newElem As XmlElement
        Dim testo As String
        Dim gConn As OleDb.OleDbConnection
        Dim ElencoMalattieDT As DataTable

        xmlDec = xmlDoc.CreateXmlDeclaration("1.0", "windows-1252", Nothing)
        newElem = xmlDoc.CreateElement("Report")
        xmlDoc.AppendChild(newElem)

        xmlElem = xmlDoc.CreateElement("Titolo")
        xmlDoc.DocumentElement.AppendChild(xmlElem)

        testo = "Stampa malattie comprese nel periodo: " & Format(inizio, "dd/MM/yyyy") & " - " & Format(fine, "dd/MM/yyyy")

        xmlElem.AppendChild(AddTesto(xmlDoc, "", "Testo", testo))

        newElem = xmlDoc.CreateElement("Elenco")
        xmlDoc.DocumentElement.AppendChild(newElem)

        ' The connection is opened once, before the loop. DbDataAdapter.Fill leaves an already
        ' open connection open, so each GetElencoMalattie call reuses it instead of opening and
        ' closing it for every employee. The Finally block closes it even when a query throws.
        gConn = MainMdiForm.DIPENDENTITableAdapter.Connection

        Try

            gConn.Open()

            If Not DipendentiDT.Equals(Nothing) Then
                Dim colore As String = "black"
                For Each row As DataRow In DipendentiDT.Rows
                    ' row(0) is passed as the employee id. The result columns are indexed as
                    ' listed in GetElencoMalattie.
                    ElencoMalattieDT = GetElencoMalattie(row(0), inizio, fine, gConn)


                    ' Employees with no absences in the period produce no output at all, not an
                    ' empty table.
                    If ElencoMalattieDT.Rows.Count > 0 Then

                        xmlElem = xmlDoc.CreateElement("Dipendente")
                        xmlDoc.DocumentElement.AppendChild(xmlElem)
                        xmlElem.AppendChild(AddTesto(xmlDoc, "", "Matricola", row.Item(1).ToString))
                        xmlElem.AppendChild(AddTesto(xmlDoc, "", "Cognome", row.Item(2).ToString))
                        xmlElem.AppendChild(AddTesto(xmlDoc, "", "Nome", row.Item(3).ToString))
                        xmlElem.AppendChild(AddTesto(xmlDoc, "", "Sesso", row.Item(4).ToString))
                        xmlElem.AppendChild(AddTesto(xmlDoc, "", "Qualifica", row.Item(6).ToString))
                        xmlElem.AppendChild(AddTesto(xmlDoc, "", "Assunzione", Format(row.Item(5), "dd/MM/yyyy")))

                        newElem.AppendChild(xmlElem)

                        Dim xmlTable As XmlElement
                        Dim xmlRow As XmlElement
                        'TABELLA MALATTIE
                        xmlTable = xmlDoc.CreateElement("Tabella")
                        ' Colonne must equal the sum of the Span values in every Riga. Here the
                        ' first header row is 4 + 5 = 9, and the second header row has nine cells
                        ' of span 1.
                        xmlTable.SetAttribute("Colonne", "9")

                        xmlRow = xmlDoc.CreateElement("Riga")
                        xmlRow.SetAttribute("Testata", "N")
                        xmlRow.AppendChild(AddColonna(xmlDoc, "#e0e0e0", "4", "Assenze", colore))
                        xmlRow.AppendChild(AddColonna(xmlDoc, "#e0e0e0", "5", "Pagamenti (in giorni)", colore))
                        xmlTable.AppendChild(xmlRow)

                        xmlRow = xmlDoc.CreateElement("Riga")
                        xmlRow.SetAttribute("Testata", "N")
                        xmlRow.AppendChild(AddColonna(xmlDoc, "#eaeaea", "1", "Inizio", colore))
                        xmlRow.AppendChild(AddColonna(xmlDoc, "#eaeaea", "1", "Fine", colore))
                        xmlRow.AppendChild(AddColonna(xmlDoc, "#eaeaea", "1", "Durata", colore))
                        xmlRow.AppendChild(AddColonna(xmlDoc, "#eaeaea", "1", "Tipologia", colore))
                        xmlRow.AppendChild(AddColonna(xmlDoc, "#eaeaea", "1", "Bonus Osp.", colore))
                        xmlRow.AppendChild(AddColonna(xmlDoc, "#eaeaea", "1", "100%", colore))
                        xmlRow.AppendChild(AddColonna(xmlDoc, "#eaeaea", "1", "80%", colore))
                        xmlRow.AppendChild(AddColonna(xmlDoc, "#eaeaea", "1", "66%", colore))
                        xmlRow.AppendChild(AddColonna(xmlDoc, "#eaeaea", "1", "50%", colore))
                        xmlTable.AppendChild(xmlRow)

                        ' Each data row also totals 9. It starts with three cells of span 1
                        ' (start, end, duration), then one of three tails: a single span-6
                        ' description, or a code cell plus one span-5 blank, or a code cell plus
                        ' five payment cells.
                        For Each rowMalattia As DataRow In ElencoMalattieDT.Rows
                            xmlRow = xmlDoc.CreateElement("Riga")
                            xmlRow.SetAttribute("Testata", "N")
                            xmlRow.AppendChild(AddColonna(xmlDoc, "#ffffff", "1", Format(rowMalattia(0), "dd/MM/yyyy"), colore))
                            xmlRow.AppendChild(AddColonna(xmlDoc, "#ffffff", "1", Format(rowMalattia(1), "dd/MM/yyyy"), colore))
                            xmlRow.AppendChild(AddColonna(xmlDoc, "#ffffff", "1", rowMalattia(2), colore))
                            ' Type code "A" is matched after ToUpper, so "a" also takes this
                            ' branch. Such rows show the TipoAssenza description (column 4) across
                            ' the six remaining columns instead of payment figures.
                            If rowMalattia(3).ToUpper.Equals("A") Then
                                xmlRow.AppendChild(AddColonna(xmlDoc, "#ffffff", "6", rowMalattia(4), colore))
                            Else
                                xmlRow.AppendChild(AddColonna(xmlDoc, "#ffffff", "1", rowMalattia(3), colore))
                                ' A row with all six payment columns (5 to 10) at zero and a start
                                ' year up to 2013 gets one empty span-5 cell instead of five
                                ' zeros. For example, a 2012 record with no payments shows a
                                ' blank. A 2014 record with the same zeros shows "0" in each
                                ' column.
                                If rowMalattia(5) = 0 And rowMalattia(6) = 0 And rowMalattia(7) = 0 And rowMalattia(8) = 0 And rowMalattia(9) = 0 And rowMalattia(10) = 0 And Year(rowMalattia(0)) <= 2013 Then
                                    xmlRow.AppendChild(AddColonna(xmlDoc, "#ffffff", "5", "", colore))
                                Else
                                    ' Columns 5 and 6 are added as numbers before AddColonna
                                    ' converts the sum to text. For example, 2 and 3 print as "5",
                                    ' not "23".
                                    xmlRow.AppendChild(AddColonna(xmlDoc, "#ffffff", "1", rowMalattia(5) + rowMalattia(6), colore))
                                    xmlRow.AppendChild(AddColonna(xmlDoc, "#ffffff", "1", rowMalattia(7), colore))
                                    xmlRow.AppendChild(AddColonna(xmlDoc, "#ffffff", "1", rowMalattia(8), colore))
                                    xmlRow.AppendChild(AddColonna(xmlDoc, "#ffffff", "1", rowMalattia(9), colore))
                                    xmlRow.AppendChild(AddColonna(xmlDoc, "#ffffff", "1", rowMalattia(10), colore))
                                End If
                            End If

                            xmlTable.AppendChild(xmlRow)
                        Next
                        xmlElem.AppendChild(xmlTable)

                    End If

                Next
            End If

            xmlDoc.InsertBefore(xmlDec, xmlDoc.DocumentElement)
        Catch ex As Exception
            ' Rethrows the original exception unchanged. The only reason for this block is the
            ' Finally that follows.
            Throw
        Finally
            If gConn.State = ConnectionState.Open Then
                gConn.Close()
            End If

        End Try


        Return xmlDoc.InnerXml

    End Function

    ''' <summary>
    ''' Report for one employee, titled by Action ("RIEPILOGO" or "TRATTAMENTO"; any other value
    ''' gives an empty title). Absences are fetched by idDipendente from the hire date in
    ''' DipendentiDT up to fine. A running "Eventi cum." total is computed that restarts after a gap
    ''' of 62 days or more. The table is placed directly under Riepilogo.
    ''' </summary>
    Public Function CreaXml(ByVal Action As String, ByVal DipendentiDT As DataTable, ByVal idDipendente As Integer, ByVal fine As Date) As String
        Dim xmlDoc As XmlDocument = New XmlDocument()
        Dim xmlDec As XmlDeclaration
        Dim xmlElem As XmlElement
        Dim newElem As XmlElement
        Dim testo As String
        Dim inizio As Date
        Dim ElencoMalattieDT As DataTable
        Dim colore As String
        Dim giorni_cumulati As Integer
        Dim gConn As OleDb.OleDbConnection
        Dim dataFineMalattiaPrecedente As Date

        xmlDec = xmlDoc.CreateXmlDeclaration("1.0", "windows-1252", Nothing)
        newElem = xmlDoc.CreateElement("Report")
        xmlDoc.AppendChild(newElem)

        xmlElem = xmlDoc.CreateElement("Titolo")
        xmlDoc.DocumentElement.AppendChild(xmlElem)

        testo = ""
        If Action.Equals("RIEPILOGO") Then
            testo = "Elenco completo eventi per dipendente"
        End If

        If Action.Equals("TRATTAMENTO") Then
            testo = "Trattamento ultimo evento per dipendente"
        End If

        xmlElem.AppendChild(AddTesto(xmlDoc, "", "Testo", testo))

        newElem = xmlDoc.CreateElement("Riepilogo")
        xmlDoc.DocumentElement.AppendChild(newElem)


        If Not DipendentiDT.Equals(Nothing) Then
            ' A single Dipendente element is created outside the loop. If DipendentiDT had several
            ' rows, all their fields would be appended into that same element, one set after
            ' another.
            xmlElem = xmlDoc.CreateElement("Dipendente")

            For Each row As DataRow In DipendentiDT.Rows
                xmlDoc.DocumentElement.AppendChild(xmlElem)

                xmlElem.AppendChild(AddTesto(xmlDoc, "", "Matricola", row.Item(1).ToString))
                xmlElem.AppendChild(AddTesto(xmlDoc, "", "Cognome", row.Item(2).ToString))
                xmlElem.AppendChild(AddTesto(xmlDoc, "", "Nome", row.Item(3).ToString))
                xmlElem.AppendChild(AddTesto(xmlDoc, "", "Sesso", row.Item(4).ToString))
                xmlElem.AppendChild(AddTesto(xmlDoc, "", "Qualifica", row.Item(6).ToString))
                xmlElem.AppendChild(AddTesto(xmlDoc, "", "Assunzione", Format(row.Item(5), "dd/MM/yyyy")))

                ' The hire date of the last row read becomes the query's lower bound. With no
                ' rows, inizio keeps the default Date value.
                inizio = row.Item(5)

            Next

            newElem.AppendChild(xmlElem)
        End If

        ' The connection is not opened here, so Fill opens and closes it itself for this single
        ' query.
        gConn = MainMdiForm.DIPENDENTITableAdapter.Connection
        ElencoMalattieDT = GetElencoMalattie(idDipendente, inizio, fine, gConn)
        colore = "black"
        giorni_cumulati = 0

        Dim xmlTable As XmlElement
        Dim xmlRow As XmlElement
        'TABELLA MALATTIE
        xmlTable = xmlDoc.CreateElement("Tabella")
        ' Ten columns: the header is 5 + 5. Each data row has four span-1 cells, then either a
        ' span-6 description or a code cell plus five more columns (one span-5 blank or five
        ' payment cells).
        xmlTable.SetAttribute("Colonne", "10")

        xmlRow = xmlDoc.CreateElement("Riga")
        xmlRow.SetAttribute("Testata", "N")
        xmlRow.AppendChild(AddColonna(xmlDoc, "#e0e0e0", "5", "Assenze", colore))
        xmlRow.AppendChild(AddColonna(xmlDoc, "#e0e0e0", "5", "Pagamenti (in giorni)", colore))
        xmlTable.AppendChild(xmlRow)

        xmlRow = xmlDoc.CreateElement("Riga")
        xmlRow.SetAttribute("Testata", "N")
        xmlRow.AppendChild(AddColonna(xmlDoc, "#eaeaea", "1", "Inizio", colore))
        xmlRow.AppendChild(AddColonna(xmlDoc, "#eaeaea", "1", "Fine", colore))
        xmlRow.AppendChild(AddColonna(xmlDoc, "#eaeaea", "1", "Durata", colore))
        xmlRow.AppendChild(AddColonna(xmlDoc, "#eaeaea", "1", "Eventi cum.", colore))
        xmlRow.AppendChild(AddColonna(xmlDoc, "#eaeaea", "1", "Tipologia", colore))
        xmlRow.AppendChild(AddColonna(xmlDoc, "#eaeaea", "1", "Bonus", colore))
        xmlRow.AppendChild(AddColonna(xmlDoc, "#eaeaea", "1", "100%", colore))
        xmlRow.AppendChild(AddColonna(xmlDoc, "#eaeaea", "1", "80%", colore))
        xmlRow.AppendChild(AddColonna(xmlDoc, "#eaeaea", "1", "66%", colore))
        xmlRow.AppendChild(AddColonna(xmlDoc, "#eaeaea", "1", "50%", colore))
        xmlTable.AppendChild(xmlRow)

        For Each rowMalattia As DataRow In ElencoMalattieDT.Rows
            ' An unassigned Date equals Nothing (the default date). This branch runs until a
            ' record whose code is not "A" has been seen. So leading "A" records each replace the
            ' total instead of adding to it.
            If dataFineMalattiaPrecedente = Nothing Then '' prima Malattia

                If Not rowMalattia(3).ToString.Equals("A") Then
                    dataFineMalattiaPrecedente = rowMalattia(1)
                End If
                ' The running total counts only the paid-day columns 7 to 10. Bonus columns 5 and
                ' 6 are not included.
                giorni_cumulati = rowMalattia(7) + rowMalattia(8) + rowMalattia(9) + rowMalattia(10)
            Else
                ' The total restarts when this record starts at least 62 days after the end of the
                ' previous non-"A" record. For example, a previous end of 10/03/2014 plus 62 days
                ' gives 11/05/2014. A start on 11/05 restarts the total, while a start on 10/05
                ' adds to it.
                If dataFineMalattiaPrecedente.AddDays(62) <= rowMalattia(0) Or Year(rowMalattia(0)) < 2013 Then
                    giorni_cumulati = rowMalattia(7) + rowMalattia(8) + rowMalattia(9) + rowMalattia(10)
                Else
                    giorni_cumulati = giorni_cumulati + (rowMalattia(7) + rowMalattia(8) + rowMalattia(9) + rowMalattia(10))
                End If

                If Not rowMalattia(3).ToString.Equals("A") Then
                    dataFineMalattiaPrecedente = rowMalattia(1)
                End If

            End If

            ' Records starting before 2013 always end with a total of 0. They still update
            ' dataFineMalattiaPrecedente, so they can influence whether the next record
            ' accumulates.
            If Year(rowMalattia(0)) < 2013 Then giorni_cumulati = 0

            xmlRow = xmlDoc.CreateElement("Riga")
            xmlRow.SetAttribute("Testata", "N")

            ' Column 12 (FlagPenalizzazione) equal to "S" turns the whole row red, but only for
            ' records starting in 2013 or later.
            If rowMalattia(12).Equals("S") And Year(rowMalattia(0)) >= 2013 Then
                colore = "red"
            Else
                colore = "black"
            End If

            xmlRow.AppendChild(AddColonna(xmlDoc, "#ffffff", "1", Format(rowMalattia(0), "dd/MM/yyyy"), colore))
            xmlRow.AppendChild(AddColonna(xmlDoc, "#ffffff", "1", Format(rowMalattia(1), "dd/MM/yyyy"), colore))
            xmlRow.AppendChild(AddColonna(xmlDoc, "#ffffff", "1", rowMalattia(2), colore))
            ' The cumulative cell is left blank for pre-2013 or "A" records, but it is still
            ' emitted so that the row keeps its ten columns.
            If Year(rowMalattia(0)) < 2013 Or rowMalattia(3).ToString.Equals("A") Then
                xmlRow.AppendChild(AddColonna(xmlDoc, "#ffffff", "1", "", colore))
            Else
                xmlRow.AppendChild(AddColonna(xmlDoc, "#ffffff", "1", giorni_cumulati, colore))
            End If

            If rowMalattia(3).ToUpper.Equals("A") Then
                xmlRow.AppendChild(AddColonna(xmlDoc, "#ffffff", "6", rowMalattia(4), colore))
            Else
                xmlRow.AppendChild(AddColonna(xmlDoc, "#ffffff", "1", rowMalattia(3), colore))
                If rowMalattia(5) = 0 And rowMalattia(6) = 0 And rowMalattia(7) = 0 And rowMalattia(8) = 0 And rowMalattia(9) = 0 And rowMalattia(10) = 0 And Year(rowMalattia(0)) <= 2013 Then
                    xmlRow.AppendChild(AddColonna(xmlDoc, "#ffffff", "5", "", colore))
                Else
                    xmlRow.AppendChild(AddColonna(xmlDoc, "#ffffff", "1", rowMalattia(5) + rowMalattia(6), colore))
                    xmlRow.AppendChild(AddColonna(xmlDoc, "#ffffff", "1", rowMalattia(7), colore))
                    xmlRow.AppendChild(AddColonna(xmlDoc, "#ffffff", "1", rowMalattia(8), colore))
                    xmlRow.AppendChild(AddColonna(xmlDoc, "#ffffff", "1", rowMalattia(9), colore))
                    xmlRow.AppendChild(AddColonna(xmlDoc, "#ffffff", "1", rowMalattia(10), colore))
                End If
            End If
            xmlTable.AppendChild(xmlRow)

        Next

        ' The table goes under Riepilogo next to the Dipendente element, not inside it as in the
        ' date-range overload.
        newElem.AppendChild(xmlTable)
        xmlDoc.InsertBefore(xmlDec, xmlDoc.DocumentElement)

        Return xmlDoc.InnerXml

    End Function


    ''' <summary>
    ''' Creates an element named by tag that contains testo as a text node. An ID attribute is added
    ''' only for a non-empty id, and each call in this file passes "". Color is always set,
    ''' defaulting to "black" when forecolor is empty.
    ''' </summary>
    Private Function AddTesto(ByVal xmlDoc As XmlDocument, ByVal id As String, ByVal tag As String, ByVal testo As String, Optional ByVal forecolor As String = "") As XmlElement
        Dim xmlElem As XmlElement
        Dim textElem As XmlText

        xmlElem = xmlDoc.CreateElement(tag)

        If Not id.Equals("") Then
            xmlElem.SetAttribute("ID", id)
        End If

        If forecolor.Equals("") Then
            xmlElem.SetAttribute("Color", "black")
        Else
            xmlElem.SetAttribute("Color", forecolor)
        End If


        textElem = xmlDoc.CreateTextNode(testo)
        xmlElem.AppendChild(textElem)

        Return xmlElem
    End Function

    ''' <summary>
    ''' Builds one table cell. The background colour goes in Grigia, the column span as text goes in
    ''' Span, and the text colour goes in Color, with the content in a nested Testo element. Callers
    ''' also pass numbers and DataRow values as testo, which are converted to String implicitly.
    ''' </summary>
    Private Function AddColonna(ByVal xmlDoc As XmlDocument, ByVal grigia As String, ByVal span As String, ByVal testo As String, ByVal forecolor As String) As XmlElement
        Dim xmlElem1 As XmlElement
        Dim xmlElem2 As XmlElement
        Dim textElem As XmlText

        xmlElem1 = xmlDoc.CreateElement("Colonna")
        xmlElem1.SetAttribute("Grigia", grigia)
        xmlElem1.SetAttribute("Span", span)
        xmlElem1.SetAttribute("Color", forecolor)

        xmlElem2 = xmlDoc.CreateElement("Testo")

        textElem = xmlDoc.CreateTextNode(testo)
        xmlElem2.AppendChild(textElem)

        xmlElem1.AppendChild(xmlElem2)

        Return xmlElem1

    End Function

    ''' <summary>
    ''' Report of the job-retention position for one employee. It writes header fields, a
    ''' Trattamento block whose texts compare comporto.DurataTotaleAssenze with
    ''' comporto.GiorniComporto, and a table built from ElencoAssenze. With "TRATTAMENTO" only
    ''' absences flagged IsUltimoEvento are listed. With "RIEPILOGO_TRATTAMENTO" all absences are
    ''' listed, and those flagged are highlighted.
    ''' </summary>
    Public Function CreaXml(ByVal Action As String, ByVal DipendentiDT As DataTable, ByVal ElencoAssenze As List(Of AssenzaDTO), ByVal comporto As ComportoClass) As String
        Dim xmlDoc As XmlDocument = New XmlDocument()
        Dim xmlDec As XmlDeclaration
        Dim xmlElem As XmlElement
        Dim newElem As XmlElement
        Dim testo As String

        xmlDec = xmlDoc.CreateXmlDeclaration("1.0", "windows-1252", Nothing)
        newElem = xmlDoc.CreateElement("Report")
        xmlDoc.AppendChild(newElem)

        xmlElem = xmlDoc.CreateElement("Titolo")
        xmlDoc.DocumentElement.AppendChild(xmlElem)

        testo = ""
        If Action.Equals("RIEPILOGO_TRATTAMENTO") Then
            testo = "Trattamento ultimo evento per dipendente e riepilogo"
        End If

        If Action.Equals("TRATTAMENTO") Then
            testo = "Trattamento ultimo evento per dipendente"
        End If

        xmlElem.AppendChild(AddTesto(xmlDoc, "", "Testo", testo))

        newElem = xmlDoc.CreateElement("Riepilogo")
        xmlDoc.DocumentElement.AppendChild(newElem)

        If Not DipendentiDT.Equals(Nothing) Then
            xmlElem = xmlDoc.CreateElement("Dipendente")

            For Each row As DataRow In DipendentiDT.Rows
                xmlDoc.DocumentElement.AppendChild(xmlElem)

                xmlElem.AppendChild(AddTesto(xmlDoc, "", "Matricola", row.Item(1).ToString))
                xmlElem.AppendChild(AddTesto(xmlDoc, "", "Cognome", row.Item(2).ToString))
                xmlElem.AppendChild(AddTesto(xmlDoc, "", "Nome", row.Item(3).ToString))
                xmlElem.AppendChild(AddTesto(xmlDoc, "", "Sesso", row.Item(4).ToString))
                xmlElem.AppendChild(AddTesto(xmlDoc, "", "Qualifica", row.Item(6).ToString))
                xmlElem.AppendChild(AddTesto(xmlDoc, "", "Assunzione", Format(row.Item(5), "dd/MM/yyyy")))

            Next
            newElem.AppendChild(xmlElem)
        End If

        'TRATTAMENTO'
        xmlElem = xmlDoc.CreateElement("Trattamento")
        ' The same comparison is made again below to choose the texts, so the red Color on
        ' Trattamento and the red Testo2 always appear together.
        If comporto.DurataTotaleAssenze > comporto.GiorniComporto Then
            xmlElem.SetAttribute("Color", "red")
        End If
        xmlDoc.DocumentElement.AppendChild(xmlElem)

        'Test1'
        xmlElem.AppendChild(AddTesto(xmlDoc, "", "Testo1", "GIORNI SPETTANTI PER LA CONSERVAZIONE DEL POSTO DI LAVORO: " & CStr(comporto.GiorniComporto)))
        ' For example, with GiorniComporto 180 and DurataTotaleAssenze 200, Testo4 reports an
        ' excess of 20 days. With 150 absence days it reports a remainder of 30. When both are
        ' equal, the non-exceeded branch runs and reports 0.
        If comporto.DurataTotaleAssenze > comporto.GiorniComporto Then
            'Test2'
            xmlElem.AppendChild(AddTesto(xmlDoc, "", "Testo2", "IL DIPENDENTE NON HA PIU' DIRITTO ALLA CONSERVAZIONE DEL POSTO DI LAVORO.", "red"))
            'Test3'
            xmlElem.AppendChild(AddTesto(xmlDoc, "", "Testo3", "IL PERIODO DI CONSERVAZIONE DEL POSTO DI LAVORO"))
            'Test4'
            xmlElem.AppendChild(AddTesto(xmlDoc, "", "Testo4", "E' STATO SUPERATO DI GIORNI " & CStr(comporto.DurataTotaleAssenze - comporto.GiorniComporto)))
        Else
            'Test2'
            xmlElem.AppendChild(AddTesto(xmlDoc, "", "Testo2", "IL DIPENDENTE HA DIRITTO ALLA CONSERVAZIONE DEL POSTO DI LAVORO."))
            'Test3'
            xmlElem.AppendChild(AddTesto(xmlDoc, "", "Testo3", "PERIODO RESIDUO (INDICATIVO) DI CONSERVAZIONE DEL POSTO DI LAVORO"))
            'Test4'
            xmlElem.AppendChild(AddTesto(xmlDoc, "", "Testo4", "ALLA DATA FINALE DELL' ULTIMA CERTIFICAZIONE: GIORNI " & CStr(comporto.GiorniComporto - comporto.DurataTotaleAssenze) & "."))
        End If
        'Test5'
        If Action.Equals("RIEPILOGO_TRATTAMENTO") Then
            xmlElem.AppendChild(AddTesto(xmlDoc, "", "Testo5", "TITOLI DI PAGAMENTO DELLE MALATTIE CHE COMPONGONO L'ULTIMO EVENTO MORBOSO (evidenziati nella griglia)"))
        Else
            xmlElem.AppendChild(AddTesto(xmlDoc, "", "Testo5", "TITOLI DI PAGAMENTO DELLE MALATTIE CHE COMPONGONO L'ULTIMO EVENTO MORBOSO"))
        End If
        'Test6'
        xmlElem.AppendChild(AddTesto(xmlDoc, "", "Testo6", "(Il pagamento va considerato in acconto se l'evento si prolunga):"))
        'Test7'
        If comporto.UltimaAssenzaDiTreMesi And comporto.TipoComporto.Equals("B") Then
            xmlElem.AppendChild(AddTesto(xmlDoc, "", "Testo7", "Evento in corso superiore a tre mesi: il suo proseguimento determinerà l'accesso al comporto prolungato al superamento del comporto breve"))
        Else
            ' An empty Testo7 is still written, so Testo1 to Testo7 are present in every output of
            ' this overload.
            xmlElem.AppendChild(AddTesto(xmlDoc, "", "Testo7", ""))
        End If
        newElem.AppendChild(xmlElem)

        If Not ElencoAssenze.Equals(Nothing) Then
            Dim colore As String = "black"
            Dim giorni_cumulati As Integer = 0

            Dim xmlTable As XmlElement
            Dim xmlRow As XmlElement

            'TABELLA MALATTIE
            xmlTable = xmlDoc.CreateElement("Tabella")
            xmlTable.SetAttribute("Colonne", "10")

            ' The extra heading row is added only when the list is not empty and its first entry
            ' is IsAssenzaDivisa.
            If ElencoAssenze.Count > 0 Then
                If ElencoAssenze(0).IsAssenzaDivisa Then
                    xmlRow = xmlDoc.CreateElement("Riga")
                    xmlRow.SetAttribute("Testata", "N")

                    ' Days are counted inclusively. For example, DataInizioEffettiva 01/03 and
                    ' DataFine 10/03 differ by 9 days, which shows as 10. DataFine is passed an
                    ' empty format string, so it uses Format's default date rendering, not
                    ' dd/MM/yyyy.
                    xmlRow.AppendChild(AddColonna(xmlDoc, "#d0d0d0", "10", "Durata effettiva della prima assenza: dal " & Format(ElencoAssenze(0).DataInizioEffettiva, "dd/MM/yyyy") & " al " & Format(ElencoAssenze(0).DataFine, "") & " (" & CStr((ElencoAssenze(0).DataFine.Subtract(ElencoAssenze(0).DataInizioEffettiva).Days + 1)) & " giorni)", colore))
                    xmlTable.AppendChild(xmlRow)
                End If
            End If

            xmlRow = xmlDoc.CreateElement("Riga")
            xmlRow.SetAttribute("Testata", "N")
            xmlRow.AppendChild(AddColonna(xmlDoc, "#e0e0e0", "5", "Assenze", colore))
            xmlRow.AppendChild(AddColonna(xmlDoc, "#e0e0e0", "5", "Pagamenti (in giorni)", colore))
            xmlTable.AppendChild(xmlRow)

            xmlRow = xmlDoc.CreateElement("Riga")
            xmlRow.SetAttribute("Testata", "N")
            xmlRow.AppendChild(AddColonna(xmlDoc, "#eaeaea", "1", "Inizio", colore))
            xmlRow.AppendChild(AddColonna(xmlDoc, "#eaeaea", "1", "Fine", colore))
            xmlRow.AppendChild(AddColonna(xmlDoc, "#eaeaea", "1", "Durata", colore))
            xmlRow.AppendChild(AddColonna(xmlDoc, "#eaeaea", "1", "Eventi cum.", colore))
            xmlRow.AppendChild(AddColonna(xmlDoc, "#eaeaea", "1", "Tipologia", colore))
            xmlRow.AppendChild(AddColonna(xmlDoc, "#eaeaea", "1", "Bonus", colore))
            xmlRow.AppendChild(AddColonna(xmlDoc, "#eaeaea", "1", "100%", colore))
            xmlRow.AppendChild(AddColonna(xmlDoc, "#eaeaea", "1", "80%", colore))
            xmlRow.AppendChild(AddColonna(xmlDoc, "#eaeaea", "1", "66%", colore))
            xmlRow.AppendChild(AddColonna(xmlDoc, "#eaeaea", "1", "50%", colore))
            xmlTable.AppendChild(xmlRow)

            Dim dataFineMalattiaPrecedente As Date

            ' The running total is computed for every absence, including those not printed below.
            ' This way the "Eventi cum." value of a listed last-event row includes the earlier
            ' absences.
            For Each ass As AssenzaDTO In ElencoAssenze
                If dataFineMalattiaPrecedente = Nothing Then '' prima Malattia

                    If Not ass.CodTipoAssenza.Equals("A") Then
                        dataFineMalattiaPrecedente = ass.DataFine
                    End If
                    ' The first counted record also adds the DTO's own GiorniCumulati to its paid
                    ' days, so the total can start above zero.
                    giorni_cumulati = ass.GiorniCumulati + ass.GiorniPagati_100 + ass.GiorniPagati_80 + ass.GiorniPagati_66 + ass.GiorniPagati_50

                Else
                    ' This uses the same 62-day restart rule as the single-employee overload. Here
                    ' there is no year test in the condition; pre-2013 records are zeroed just
                    ' after.
                    If dataFineMalattiaPrecedente.AddDays(62) <= ass.DataInizio Then
                        giorni_cumulati = ass.GiorniPagati_100 + ass.GiorniPagati_80 + ass.GiorniPagati_66 + ass.GiorniPagati_50
                    Else
                        giorni_cumulati = giorni_cumulati + (ass.GiorniPagati_100 + ass.GiorniPagati_80 + ass.GiorniPagati_66 + ass.GiorniPagati_50)
                    End If
                    If Not ass.CodTipoAssenza.Equals("A") Then
                        dataFineMalattiaPrecedente = ass.DataFine
                    End If
                End If

                If Year(ass.DataInizio) < 2013 Then
                    giorni_cumulati = 0
                End If

                ' Any Action other than "TRATTAMENTO" or "RIEPILOGO_TRATTAMENTO" produces the
                ' header rows but no data rows.
                If (ass.IsUltimoEvento And Action.Equals("TRATTAMENTO")) Or (Action.Equals("RIEPILOGO_TRATTAMENTO")) Then
                    Dim colorebg As String
                    ' Yellow background marks the last-event rows only in the summary mode. In
                    ' "TRATTAMENTO" mode every listed row is already a last-event row, so all rows
                    ' stay white.
                    If Action.Equals("RIEPILOGO_TRATTAMENTO") Then
                        If ass.IsUltimoEvento Then
                            colorebg = "#ffff00"
                        Else
                            colorebg = "#ffffff"
                        End If
                    Else
                        colorebg = "#ffffff"
                    End If

                    If ass.IsPenalizzazione And Year(ass.DataInizio) >= 2013 Then
                        colore = "red"
                    Else
                        colore = "black"
                    End If

                    xmlRow = xmlDoc.CreateElement("Riga")
                    xmlRow.SetAttribute("Testata", "N")

                    xmlRow.AppendChild(AddColonna(xmlDoc, colorebg, "1", Format(ass.DataInizio, "dd/MM/yyyy"), colore))
                    xmlRow.AppendChild(AddColonna(xmlDoc, colorebg, "1", Format(ass.DataFine, "dd/MM/yyyy"), colore))
                    ' Durata comes from the DTO rather than from the dates, and it is converted to
                    ' text by AddColonna.
                    xmlRow.AppendChild(AddColonna(xmlDoc, colorebg, "1", ass.Durata, colore))

                    If Year(ass.DataInizio) < 2013 Or ass.CodTipoAssenza.Equals("A") Then
                        xmlRow.AppendChild(AddColonna(xmlDoc, colorebg, "1", "", colore))
                    Else
                        xmlRow.AppendChild(AddColonna(xmlDoc, colorebg, "1", giorni_cumulati, colore))
                    End If

                    If ass.CodTipoAssenza.ToUpper.Equals("A") Then
                        xmlRow.AppendChild(AddColonna(xmlDoc, colorebg, "6", ass.TipoAssenza, colore))
                    Else
                        xmlRow.AppendChild(AddColonna(xmlDoc, colorebg, "1", ass.CodTipoAssenza, colore))
                        ' This is the same blank rule as the date-range overload: all six payment
                        ' fields at zero and a start year up to 2013 give one empty span-5 cell.
                        If ass.GiorniPagatiBonusOspedale = 0 And ass.GiorniPagatiBonusMalattia = 0 And ass.GiorniPagati_100 = 0 And ass.GiorniPagati_80 = 0 And ass.GiorniPagati_66 = 0 And ass.GiorniPagati_50 = 0 And Year(ass.DataInizio) <= 2013 Then
                            xmlRow.AppendChild(AddColonna(xmlDoc, colorebg, "5", "", colore))
                        Else
                            xmlRow.AppendChild(AddColonna(xmlDoc, colorebg, "1", ass.GiorniPagatiBonusOspedale + ass.GiorniPagatiBonusMalattia, colore))
                            xmlRow.AppendChild(AddColonna(xmlDoc, colorebg, "1", ass.GiorniPagati_100, colore))
                            xmlRow.AppendChild(AddColonna(xmlDoc, colorebg, "1", ass.GiorniPagati_80, colore))
                            xmlRow.AppendChild(AddColonna(xmlDoc, colorebg, "1", ass.GiorniPagati_66, colore))
                            xmlRow.AppendChild(AddColonna(xmlDoc, colorebg, "1", ass.GiorniPagati_50, colore))
                        End If
                    End If

                    xmlTable.AppendChild(xmlRow)
                End If
            Next
            ' The table is appended even if no row passed the filter, so the output always has its
            ' header rows.
            newElem.AppendChild(xmlTable)
        End If

        xmlDoc.InsertBefore(xmlDec, xmlDoc.DocumentElement)

        Return xmlDoc.InnerXml

    End Function


    ''' <summary>
    ''' Returns the absence records of one employee that overlap the closed range inizio..fine,
    ''' joined to their type description. Calls fill dt through the adapter on gConn, which can be
    ''' open or closed when passed in.
    ''' </summary>
    Private Function GetElencoMalattie(ByVal idDipendente As Integer, ByVal inizio As Date, ByVal fine As Date, ByRef gConn As OleDb.OleDbConnection) As DataTable
        Dim gComm As OleDb.OleDbDataAdapter
        Dim strSql As String
        Dim dt As DataTable

        Try
            ' The SELECT order fixes the indices used by the callers: 0 DataInizio, 1 DataFine, 2
            ' Durata, 3 CodTipoAssenza, 4 TipoAssenza, 5 BonusOspedale, 6 BonusMalattia, 7-10
            ' Pagati_100/80/66/50, 11 Non_Pagati, 12 FlagPenalizzazione. Durata is inclusive, so a
            ' record from 1 to 3 March gives 3.
            strSql = "SELECT DataInizio,DataFine, DataFine-DataInizio+1 AS Durata,MALATTIE.CodTipoAssenza,TipoAssenza,BonusOspedale,BonusMalattia,Pagati_100,Pagati_80,Pagati_66,Pagati_50,Non_Pagati, FlagPenalizzazione FROM MALATTIE INNER JOIN TipoAssenza ON MALATTIE.CodTipoAssenza = TIPOASSENZA.CodTipoAssenza WHERE IdDipendente = ? AND DataFine >= ? AND DataInizio <= ?"

            gComm = New OleDb.OleDbDataAdapter(strSql, gConn)
            ' OleDb binds "?" placeholders by position, not by name, so these three Adds must stay
            ' in the order id, inizio (for DataFine >= ?), fine (for DataInizio <= ?). For
            ' example, with a range of 01/01 to 31/01, a record from 25/12 to 05/01 matches.
            gComm.SelectCommand.Parameters.Add("@IdDipendente", OleDb.OleDbType.Integer).Value = idDipendente
            ' .Date drops the time part, so a range bound such as 15/03 14:30 compares as midnight
            ' of 15/03.
            gComm.SelectCommand.Parameters.Add("@Inizio", OleDb.OleDbType.Date).Value = inizio.Date
            gComm.SelectCommand.Parameters.Add("@Fine", OleDb.OleDbType.Date).Value = fine.Date
            dt = New DataTable
            ' Fill opens and then closes gConn if it was closed, and leaves it open if the caller
            ' opened it.
            gComm.Fill(dt)

        Catch ex As Exception
            Throw
        End Try
        Return dt
    End Function

End Class
