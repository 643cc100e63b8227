Partial Public Class Form1
    Inherits System.Windows.Forms.Form


#Region "Deklaration"

#End Region

End Class
