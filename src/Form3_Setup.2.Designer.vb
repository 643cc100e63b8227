Partial Class Form3_Setup
    Inherits System.Windows.Forms.Form

End Class
