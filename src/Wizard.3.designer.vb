Partial Class Wizard
    Inherits System.Windows.Forms.Form

End Class
