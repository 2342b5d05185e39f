Imports System.IO
Imports System.Security.AccessControl

Public Class MainMdiForm

    ''' <summary>
    ''' Only assigned by ModMalattiaToolStripMenuItem_Click, which sets it to "RIEPILOGO" when
    ''' editing of the last event is refused; it is then available through the Action property.
    ''' </summary>
    Private m_action As String
    ''' <summary>
    ''' Employee id that the new-event, edit and delete commands pass to their child forms. The
    ''' commands that need a selected employee read GestioneDipendentiForm.IdDipendente instead.
    ''' </summary>
    Private m_id_dipendente As Int32
    ''' <summary>
    ''' Lets other code set the employee id that the menu commands below send on to
    ''' GestioneDipendentiForm and GestioneMalattieForm.
    ''' </summary>
    Property IdDipendente() As Int32
        Get
            Return m_id_dipendente
        End Get
        Set(ByVal Value As Int32)
            m_id_dipendente = Value
        End Set
    End Property
    Property Action() As String
        Get
            Return m_action
        End Get
        Set(ByVal Value As String)
            m_action = Value
        End Set
    End Property

    Private m_ChildFormNumber As Integer

    Private Sub OpenFile(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim OpenFileDialog As New OpenFileDialog
        OpenFileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OpenFileDialog.Filter = "File di testo (*.txt)|*.txt|Tutti i file (*.*)|*.*"
        If (OpenFileDialog.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK) Then
            Dim FileName As String = OpenFileDialog.FileName
        End If
    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim SaveFileDialog As New SaveFileDialog
        SaveFileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        SaveFileDialog.Filter = "File di testo (*.txt)|*.txt|Tutti i file (*.*)|*.*"

        If (SaveFileDialog.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK) Then
            Dim FileName As String = SaveFileDialog.FileName
        End If
    End Sub

    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' The layout handlers only rearrange the MDI children already open and do not change any form
    ''' state.
    ''' </summary>
    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub TileVerticalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub ArrangeIconsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub

    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Close all child forms of the parent.
        For Each ChildForm As Form In Me.MdiChildren
            ' Close raises each child's closing events, so a child can still cancel. The other
            ' handlers below call Dispose, which skips those events.
            ChildForm.Close()
        Next
    End Sub

    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Asks for the folder that holds the data to import and hands it to ImportForm through
    ''' MDBpath. The import runs modally, so the main window is blocked until ImportForm closes.
    ''' Cancelling the folder picker does nothing.
    ''' </summary>
    Private Sub ImportazioneDatiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim BrowseDialog As New FolderBrowserDialog
        BrowseDialog.Description = "Selezionare il percorso della vecchia procedura"
        BrowseDialog.RootFolder = Environment.SpecialFolder.MyComputer
        If BrowseDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim frmImport As New ImportForm
            frmImport.MDBpath = BrowseDialog.SelectedPath
            frmImport.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' The order matters. Permissions are widened first, so the database file can be written. Then
    ''' the schema is brought up to date before the adapter reads the DIPENDENTI table into the
    ''' dataset.
    ''' </summary>
    Private Sub MainMdiForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetPathPermissions()
        AlterTable()
        Me.DIPENDENTITableAdapter.Fill(Me.GestmalattieDataSet.DIPENDENTI)
    End Sub

    ''' <summary>
    ''' Adds the Pagati_80 and Pagati_66 integer columns to MALATTIE if it can, then sets any NULL
    ''' values in them to 0 so existing rows hold a number.
    ''' </summary>
    Private Sub AlterTable()
        Dim cmd As OleDb.OleDbCommand = Nothing
        ' Reuses the table adapter's own connection, so the schema change and the later Fill go to
        ' the same database.
        Dim cn As OleDb.OleDbConnection = Me.DIPENDENTITableAdapter.Connection
        Try
            ' The connection is opened only if it is closed, and the Finally block closes it
            ' again, so Fill later finds it in the state it had before.
            If cn.State = ConnectionState.Closed Then cn.Open()
            ' Each column has its own Try. If the first ALTER fails, for example because the
            ' column is already there, its UPDATE is skipped but the second column is still tried.
            ' Errors are dropped, so startup goes on either way.
            Try
                cmd = New OleDb.OleDbCommand("ALTER TABLE MALATTIE ADD COLUMN Pagati_80 int DEFAULT 0", cn)
                cmd.ExecuteNonQuery()
                ' The UPDATE runs only after its ALTER succeeded. It turns NULL into 0 in rows
                ' where the new column holds no value.
                cmd = New OleDb.OleDbCommand("UPDATE MALATTIE SET Pagati_80=0 WHERE Pagati_80 IS NULL", cn)
                cmd.ExecuteNonQuery()
            Catch ex As Exception

            End Try
            ' Same pattern as above for Pagati_66; it is independent of whether the Pagati_80
            ' block succeeded.
            Try
                cmd = New OleDb.OleDbCommand("ALTER TABLE MALATTIE ADD COLUMN Pagati_66 int DEFAULT 0", cn)
                cmd.ExecuteNonQuery()
                cmd = New OleDb.OleDbCommand("UPDATE MALATTIE SET Pagati_66=0 WHERE Pagati_66 IS NULL", cn)
                cmd.ExecuteNonQuery()
            Catch ex As Exception

            End Try
        Catch ex As Exception

        Finally
            ' Runs on success or failure, so the shared adapter connection is never left open
            ' after startup.
            If cn.State = ConnectionState.Open Then cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Grants the current Windows user Modify rights on the program folder and on gestmalattie.mdb
    ''' inside it. If any step fails, for example for lack of rights to change the ACL, the
    ''' exception is dropped and the later steps are skipped.
    ''' </summary>
    Private Sub SetPathPermissions()
        Try
            Dim Dir As New DirectoryInfo(Application.StartupPath)

            ' Retrieve the directory security
            Dim DirAC As DirectorySecurity = Dir.GetAccessControl()

            ' add a new rule that the user running the program can change the contents of the
            ' directory
            Dim Rule As New FileSystemAccessRule(Security.Principal.WindowsIdentity.GetCurrent().Name, _
 FileSystemRights.Modify, AccessControlType.Allow)

            ' AddAccessRule only changes the in-memory security object. Nothing reaches the disk
            ' until SetAccessControl is called below.
            DirAC.AddAccessRule(Rule)

            ' Set security on directory.
            Dir.SetAccessControl(DirAC)

            ' The database file gets its own rule as well. The rule added to the folder may not
            ' apply to a file that does not inherit from it.
            Dim fAC As FileSecurity
            fAC = File.GetAccessControl(Application.StartupPath & "\gestmalattie.mdb")
            fAC.AddAccessRule(New FileSystemAccessRule(Security.Principal.WindowsIdentity.GetCurrent().Name, FileSystemRights.Modify, AccessControlType.Allow))
            System.IO.File.SetAccessControl(Application.StartupPath & "\gestmalattie.mdb", fAC)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Computes a date in March or April of year Yr from the year alone. Worked example: for 2013
    ''' it returns 1 April 2013.
    ''' </summary>
    Private Function Pasquetta(ByVal Yr As Integer) As Date
        Dim Flag As Integer
        ' For Yr = 2013, Yr Mod 19 is 18, so Flag = 255 - 198 - 21 = 36. The smallest possible
        ' value is 36 and the largest 234, so Flag is never negative before the Mod.
        Flag = 255 - 11 * (Yr Mod 19) - 21
        ' Mod 30 plus 21 keeps Flag in the range 21 to 50. For 2013 this gives 6 + 21 = 27.
        Flag = ((Flag Mod 30) + 21)
        ' In VB, (Flag > 48) is -1 when true and 0 when false, so it removes a day only when Flag
        ' is 49 or 50. For 2013: 28 + 0 + 6 = 34, then (2013 + 503 + 27 + 0 + 1) Mod 7 = 2544 Mod
        ' 7 = 3. So 31 days are added to 1 March, which gives 1 April.
        Return DateSerial(Yr, 3, 1).AddDays(((1 + Flag) + (Flag > 48) + 6) - (((Yr + (Yr \ 4)) + Flag + (Flag > 48) + 1) Mod 7))
    End Function

    ''' <summary>
    ''' Opens the employee form for a new entry, filling the MDI area.
    ''' </summary>
    Private Sub InsDipendenteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsDipendenteToolStripMenuItem.Click
        ToolStripStatusLabel.Text = "Inserimento nuovo dipendente"
        ' Disposing the default instance makes the next reference through the form name build a
        ' new form. Each command therefore starts from a fresh child rather than one left over
        ' from an earlier command.
        GestioneDipendentiForm.Dispose()
        GestioneDipendentiForm.MdiParent = Me
        ' Size is set to the parent's client area before Dock = Fill, so the form already has the
        ' full size when it appears.
        GestioneDipendentiForm.Size = Me.ClientSize
        GestioneDipendentiForm.Dock = DockStyle.Fill
        GestioneDipendentiForm.Enabled = True
        ' Action, and IdDipendente where used, are set before Show, so they are already in place
        ' when the new form loads.
        GestioneDipendentiForm.Action = "NUOVO"
        GestioneDipendentiForm.Show()
    End Sub

    ''' <summary>
    ''' Locks the menu strip, and the tool strip only when it is visible.
    ''' </summary>
    Private Sub DisableMenu()
        Me.MenuStrip.Enabled = False
        If ToolStrip.Visible Then
            Me.ToolStrip.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Opens the employee form in "ELENCO" mode. Visible is set to False before Show, unlike the
    ''' insert command, which sets Enabled instead.
    ''' </summary>
    Private Sub ElencoDipendentiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ElencoDipendentiToolStripMenuItem.Click, ElencoDipendentiToolStripButton.Click
        ToolStripStatusLabel.Text = "Elenco dipendenti"
        GestioneDipendentiForm.Dispose()
        GestioneDipendentiForm.MdiParent = Me
        GestioneDipendentiForm.Size = Me.ClientSize
        GestioneDipendentiForm.Dock = DockStyle.Fill
        GestioneDipendentiForm.Visible = False
        GestioneDipendentiForm.Action = "ELENCO"
        GestioneDipendentiForm.Show()
    End Sub

    ''' <summary>
    ''' Needs a selected employee. If GestioneDipendentiForm holds an id above 0, that id is copied
    ''' into a fresh GestioneMalattieForm in "RIEPILOGO" mode.
    ''' </summary>
    Public Sub RiepilogoMalattieToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RiepilogoMalattieToolStripMenuItem.Click, RiepiloEventiToolStripButton.Click
        If GestioneDipendentiForm.IdDipendente > 0 Then
            GestioneMalattieForm.Dispose()
            GestioneMalattieForm.IdDipendente = GestioneDipendentiForm.IdDipendente
            ToolStripStatusLabel.Text = "Riepilogo eventi per dipendente"
            GestioneMalattieForm.MdiParent = Me
            GestioneMalattieForm.Size = Me.ClientSize
            GestioneMalattieForm.Dock = DockStyle.Fill
            GestioneMalattieForm.Visible = False
            GestioneMalattieForm.Action = "RIEPILOGO"
            GestioneMalattieForm.Show()
        Else
            ' With no id above 0, the employee list is opened instead, and the status bar asks the
            ' user to pick an employee before trying again.
            ToolStripStatusLabel.Text = "Selezione del dipendente"
            GestioneDipendentiForm.Dispose()
            GestioneDipendentiForm.MdiParent = Me
            GestioneDipendentiForm.Size = Me.ClientSize
            GestioneDipendentiForm.Dock = DockStyle.Fill
            GestioneDipendentiForm.Visible = False
            GestioneDipendentiForm.Action = "ELENCO"
            GestioneDipendentiForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the summary command, but it opens the event form in "TRATTAMENTO" mode and
    ''' falls back to the employee list when no employee is selected.
    ''' </summary>
    Private Sub TrattamentoUltimoEventoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GestioneDipendentiForm.IdDipendente > 0 Then
            GestioneMalattieForm.Dispose()
            GestioneMalattieForm.IdDipendente = GestioneDipendentiForm.IdDipendente
            ToolStripStatusLabel.Text = "Trattamento ultimo evento per dipendente"
            GestioneMalattieForm.MdiParent = Me
            GestioneMalattieForm.Size = Me.ClientSize
            GestioneMalattieForm.Dock = DockStyle.Fill
            GestioneMalattieForm.Visible = False
            GestioneMalattieForm.Action = "TRATTAMENTO"
            GestioneMalattieForm.Show()
        Else
            ToolStripStatusLabel.Text = "Selezione del dipendente"
            GestioneDipendentiForm.Dispose()
            GestioneDipendentiForm.MdiParent = Me
            GestioneDipendentiForm.Size = Me.ClientSize
            GestioneDipendentiForm.Dock = DockStyle.Fill
            GestioneDipendentiForm.Visible = False
            GestioneDipendentiForm.Action = "ELENCO"
            GestioneDipendentiForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Goes back to the start state. All children are disposed without closing events, then the
    ''' menu items and buttons that act on a single employee are turned off.
    ''' </summary>
    Private Sub PaginaPrincipaleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PaginaPrincipaleToolStripMenuItem.Click
        For Each ChildForm As Form In Me.MdiChildren
            ChildForm.Dispose()
        Next
        MalattieMenu.Enabled = False
        DipendentArchivioToolStripMenuItem.Enabled = False
        UltimoEventoERiepilogoToolStripMenuItem.Enabled = False
        RiepilogoEventiToolStripMenuItem.Enabled = False
        UltimoEventoToolStripMenuItem.Enabled = False
        NuovoEventoToolStripButton.Enabled = False
        RiepiloEventiToolStripButton.Enabled = False
        ' Only the period report and the personal-data report stay available from this state.
        MalattiePerPeriodoToolStripMenuItem.Enabled = True
        DatiAnagraficiDipendentiToolStripMenuItem.Enabled = True
        ToolStripStatusLabel.Text = ""
    End Sub

    ''' <summary>
    ''' Disposes every child first, then the main form itself.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        For Each ChildForm As Form In Me.MdiChildren
            ChildForm.Dispose()
        Next
        Me.Dispose()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Edit and delete of an employee both take the id from m_id_dipendente, not from
    ''' GestioneDipendentiForm. That field must therefore be set before these menu items are used.
    ''' </summary>
    Private Sub ModificaDatiAnagraficiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModificaDatiAnagraficiToolStripMenuItem.Click
        ToolStripStatusLabel.Text = "Modifica dei dati anagrafici del dipendente"
        GestioneDipendentiForm.Dispose()
        GestioneDipendentiForm.MdiParent = Me
        GestioneDipendentiForm.Size = Me.ClientSize
        GestioneDipendentiForm.Dock = DockStyle.Fill
        GestioneDipendentiForm.Enabled = True
        GestioneDipendentiForm.Action = "MODIFICA"
        GestioneDipendentiForm.IdDipendente = Me.m_id_dipendente
        GestioneDipendentiForm.Show()
    End Sub

    ''' <summary>
    ''' Same steps as the edit command, but it opens the form in "ELIMINA" mode for the employee in
    ''' m_id_dipendente.
    ''' </summary>
    Private Sub CancellazioneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancellazioneToolStripMenuItem.Click
        ToolStripStatusLabel.Text = "Cancellazione del dipendente"
        GestioneDipendentiForm.Dispose()
        GestioneDipendentiForm.MdiParent = Me
        GestioneDipendentiForm.Size = Me.ClientSize
        GestioneDipendentiForm.Dock = DockStyle.Fill
        GestioneDipendentiForm.Enabled = True
        GestioneDipendentiForm.Action = "ELIMINA"
        GestioneDipendentiForm.IdDipendente = Me.m_id_dipendente
        GestioneDipendentiForm.Show()
    End Sub

    ''' <summary>
    ''' Opens a fresh event form in "INS_NUOVA" mode for the employee in m_id_dipendente.
    ''' </summary>
    Private Sub NuovaMalattiaStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NuovaMalattiaStripMenuItem.Click, NuovoEventoToolStripButton.Click
        GestioneMalattieForm.Dispose()
        GestioneMalattieForm.IdDipendente = Me.m_id_dipendente
        ToolStripStatusLabel.Text = "Inserimento nuovo evento"
        GestioneMalattieForm.MdiParent = Me
        GestioneMalattieForm.Size = Me.ClientSize
        GestioneMalattieForm.Dock = DockStyle.Fill
        GestioneMalattieForm.Visible = False
        GestioneMalattieForm.Action = "INS_NUOVA"
        GestioneMalattieForm.Show()
    End Sub

    ''' <summary>
    ''' Identical to the new-event command except for the mode "INS_PREGRESSA". The status text is
    ''' the same for both.
    ''' </summary>
    Private Sub MalattiePregresseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MalattiePregresseToolStripMenuItem.Click

        GestioneMalattieForm.Dispose()
        GestioneMalattieForm.IdDipendente = Me.m_id_dipendente
        ToolStripStatusLabel.Text = "Inserimento nuovo evento"
        GestioneMalattieForm.MdiParent = Me
        GestioneMalattieForm.Size = Me.ClientSize
        GestioneMalattieForm.Dock = DockStyle.Fill
        GestioneMalattieForm.Visible = False
        GestioneMalattieForm.Action = "INS_PREGRESSA"
        GestioneMalattieForm.Show()
    End Sub

    ''' <summary>
    ''' Loads the employee's last absence and decides whether it may be edited.
    ''' </summary>
    Private Sub ModMalattiaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModMalattiaToolStripMenuItem.Click
        Dim malattieObject As New AssenzeClass
        Dim malattiaDTO As AssenzaDTO
        malattiaDTO = malattieObject.GetUltimaAssenza(m_id_dipendente)
        ' Edits are refused only when both hold: the event started before 2013, and at least one
        ' of the four paid-day counters is non-zero. For example, a 2012 event with every counter
        ' at 0 is still opened for editing.
        If Year(malattiaDTO.DataInizio) < 2013 And (malattiaDTO.GiorniPagatiBonusMalattia <> 0 Or malattiaDTO.GiorniPagatiBonusOspedale <> 0 _
                              Or malattiaDTO.GiorniPagati_100 <> 0 Or malattiaDTO.GiorniPagati_50 <> 0) Then
            MsgBox("Gli eventi antecedenti il 01/01/2013 non possono essere modificati", MsgBoxStyle.Exclamation, "")
            ' When refused, no child form is opened, and only this form's Action changes.
            m_action = "RIEPILOGO"
        Else
            GestioneMalattieForm.Dispose()
            GestioneMalattieForm.IdDipendente = Me.m_id_dipendente
            ToolStripStatusLabel.Text = "Modifica ultimo evento"
            GestioneMalattieForm.MdiParent = Me
            GestioneMalattieForm.Size = Me.ClientSize
            GestioneMalattieForm.Dock = DockStyle.Fill
            GestioneMalattieForm.Visible = False
            GestioneMalattieForm.Action = "MODIFICA"
            GestioneMalattieForm.Show()
        End If

    End Sub

    ''' <summary>
    ''' Opens a fresh event form in "ELIMINA" mode for the employee in m_id_dipendente. No date
    ''' check is made here, unlike the edit command.
    ''' </summary>
    Private Sub CancMalattiaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancMalattiaToolStripMenuItem.Click

        GestioneMalattieForm.Dispose()
        GestioneMalattieForm.IdDipendente = Me.m_id_dipendente
        ToolStripStatusLabel.Text = "Cancellazione ultimo evento"
        GestioneMalattieForm.MdiParent = Me
        GestioneMalattieForm.Size = Me.ClientSize
        GestioneMalattieForm.Dock = DockStyle.Fill
        GestioneMalattieForm.Visible = False
        GestioneMalattieForm.Action = "ELIMINA"
        GestioneMalattieForm.Show()
    End Sub

    ''' <summary>
    ''' The id and mode are stored on the current ViewPdfForm instance before the period dialog
    ''' opens. ViewPdfForm is not disposed here, so these values go to whatever instance already
    ''' exists.
    ''' </summary>
    Private Sub MalattiePerPeriodoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MalattiePerPeriodoToolStripMenuItem.Click
        ImpostaPeriodoForm.Dispose()
        ViewPdfForm.IdDipendente = GestioneDipendentiForm.IdDipendente
        ViewPdfForm.Action = "RIEPILOGO"
        ImpostaPeriodoForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' A fresh report viewer is opened in "DIPENDENTI" mode. No employee id or MdiParent is set
    ''' here.
    ''' </summary>
    Private Sub DatiAnagraficiDipendentiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DatiAnagraficiDipendentiToolStripMenuItem.Click
        ViewPdfForm.Dispose()
        ViewPdfForm.Action = "DIPENDENTI"
        ViewPdfForm.Show()
    End Sub

    ''' <summary>
    ''' The three report commands share one pattern. With a selected employee id, a fresh
    ''' ViewPdfForm gets that id and a mode; without one, the employee list opens.
    ''' </summary>
    Private Sub RiepilogoEventiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RiepilogoEventiToolStripMenuItem.Click

        If GestioneDipendentiForm.IdDipendente > 0 Then
            ViewPdfForm.Dispose()
            ViewPdfForm.IdDipendente = GestioneDipendentiForm.IdDipendente
            ViewPdfForm.Action = "RIEPILOGO"
            ViewPdfForm.Show()
        Else
            ToolStripStatusLabel.Text = "Selezione del dipendente"
            GestioneDipendentiForm.Dispose()
            GestioneDipendentiForm.MdiParent = Me
            GestioneDipendentiForm.Size = Me.ClientSize
            GestioneDipendentiForm.Dock = DockStyle.Fill
            GestioneDipendentiForm.Visible = False
            GestioneDipendentiForm.Action = "ELENCO"
            GestioneDipendentiForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Report of the last event only, in "TRATTAMENTO" mode.
    ''' </summary>
    Private Sub UltimoEventoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltimoEventoToolStripMenuItem.Click

        If GestioneDipendentiForm.IdDipendente > 0 Then
            ViewPdfForm.Dispose()
            ViewPdfForm.IdDipendente = GestioneDipendentiForm.IdDipendente
            ViewPdfForm.Action = "TRATTAMENTO"
            ViewPdfForm.Show()
        Else
            ToolStripStatusLabel.Text = "Selezione del dipendente"
            GestioneDipendentiForm.Dispose()
            GestioneDipendentiForm.MdiParent = Me
            GestioneDipendentiForm.Size = Me.ClientSize
            GestioneDipendentiForm.Dock = DockStyle.Fill
            GestioneDipendentiForm.Visible = False
            GestioneDipendentiForm.Action = "ELENCO"
            GestioneDipendentiForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Combined report, in "RIEPILOGO_TRATTAMENTO" mode.
    ''' </summary>
    Private Sub UltimoEventoERiepilogoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltimoEventoERiepilogoToolStripMenuItem.Click
        If GestioneDipendentiForm.IdDipendente > 0 Then
            ViewPdfForm.Dispose()
            ViewPdfForm.IdDipendente = GestioneDipendentiForm.IdDipendente
            ViewPdfForm.Action = "RIEPILOGO_TRATTAMENTO"
            ViewPdfForm.Show()
        Else
            ToolStripStatusLabel.Text = "Selezione del dipendente"
            GestioneDipendentiForm.Dispose()
            GestioneDipendentiForm.MdiParent = Me
            GestioneDipendentiForm.Size = Me.ClientSize
            GestioneDipendentiForm.Dock = DockStyle.Fill
            GestioneDipendentiForm.Visible = False
            GestioneDipendentiForm.Action = "ELENCO"
            GestioneDipendentiForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' HelpPdfForm is not disposed first, unlike the other viewers. An existing instance is reused
    ''' with only Action changed to the PDF file name.
    ''' </summary>
    Private Sub IndexToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndexToolStripMenuItem.Click, HelpToolStripButton.Click
        HelpPdfForm.Action = "help.pdf"
        HelpPdfForm.Show()
    End Sub

    ''' <summary>
    ''' Opens a fresh data-deletion dialog modally, so the main window waits until it closes.
    ''' </summary>
    Private Sub CancellazioneDatiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancellazioneDatiToolStripMenuItem.Click
        CancellazioneDatiForm.Dispose()
        CancellazioneDatiForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' The remaining document commands differ only in the file name they put in HelpPdfForm.Action.
    ''' </summary>
    Private Sub Circ1995ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Circ1995ToolStripMenuItem.Click
        HelpPdfForm.Action = "circ1995.pdf"
        HelpPdfForm.Show()
    End Sub

    Private Sub Circ1999ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Circ1999ToolStripMenuItem.Click
        HelpPdfForm.Action = "circ1999.pdf"
        HelpPdfForm.Show()
    End Sub

    Private Sub Normativa2012MenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Normativa2012MenuItem.Click
        HelpPdfForm.Action = "norm2012.pdf"
        HelpPdfForm.Show()
    End Sub

    Private Sub Circ2013MenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Circ2013MenuItem.Click
        HelpPdfForm.Action = "circ2013.pdf"
        HelpPdfForm.Show()
    End Sub

End Class
