Public Class Form_Init

End Class
