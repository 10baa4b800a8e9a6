Partial Class ASR
    Inherits System.Windows.Forms.Form

End Class
