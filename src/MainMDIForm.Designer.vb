<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainMdiForm
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainMdiForm))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PaginaPrincipaleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DipendentiMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ElencoDipendentiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.InsDipendenteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.DipendentArchivioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModificaDatiAnagraficiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CancellazioneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MalattieMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.NuovaMalattiaStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModMalattiaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CancMalattiaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.MalattiePregresseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.RiepilogoMalattieToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StampeMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.UltimoEventoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UltimoEventoERiepilogoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RiepilogoEventiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.MalattiePerPeriodoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DatiAnagraficiDipendentiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UtilityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CancellazioneDatiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.IndexToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Circ1995ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Circ1999ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Normativa2012MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Circ2013MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ElencoDipendentiToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.NuovoEventoToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.RiepiloEventiToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.HelpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.GestmalattieDataSet = New GestionePeriodiMalattia.gestmalattieDataSet()
        Me.DIPENDENTIBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DIPENDENTITableAdapter = New GestionePeriodiMalattia.gestmalattieDataSetTableAdapters.DIPENDENTITableAdapter()
        Me.MenuStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        CType(Me.GestmalattieDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DIPENDENTIBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.DipendentiMenu, Me.MalattieMenu, Me.StampeMenu, Me.UtilityToolStripMenuItem, Me.HelpMenu})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MenuStrip.Size = New System.Drawing.Size(952, 24)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PaginaPrincipaleToolStripMenuItem, Me.ToolStripSeparator3, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'PaginaPrincipaleToolStripMenuItem
        '
        Me.PaginaPrincipaleToolStripMenuItem.Name = "PaginaPrincipaleToolStripMenuItem"
        Me.PaginaPrincipaleToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.PaginaPrincipaleToolStripMenuItem.Text = "Pagina principale"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(162, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.ExitToolStripMenuItem.Text = "Esci"
        '
        'DipendentiMenu
        '
        Me.DipendentiMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ElencoDipendentiToolStripMenuItem, Me.ToolStripSeparator4, Me.InsDipendenteToolStripMenuItem, Me.ToolStripSeparator5, Me.DipendentArchivioToolStripMenuItem})
        Me.DipendentiMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.DipendentiMenu.Name = "DipendentiMenu"
        Me.DipendentiMenu.Size = New System.Drawing.Size(77, 20)
        Me.DipendentiMenu.Text = "Dipendenti"
        '
        'ElencoDipendentiToolStripMenuItem
        '
        Me.ElencoDipendentiToolStripMenuItem.Image = CType(resources.GetObject("ElencoDipendentiToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ElencoDipendentiToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.ElencoDipendentiToolStripMenuItem.Name = "ElencoDipendentiToolStripMenuItem"
        Me.ElencoDipendentiToolStripMenuItem.ShortcutKeyDisplayString = "CTRL+D"
        Me.ElencoDipendentiToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.ElencoDipendentiToolStripMenuItem.Size = New System.Drawing.Size(221, 22)
        Me.ElencoDipendentiToolStripMenuItem.Text = "Elenco &Dipendenti"
        Me.ElencoDipendentiToolStripMenuItem.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(218, 6)
        '
        'InsDipendenteToolStripMenuItem
        '
        Me.InsDipendenteToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.InsDipendenteToolStripMenuItem.Name = "InsDipendenteToolStripMenuItem"
        Me.InsDipendenteToolStripMenuItem.Size = New System.Drawing.Size(221, 22)
        Me.InsDipendenteToolStripMenuItem.Text = "Inserimento Dipendenti"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(218, 6)
        '
        'DipendentArchivioToolStripMenuItem
        '
        Me.DipendentArchivioToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ModificaDatiAnagraficiToolStripMenuItem, Me.CancellazioneToolStripMenuItem})
        Me.DipendentArchivioToolStripMenuItem.Enabled = False
        Me.DipendentArchivioToolStripMenuItem.Image = CType(resources.GetObject("DipendentArchivioToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DipendentArchivioToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.DipendentArchivioToolStripMenuItem.Name = "DipendentArchivioToolStripMenuItem"
        Me.DipendentArchivioToolStripMenuItem.Size = New System.Drawing.Size(221, 22)
        Me.DipendentArchivioToolStripMenuItem.Text = "Dipendenti in archivio"
        '
        'ModificaDatiAnagraficiToolStripMenuItem
        '
        Me.ModificaDatiAnagraficiToolStripMenuItem.Image = CType(resources.GetObject("ModificaDatiAnagraficiToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ModificaDatiAnagraficiToolStripMenuItem.Name = "ModificaDatiAnagraficiToolStripMenuItem"
        Me.ModificaDatiAnagraficiToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.ModificaDatiAnagraficiToolStripMenuItem.Text = "Modifica dati anagrafici"
        '
        'CancellazioneToolStripMenuItem
        '
        Me.CancellazioneToolStripMenuItem.Image = CType(resources.GetObject("CancellazioneToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CancellazioneToolStripMenuItem.Name = "CancellazioneToolStripMenuItem"
        Me.CancellazioneToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.CancellazioneToolStripMenuItem.Text = "Cancellazione"
        '
        'MalattieMenu
        '
        Me.MalattieMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NuovaMalattiaStripMenuItem, Me.ModMalattiaToolStripMenuItem, Me.CancMalattiaToolStripMenuItem, Me.ToolStripSeparator6, Me.MalattiePregresseToolStripMenuItem, Me.ToolStripSeparator7, Me.RiepilogoMalattieToolStripMenuItem})
        Me.MalattieMenu.Enabled = False
        Me.MalattieMenu.Name = "MalattieMenu"
        Me.MalattieMenu.Size = New System.Drawing.Size(98, 20)
        Me.MalattieMenu.Text = "Eventi Morbosi"
        '
        'NuovaMalattiaStripMenuItem
        '
        Me.NuovaMalattiaStripMenuItem.Image = CType(resources.GetObject("NuovaMalattiaStripMenuItem.Image"), System.Drawing.Image)
        Me.NuovaMalattiaStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.NuovaMalattiaStripMenuItem.Name = "NuovaMalattiaStripMenuItem"
        Me.NuovaMalattiaStripMenuItem.ShowShortcutKeys = False
        Me.NuovaMalattiaStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.NuovaMalattiaStripMenuItem.Text = "Inserimento nuovo evento"
        '
        'ModMalattiaToolStripMenuItem
        '
        Me.ModMalattiaToolStripMenuItem.Image = CType(resources.GetObject("ModMalattiaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ModMalattiaToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.ModMalattiaToolStripMenuItem.Name = "ModMalattiaToolStripMenuItem"
        Me.ModMalattiaToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Y), System.Windows.Forms.Keys)
        Me.ModMalattiaToolStripMenuItem.ShowShortcutKeys = False
        Me.ModMalattiaToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.ModMalattiaToolStripMenuItem.Text = "Modifica ultimo evento"
        '
        'CancMalattiaToolStripMenuItem
        '
        Me.CancMalattiaToolStripMenuItem.Image = CType(resources.GetObject("CancMalattiaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CancMalattiaToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.CancMalattiaToolStripMenuItem.Name = "CancMalattiaToolStripMenuItem"
        Me.CancMalattiaToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.CancMalattiaToolStripMenuItem.ShowShortcutKeys = False
        Me.CancMalattiaToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.CancMalattiaToolStripMenuItem.Text = "Cancellazione ultimo evento"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(219, 6)
        '
        'MalattiePregresseToolStripMenuItem
        '
        Me.MalattiePregresseToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.MalattiePregresseToolStripMenuItem.Name = "MalattiePregresseToolStripMenuItem"
        Me.MalattiePregresseToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.MalattiePregresseToolStripMenuItem.Text = "Inserimento eventi pregressi"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(219, 6)
        '
        'RiepilogoMalattieToolStripMenuItem
        '
        Me.RiepilogoMalattieToolStripMenuItem.Image = CType(resources.GetObject("RiepilogoMalattieToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RiepilogoMalattieToolStripMenuItem.Name = "RiepilogoMalattieToolStripMenuItem"
        Me.RiepilogoMalattieToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.RiepilogoMalattieToolStripMenuItem.Text = "Riepilogo eventi"
        '
        'StampeMenu
        '
        Me.StampeMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UltimoEventoToolStripMenuItem, Me.UltimoEventoERiepilogoToolStripMenuItem, Me.RiepilogoEventiToolStripMenuItem, Me.ToolStripSeparator9, Me.MalattiePerPeriodoToolStripMenuItem, Me.DatiAnagraficiDipendentiToolStripMenuItem})
        Me.StampeMenu.Name = "StampeMenu"
        Me.StampeMenu.Size = New System.Drawing.Size(59, 20)
        Me.StampeMenu.Text = "&Stampe"
        '
        'UltimoEventoToolStripMenuItem
        '
        Me.UltimoEventoToolStripMenuItem.Enabled = False
        Me.UltimoEventoToolStripMenuItem.Name = "UltimoEventoToolStripMenuItem"
        Me.UltimoEventoToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.UltimoEventoToolStripMenuItem.Text = "Ultimo evento"
        '
        'UltimoEventoERiepilogoToolStripMenuItem
        '
        Me.UltimoEventoERiepilogoToolStripMenuItem.Enabled = False
        Me.UltimoEventoERiepilogoToolStripMenuItem.Name = "UltimoEventoERiepilogoToolStripMenuItem"
        Me.UltimoEventoERiepilogoToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.UltimoEventoERiepilogoToolStripMenuItem.Text = "Ultimo evento e riepilogo"
        '
        'RiepilogoEventiToolStripMenuItem
        '
        Me.RiepilogoEventiToolStripMenuItem.Enabled = False
        Me.RiepilogoEventiToolStripMenuItem.Name = "RiepilogoEventiToolStripMenuItem"
        Me.RiepilogoEventiToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.RiepilogoEventiToolStripMenuItem.Text = "Tutti gli eventi"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(207, 6)
        '
        'MalattiePerPeriodoToolStripMenuItem
        '
        Me.MalattiePerPeriodoToolStripMenuItem.Name = "MalattiePerPeriodoToolStripMenuItem"
        Me.MalattiePerPeriodoToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.MalattiePerPeriodoToolStripMenuItem.Text = "Malattie per periodo"
        '
        'DatiAnagraficiDipendentiToolStripMenuItem
        '
        Me.DatiAnagraficiDipendentiToolStripMenuItem.Name = "DatiAnagraficiDipendentiToolStripMenuItem"
        Me.DatiAnagraficiDipendentiToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.DatiAnagraficiDipendentiToolStripMenuItem.Text = "Dati anagrafici dipendenti"
        '
        'UtilityToolStripMenuItem
        '
        Me.UtilityToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CancellazioneDatiToolStripMenuItem})
        Me.UtilityToolStripMenuItem.Name = "UtilityToolStripMenuItem"
        Me.UtilityToolStripMenuItem.Size = New System.Drawing.Size(50, 20)
        Me.UtilityToolStripMenuItem.Text = "&Utility"
        '
        'CancellazioneDatiToolStripMenuItem
        '
        Me.CancellazioneDatiToolStripMenuItem.Name = "CancellazioneDatiToolStripMenuItem"
        Me.CancellazioneDatiToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.CancellazioneDatiToolStripMenuItem.Text = "Cancellazione dati"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IndexToolStripMenuItem, Me.Circ1995ToolStripMenuItem, Me.Circ1999ToolStripMenuItem, Me.Normativa2012MenuItem, Me.Circ2013MenuItem, Me.ToolStripSeparator8, Me.AboutToolStripMenuItem})
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(24, 20)
        Me.HelpMenu.Text = "&?"
        '
        'IndexToolStripMenuItem
        '
        Me.IndexToolStripMenuItem.Image = CType(resources.GetObject("IndexToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IndexToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.IndexToolStripMenuItem.Name = "IndexToolStripMenuItem"
        Me.IndexToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.IndexToolStripMenuItem.Text = "Guida operativa"
        '
        'Circ1995ToolStripMenuItem
        '
        Me.Circ1995ToolStripMenuItem.Name = "Circ1995ToolStripMenuItem"
        Me.Circ1995ToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.Circ1995ToolStripMenuItem.Text = "Circolare 1995"
        '
        'Circ1999ToolStripMenuItem
        '
        Me.Circ1999ToolStripMenuItem.Name = "Circ1999ToolStripMenuItem"
        Me.Circ1999ToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.Circ1999ToolStripMenuItem.Text = "Circolare 1999"
        '
        'Normativa2012MenuItem
        '
        Me.Normativa2012MenuItem.Name = "Normativa2012MenuItem"
        Me.Normativa2012MenuItem.Size = New System.Drawing.Size(165, 22)
        Me.Normativa2012MenuItem.Text = "Normativa 2012"
        '
        'Circ2013MenuItem
        '
        Me.Circ2013MenuItem.Name = "Circ2013MenuItem"
        Me.Circ2013MenuItem.Size = New System.Drawing.Size(165, 22)
        Me.Circ2013MenuItem.Text = "Circolare 2013"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(162, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.AboutToolStripMenuItem.Text = "&Informazioni su..."
        '
        'ToolStrip
        '
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ElencoDipendentiToolStripButton, Me.ToolStripSeparator1, Me.NuovoEventoToolStripButton, Me.RiepiloEventiToolStripButton, Me.ToolStripSeparator2, Me.HelpToolStripButton})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip.Size = New System.Drawing.Size(952, 25)
        Me.ToolStrip.TabIndex = 6
        Me.ToolStrip.Text = "ToolStrip"
        '
        'ElencoDipendentiToolStripButton
        '
        Me.ElencoDipendentiToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ElencoDipendentiToolStripButton.Image = CType(resources.GetObject("ElencoDipendentiToolStripButton.Image"), System.Drawing.Image)
        Me.ElencoDipendentiToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.ElencoDipendentiToolStripButton.Name = "ElencoDipendentiToolStripButton"
        Me.ElencoDipendentiToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.ElencoDipendentiToolStripButton.Text = "Elenco dipendenti"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'NuovoEventoToolStripButton
        '
        Me.NuovoEventoToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NuovoEventoToolStripButton.Enabled = False
        Me.NuovoEventoToolStripButton.Image = CType(resources.GetObject("NuovoEventoToolStripButton.Image"), System.Drawing.Image)
        Me.NuovoEventoToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.NuovoEventoToolStripButton.Name = "NuovoEventoToolStripButton"
        Me.NuovoEventoToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.NuovoEventoToolStripButton.Text = "Inserimento nuovo evento"
        Me.NuovoEventoToolStripButton.ToolTipText = "Inserimento nuovo evento"
        '
        'RiepiloEventiToolStripButton
        '
        Me.RiepiloEventiToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.RiepiloEventiToolStripButton.Enabled = False
        Me.RiepiloEventiToolStripButton.Image = CType(resources.GetObject("RiepiloEventiToolStripButton.Image"), System.Drawing.Image)
        Me.RiepiloEventiToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.RiepiloEventiToolStripButton.Name = "RiepiloEventiToolStripButton"
        Me.RiepiloEventiToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.RiepiloEventiToolStripButton.Text = "Riepilogo eventi"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'HelpToolStripButton
        '
        Me.HelpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HelpToolStripButton.Image = CType(resources.GetObject("HelpToolStripButton.Image"), System.Drawing.Image)
        Me.HelpToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.HelpToolStripButton.Name = "HelpToolStripButton"
        Me.HelpToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.HelpToolStripButton.Text = "Guida operativa"
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 544)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(952, 22)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(34, 17)
        Me.ToolStripStatusLabel.Text = "Stato"
        '
        'GestmalattieDataSet
        '
        Me.GestmalattieDataSet.DataSetName = "gestmalattieDataSet"
        Me.GestmalattieDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DIPENDENTIBindingSource
        '
        Me.DIPENDENTIBindingSource.DataMember = "DIPENDENTI"
        Me.DIPENDENTIBindingSource.DataSource = Me.GestmalattieDataSet
        '
        'DIPENDENTITableAdapter
        '
        Me.DIPENDENTITableAdapter.ClearBeforeFill = True
        '
        'MainMdiForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(952, 566)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "MainMdiForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Procedura automatica per il trattamento di malattia"
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        CType(Me.GestmalattieDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DIPENDENTIBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IndexToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UltimoEventoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RiepiloEventiToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ElencoDipendentiToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents NuovoEventoToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ElencoDipendentiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents InsDipendenteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DipendentiMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DipendentArchivioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents MalattieMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NuovaMalattiaStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModMalattiaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CancMalattiaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MalattiePregresseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents StampeMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UtilityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RiepilogoEventiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UltimoEventoERiepilogoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MalattiePerPeriodoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DatiAnagraficiDipendentiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CancellazioneDatiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RiepilogoMalattieToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GestmalattieDataSet As GestionePeriodiMalattia.gestmalattieDataSet
    Friend WithEvents DIPENDENTIBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DIPENDENTITableAdapter As GestionePeriodiMalattia.gestmalattieDataSetTableAdapters.DIPENDENTITableAdapter
    Friend WithEvents ModificaDatiAnagraficiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CancellazioneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PaginaPrincipaleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Circ1995ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Circ1999ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Circ2013MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Normativa2012MenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
