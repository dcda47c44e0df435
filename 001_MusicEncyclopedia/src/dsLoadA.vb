Partial Public Class dsLoadA
    Partial Class TextyDataTable

    End Class
End Class
