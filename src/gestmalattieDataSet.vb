Partial Class gestmalattieDataSet
    Partial Public Class QUALIFICADataTable
    End Class

End Class

Namespace gestmalattieDataSetTableAdapters
End Namespace
