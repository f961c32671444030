Partial Public Class RoleSTDS
End Class
