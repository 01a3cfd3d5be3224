Public Class Form_Spettro

End Class
