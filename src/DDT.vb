Public Class DDT

End Class
