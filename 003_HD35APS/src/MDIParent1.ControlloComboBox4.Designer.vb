Partial Class MDIParent1
    Inherits System.Windows.Forms.Form

    Friend WithEvents ComboBox4 As ComboBox
End Class
