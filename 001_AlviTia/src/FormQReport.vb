Partial Public Class FormQReport
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The designer leaves the window almost transparent; it shows fully once loaded.
    ''' </summary>
    Private Sub FormQReport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Opacity = 1
    End Sub
End Class
