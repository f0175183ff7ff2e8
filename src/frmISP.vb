Public Class frmISP

End Class
