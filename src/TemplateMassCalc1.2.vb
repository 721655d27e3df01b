Partial Class TemplateMassCalc1
    Inherits System.Windows.Forms.Form

End Class
