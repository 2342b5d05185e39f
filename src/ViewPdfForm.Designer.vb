<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ViewPdfForm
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ViewPdfForm))
        Me.AxAcroPDF1 = New AxAcroPDFLib.AxAcroPDF
        Me.GestmalattieDataSet = New GestionePeriodiMalattia.gestmalattieDataSet
        Me.QueryDipendentiBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.QueryDipendentiTableAdapter = New GestionePeriodiMalattia.gestmalattieDataSetTableAdapters.QueryDipendentiTableAdapter
        Me.QueryMalattieTableAdapter = New GestionePeriodiMalattia.gestmalattieDataSetTableAdapters.QueryMalattieTableAdapter
        Me.QueryMalattieBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.AxAcroPDF1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GestmalattieDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QueryDipendentiBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QueryMalattieBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AxAcroPDF1
        '
        Me.AxAcroPDF1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AxAcroPDF1.Enabled = True
        Me.AxAcroPDF1.Location = New System.Drawing.Point(0, 0)
        Me.AxAcroPDF1.Name = "AxAcroPDF1"
        Me.AxAcroPDF1.OcxState = CType(resources.GetObject("AxAcroPDF1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxAcroPDF1.Size = New System.Drawing.Size(792, 566)
        Me.AxAcroPDF1.TabIndex = 1
        '
        'GestmalattieDataSet
        '
        Me.GestmalattieDataSet.DataSetName = "gestmalattieDataSet"
        Me.GestmalattieDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'QueryDipendentiBindingSource
        '
        Me.QueryDipendentiBindingSource.DataMember = "QueryDipendenti"
        Me.QueryDipendentiBindingSource.DataSource = Me.GestmalattieDataSet
        '
        'QueryDipendentiTableAdapter
        '
        Me.QueryDipendentiTableAdapter.ClearBeforeFill = True
        '
        'QueryMalattieTableAdapter
        '
        Me.QueryMalattieTableAdapter.ClearBeforeFill = True
        '
        'QueryMalattieBindingSource
        '
        Me.QueryMalattieBindingSource.DataMember = "QueryMalattie"
        Me.QueryMalattieBindingSource.DataSource = Me.GestmalattieDataSet
        '
        'ViewPdfForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.AxAcroPDF1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ViewPdfForm"
        Me.Text = "Stampe"
        CType(Me.AxAcroPDF1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GestmalattieDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QueryDipendentiBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QueryMalattieBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AxAcroPDF1 As AxAcroPDFLib.AxAcroPDF
    Friend WithEvents GestmalattieDataSet As GestionePeriodiMalattia.gestmalattieDataSet
    Friend WithEvents QueryDipendentiBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents QueryDipendentiTableAdapter As GestionePeriodiMalattia.gestmalattieDataSetTableAdapters.QueryDipendentiTableAdapter
    Friend WithEvents QueryMalattieTableAdapter As GestionePeriodiMalattia.gestmalattieDataSetTableAdapters.QueryMalattieTableAdapter
    Friend WithEvents QueryMalattieBindingSource As System.Windows.Forms.BindingSource

End Class
