Imports Microsoft.VisualBasic

Partial Module Modulo_Opciones_Iconos
    Public KeyAscii As Short

    ''' <summary>
    ''' Module fields are shared, so one instance of each control serves every screen; a control
    ''' sits in only one container at a time.
    ''' </summary>
    Public WithEvents MyTextbox As New MaskedTextBox
    Public WithEvents MyTextboxN As New TextBox
    Public WithEvents MyTextboxNC As New MaskedTextBox
    Public WithEvents MyCombobox As New ComboBox
    Public WithEvents MyListbox As New ListBox

    Public WithEvents MyImage As New PictureBox

    Public WithEvents Botonimage As New Button
    Public WithEvents Botonimage2 As New Button
    Public WithEvents BotonFile As New Button
    Public WithEvents BotonFile2 As New Button

    Public WithEvents Fechacampo As New DateTimePicker
    Public WithEvents FechaCalendar As New DateTimePicker
    Public WithEvents FechaCalendar2 As New DateTimePicker


End Module
