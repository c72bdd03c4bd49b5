Public Class Form3

    ''' <summary>The HTML report hides the main window's grid while the viewer shows; closing the viewer brings it back.</summary>
    Private Sub Form3_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        Form1.DataGrid1.Visible = True
    End Sub

End Class
