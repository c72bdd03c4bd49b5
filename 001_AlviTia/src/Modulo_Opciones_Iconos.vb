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


    ''' <summary>The page the form view is built on, and the binding source of its record.</summary>
    Private Function Pagina() As Control
        If pRelation = 0 Then Return Form1.TabPage1
        Return Form1.TabPageMulti1
    End Function

    Private Function Origen() As BindingSource
        If pHijos = 1 Then Return BSrcDetails1
        Return BSrc
    End Function

    ''' <summary>Places an input control at pTop, named pGet, with the field's help as tool tip.</summary>
    Private Sub Coloca(ByVal campo As Control, ByVal izquierda As Integer, ByVal ancho As Integer, ByVal alto As Integer)
        campo.Name = pGet
        campo.Location = New Point(izquierda, pTop)
        campo.Size = New Size(ancho, alto)
        campo.TabIndex = pTabIndex
        Pagina().Controls.Add(campo)
        Dim ayuda As New ToolTip()
        ayuda.SetToolTip(campo, ptexto)
    End Sub

    Public Sub creaLabel()
        Dim etiqueta As New Label
        etiqueta.Name = "Label" & pGet
        etiqueta.Text = pEncabeza
        etiqueta.Location = New Point(10, pTop + 3)
        etiqueta.AutoSize = True
        Pagina().Controls.Add(etiqueta)
    End Sub

    ''' <summary>
    ''' DATE fields get a date picker, numbers a box that takes only numbers, a mask a masked box
    ''' and memo fields a box of several lines.
    ''' </summary>
    Public Sub creaTextBox()
        Dim campo As Control
        If Trim(pFormato).ToUpper = "DATE" Then
            Dim fecha As New DateTimePicker
            fecha.Format = DateTimePickerFormat.Long
            AddHandler fecha.CloseUp, AddressOf FechaCampo_closeup
            Enlaza(fecha, "Value", Origen(), pCampo)
            campo = fecha
        ElseIf Trim(pFormato).ToUpper = "MEMO" Then
            Dim memo As New TextBox
            memo.Multiline = True
            memo.ScrollBars = ScrollBars.Vertical
            Enlaza(memo, "Text", Origen(), pCampo)
            Coloca(memo, 150, pAncho, pAlto)
            Exit Sub
        ElseIf Trim(pInmask) <> "" Then
            Dim mascara As New MaskedTextBox(Trim(pInmask))
            If Trim(pFormato).ToUpper = "NUME" Then
                AddHandler mascara.KeyPress, AddressOf MyTextboxN_KeyPress
            Else
                AddHandler mascara.KeyPress, AddressOf MyTextbox_KeyPress
            End If
            Enlaza(mascara, "Text", Origen(), pCampo)
            campo = mascara
        ElseIf Trim(pFormato).ToUpper = "NUME" Then
            Dim numero As New TextBox
            numero.TextAlign = HorizontalAlignment.Right
            AddHandler numero.KeyPress, AddressOf MyTextboxN_KeyPress
            Enlaza(numero, "Text", Origen(), pCampo)
            campo = numero
        Else
            Dim texto As New MaskedTextBox
            texto.MaxLength = Math.Max(pLonguitud, 1)
            If pMayuscula = 1 Then texto.TextMaskFormat = MaskFormat.IncludeLiterals
            AddHandler texto.KeyPress, AddressOf MyTextbox_KeyPress
            Enlaza(texto, "Text", Origen(), pCampo)
            campo = texto
        End If
        Coloca(campo, 150, pAncho, 22)
    End Sub

    Public Sub creaComboBox()
        Dim lista As New ComboBox
        lista.Items.AddRange(Split(pOrigen, ","))
        Enlaza(lista, "Text", Origen(), pCampo)
        Coloca(lista, 150, pAncho, 22)
    End Sub

    Public Sub creaListBox()
        Dim lista As New ListBox
        lista.Items.AddRange(Split(pOrigen, ","))
        Enlaza(lista, "SelectedItem", Origen(), pCampo)
        ' SelectedItem has no change event of its own, so the choice is written when the index changes.
        AddHandler lista.SelectedIndexChanged, Sub(s, e) lista.DataBindings(0).WriteValue()
        Coloca(lista, 150, pAncho, pAlto)
    End Sub

    ''' <summary>A button of the form view at pTop, its click going to one of the module's handlers.</summary>
    Private Sub Boton(ByVal nombre As String, ByVal texto As String, ByVal izquierda As Integer, ByVal ancho As Integer, ByVal accion As EventHandler)
        Dim boton_ As New Button
        boton_.Name = nombre
        boton_.Text = texto
        boton_.Location = New Point(izquierda, pTop)
        boton_.Size = New Size(ancho, 22)
        AddHandler boton_.Click, accion
        Pagina().Controls.Add(boton_)
    End Sub

    ''' <summary>Path box, browse button, view button and the picture, in that order.</summary>
    Public Sub creaImage()
        Dim ruta As New TextBox
        Enlaza(ruta, "Text", Origen(), pCampo)
        Coloca(ruta, 150, 300, 22)
        Boton("Image" & pGet, "...", 455, 30, AddressOf BotonImage_Click)
        Boton("Image2" & pGet, "Ver", 490, 40, AddressOf BotonImage2_Click)
        Dim foto As New PictureBox
        foto.Name = "Picture" & pGet
        foto.Location = New Point(540, pTop)
        foto.Size = New Size(200, 150)
        foto.SizeMode = PictureBoxSizeMode.Zoom
        foto.WaitOnLoad = True
        foto.BorderStyle = BorderStyle.FixedSingle
        AddHandler foto.MouseClick, AddressOf MyImage_MouseClick
        Pagina().Controls.Add(foto)
    End Sub

    ''' <summary>Path box, browse button ("File2") and open button ("File"), in that order.</summary>
    Public Sub creaFile()
        Dim ruta As New TextBox
        Enlaza(ruta, "Text", Origen(), pCampo)
        Coloca(ruta, 150, 300, 22)
        Boton("File2", "...", 455, 30, AddressOf BotonFile2_Click)
        Boton("File", "Abrir", 490, 50, AddressOf BotonFile_Click)
    End Sub

    Public Sub creacheckBox()
        Dim marca As New CheckBox
        Enlaza(marca, "Checked", Origen(), pCampo)
        Coloca(marca, 150, 30, 22)
    End Sub

    ''' <summary>Enter moves to the next field.</summary>
    Sub MyTextbox_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles MyTextbox.KeyPress
        KeyAscii = AscW(e.KeyChar)
        If KeyAscii = 13 Then
            e.Handled = True
            Dim campo As Control = sender
            campo.Parent.SelectNextControl(campo, True, True, False, True)
        End If
    End Sub

    ''' <summary>Only digits, a sign, a decimal separator and editing keys get in.</summary>
    Sub MyTextboxN_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles MyTextboxN.KeyPress
        KeyAscii = AscW(e.KeyChar)
        If Not (Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Or e.KeyChar = "-"c Or e.KeyChar = "."c Or e.KeyChar = ","c) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>Each picture of the form view shows the image of its path box (three controls before it).</summary>
    Public Sub Ajustes_Pantalla()
        Dim hoja As Control = Pagina()
        For i As Integer = 3 To hoja.Controls.Count - 1
            Dim foto As PictureBox = TryCast(hoja.Controls(i), PictureBox)
            If foto IsNot Nothing Then
                hoja.Controls(i - 3).DataBindings(0).ReadValue()
                Dim ruta As String = Trim(hoja.Controls(i - 3).Text)
                If ruta <> "" AndAlso IO.File.Exists(ruta) Then
                    foto.ImageLocation = ruta
                Else
                    foto.ImageLocation = Nothing
                    foto.Image = Nothing
                End If
            End If
        Next
    End Sub

End Module
