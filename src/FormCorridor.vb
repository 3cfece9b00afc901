Public Class FormCorridor

End Class
