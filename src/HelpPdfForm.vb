''' <summary>
''' Shows one of the documents that sit beside the program. Before Show, set Action to the PDF's
''' file name, because Load reads it.
''' </summary>
Public Class HelpPdfForm

    Private m_action As String

    Public Property Action() As String
        Get
            Return m_action
        End Get
        Set(ByVal value As String)
            m_action = value
        End Set
    End Property

    Private Sub HelpPdfForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.AxAcroPDF1.src = Application.StartupPath & "\" & m_action
    End Sub
End Class
