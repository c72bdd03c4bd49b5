<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormGenReport
    Inherits System.Windows.Forms.Form

    Friend WithEvents RadioButtonGen As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonUse As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonLeft As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCenter As System.Windows.Forms.RadioButton

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.RadioButtonGen = New System.Windows.Forms.RadioButton()
        Me.RadioButtonUse = New System.Windows.Forms.RadioButton()
        Me.RadioButtonLeft = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCenter = New System.Windows.Forms.RadioButton()
        Me.SuspendLayout()
        Me.RadioButtonGen.Location = New System.Drawing.Point(20, 20)
        Me.RadioButtonGen.Name = "RadioButtonGen"
        Me.RadioButtonUse.Location = New System.Drawing.Point(20, 50)
        Me.RadioButtonUse.Name = "RadioButtonUse"
        Me.RadioButtonLeft.Location = New System.Drawing.Point(200, 20)
        Me.RadioButtonLeft.Name = "RadioButtonLeft"
        Me.RadioButtonCenter.Location = New System.Drawing.Point(200, 50)
        Me.RadioButtonCenter.Name = "RadioButtonCenter"
        Me.ClientSize = New System.Drawing.Size(400, 100)
        Me.Controls.Add(Me.RadioButtonGen)
        Me.Controls.Add(Me.RadioButtonUse)
        Me.Controls.Add(Me.RadioButtonLeft)
        Me.Controls.Add(Me.RadioButtonCenter)
        Me.Name = "FormGenReport"
        Me.Text = "Informe"
        Me.ResumeLayout(False)
    End Sub

End Class
