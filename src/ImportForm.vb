''' <summary>
''' Importazione dati dalla vecchia procedura: MainMdiForm le passa il percorso in MDBpath.
''' </summary>
Public Class ImportForm
    Inherits System.Windows.Forms.Form

    Public Property MDBpath As String
End Class
