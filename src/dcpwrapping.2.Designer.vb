Partial Class dcpwrapping
    Inherits System.Windows.Forms.Form

End Class
