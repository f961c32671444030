Partial Public Class UserSTDS

    Partial Class User_LocationDataTable

    End Class

End Class
