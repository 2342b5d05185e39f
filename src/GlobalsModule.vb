Module GlobalsModule
    ' Festivita' che CalcoloAssenze salta tra due assenze, a mezzanotte.
    Public gElencoFestivita As New List(Of Date)
End Module
