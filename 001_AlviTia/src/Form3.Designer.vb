<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Textobarratop As System.Windows.Forms.ToolStrip
    Friend WithEvents Combobox_report_web As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents Boton_Centrar_Html As System.Windows.Forms.ToolStripButton
    Friend WithEvents Barra_info_Form3 As System.Windows.Forms.StatusStrip
    Friend WithEvents Texto_Barra_info_Form3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Textobarratop = New System.Windows.Forms.ToolStrip()
        Me.Combobox_report_web = New System.Windows.Forms.ToolStripComboBox()
        Me.Boton_Centrar_Html = New System.Windows.Forms.ToolStripButton()
        Me.Barra_info_Form3 = New System.Windows.Forms.StatusStrip()
        Me.Texto_Barra_info_Form3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.Textobarratop.SuspendLayout()
        Me.Barra_info_Form3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Textobarratop
        '
        Me.Textobarratop.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Combobox_report_web, Me.Boton_Centrar_Html})
        Me.Textobarratop.Name = "Textobarratop"
        Me.Combobox_report_web.Name = "Combobox_report_web"
        Me.Combobox_report_web.Size = New System.Drawing.Size(500, 25)
        Me.Boton_Centrar_Html.Name = "Boton_Centrar_Html"
        Me.Boton_Centrar_Html.Text = "Centrar"
        '
        'Barra_info_Form3
        '
        Me.Barra_info_Form3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Texto_Barra_info_Form3})
        Me.Barra_info_Form3.Name = "Barra_info_Form3"
        Me.Texto_Barra_info_Form3.Name = "Texto_Barra_info_Form3"
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(10, 30)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(780, 520)
        '
        'Form3
        '
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.Barra_info_Form3)
        Me.Controls.Add(Me.Textobarratop)
        Me.Name = "Form3"
        Me.Text = "Informe"
        Me.Textobarratop.ResumeLayout(False)
        Me.Barra_info_Form3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
