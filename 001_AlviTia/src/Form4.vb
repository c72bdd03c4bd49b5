''' <summary>
''' A window type built on the standard Windows Forms Form class.
''' </summary>
Public Class Form4
    Inherits System.Windows.Forms.Form
End Class
