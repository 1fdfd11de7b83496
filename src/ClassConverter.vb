Partial Public Class ClassConverter

End Class
