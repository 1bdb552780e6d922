Partial Class VisorCaratulas
    Inherits System.Windows.Forms.Form

End Class
