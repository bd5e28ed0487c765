Partial Class EvaluacijaSingle2
    Inherits System.Windows.Forms.Form

End Class
