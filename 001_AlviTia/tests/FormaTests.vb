''' <summary>
''' Checks the record view that Form1 builds on a tab page, opened by double clicking a cell or by
''' ModGrid2. Campo finds each control by a name built from the field (Get, LabelGet, PictureGet,
''' ImageGet prefixes). Botonaceptar, RegresaGrid2 and SaveGrid2 write the edits. Valor reads the
''' working folder's database directly, so checks made after Ejecuta returns see only saved data.
''' The tests cover rights, control kinds per field type, saving with and without a prompt, detail
''' deletion, key filtering, image and file pickers, and font and colour changes on a set without
''' detail.
''' </summary>
Public Class FormaTests

    Private Shared Function Valor(ByVal sql_ As String) As Object
        Return Sql("DATABASE/DBFOXPRO.dbc", sql_)
    End Function

    <Fact>
    Public Sub SinDerechoDeModificarNoSeAbreLaFicha()
        Ejecuta(Sub()
                    Entra("consulta", "consulta1")
                    Abre("Clientes")
                    ' Both the double click and ModGrid2 are refused, giving one message each.
                    ' TabPageMulti1 keeps its 3 controls, so no record view was built.
                    DobleClic(Formas.Form1.DataGrid1, "nombre", 0)
                    Formas.Form1.ModGrid2.PerformClick()
                    Assert.Equal({"No tiene permiso para esta operacion", "No tiene permiso para esta operacion"}, Mensajes)
                    Assert.Equal(3, Formas.Form1.TabPageMulti1.Controls.Count)
                End Sub)
    End Sub

    <Fact>
    Public Sub LaFichaMuestraCadaCampoConSuControlYGrabaLoEditado()
        Ejecuta(Sub()
                    Entra("admin", "admin1")
                    Abre("Clientes")
                    Dim f As AlviTia.Form1 = Formas.Form1
                    ' Double clicking a cell of row 0 opens that row's record on TabPageMulti1 and
                    ' hides DataGrid1.
                    DobleClic(f.DataGrid1, "codigo", 0)
                    Dim p As Control = f.TabPageMulti1
                    Assert.False(f.DataGrid1.Visible)
                    Assert.Equal("Ferreteria Luna", Campo(p, "Getnombre").Text)
                    Assert.Equal("Codigo", Campo(p, "LabelGetcodigo").Text)
                    ' The control kind follows the field: combo box for provincia, list box for
                    ' categoria, date picker, check box, masked box with its mask, multiline text
                    ' box, picture box.
                    Assert.IsType(Of ComboBox)(Campo(p, "Getprovincia"))
                    Assert.Equal("Madrid", Campo(p, "Getprovincia").Text)
                    Assert.Equal("A", CType(Campo(p, "Getcategoria"), ListBox).SelectedItem)
                    Assert.Equal(New Date(2019, 3, 14), CType(Campo(p, "Getalta"), DateTimePicker).Value)
                    Assert.True(CType(Campo(p, "Getactivo"), CheckBox).Checked)
                    Assert.Equal("000-000-000", CType(Campo(p, "Gettelefono"), MaskedTextBox).Mask)
                    Assert.True(CType(Campo(p, "Getnotas"), TextBox).Multiline)
                    Assert.IsType(Of PictureBox)(Campo(p, "PictureGetfoto"))
                    ' Every control's Bottom must lie between 0 and the page's client height, so
                    ' nothing is placed below the visible area.
                    Assert.All(p.Controls.Cast(Of Control), Sub(c) Assert.InRange(c.Bottom, 0, p.ClientSize.Height))
                    ' Campo uses Single, so this fails unless exactly one control named File
                    ' exists.
                    Assert.Equal("File", Campo(p, "File").Name)
                    Campo(p, "Getnombre").Text = "Ferreteria Sol"
                    CType(Campo(p, "Getprovincia"), ComboBox).Text = "Sevilla"
                    CType(Campo(p, "Getcategoria"), ListBox).SelectedItem = "C"
                    CType(Campo(p, "Getalta"), DateTimePicker).Value = New Date(2022, 5, 6)
                    CType(Campo(p, "Getactivo"), CheckBox).Checked = False
                    Campo(p, "Getsaldo").Text = "99.5"
                    f.Botonaceptar.PerformClick()
                    Assert.Equal("Operacion realizada", f.Textobarrainferior.Text)
                End Sub)
        ' otraVez restarts on the same folder, so the reloaded row shows what Botonaceptar wrote
        ' in the earlier run.
        Ejecuta(Sub()
                    Entra("admin", "admin1")
                    Abre("Clientes")
                    Dim fila As DataRow = ds.Tables("clientes").Rows(0)
                    ' The If turns the boolean activo into "1" or "0" so that all four values
                    ' compare in one array. Unchecking it must read back as "0".
                    Assert.Equal({"Ferreteria Sol", "Sevilla", "C", "0"}, {fila("nombre"), fila("provincia"), fila("categoria"), If(fila("activo"), "1", "0")})
                    ' Only the date part is compared, so any stored time of day is ignored.
                    Assert.Equal(New Date(2022, 5, 6), CDate(fila("alta")).Date)
                    Assert.Equal(99.5D, CDec(fila("saldo")))
                End Sub, otraVez:=True)
    End Sub

    <Fact>
    Public Sub LaFichaDelDetalleGrabaConRegresaGrid2SiSeResponde()
        Ejecuta(Sub()
                    Entra("admin", "admin1")
                    Abre("Clientes")
                    Dim f As AlviTia.Form1 = Formas.Form1
                    ' ModGrid2 opens the current detail row (the first pedido, Tornillos 4mm) on
                    ' TabPageMulti1.
                    f.ModGrid2.PerformClick()
                    Dim p As Control = f.TabPageMulti1
                    Assert.Equal("Tornillos 4mm", Campo(p, "Getarticulo").Text)
                    Campo(p, "Getarticulo").Text = "Tuercas"
                    Responder(DialogResult.Yes)
                    f.RegresaGrid2.PerformClick()
                    ' Yes to the save question keeps Tuercas. DataGrid2 must come back with a
                    ' nonzero height and the page must return to its 2 controls.
                    Assert.Equal("Desea guardar los cambios?", Mensajes.Single())
                    Assert.True(f.DataGrid2.Visible)
                    Assert.NotEqual(0, f.DataGrid2.Height)
                    Assert.Equal(2, p.Controls.Count)
                    f.ModGrid2.PerformClick()
                    Campo(p, "Getarticulo").Text = "Arandelas"
                    ' No discards Arandelas, so the row in memory keeps Tuercas.
                    Responder(DialogResult.No)
                    f.RegresaGrid2.PerformClick()
                    Assert.Equal("Tuercas", ds.Tables("pedidos").Rows(0)("articulo"))
                End Sub)
        ' Pedido 100 reads Tuercas in the database, so the Yes answer wrote the change through.
        Assert.Equal("Tuercas", Valor("SELECT articulo FROM pedidos WHERE numero = 100"))
    End Sub

    <Fact>
    Public Sub BorrarEnElDetalleSinDerechoSeRechazaYConDerechoSeGraba()
        Ejecuta(Sub()
                    Entra("consulta", "consulta1")
                    Abre("Clientes")
                    Formas.Form1.DelGrid2.PerformClick()
                    Assert.Equal("No tiene permiso para esta operacion", Mensajes.Single())
                    ' Logging in again in the same run keeps Form1 and the open set, so DataGrid2
                    ' still holds the detail rows.
                    Entra("admin", "admin1")
                    Dim f As AlviTia.Form1 = Formas.Form1
                    f.DataGrid2.ClearSelection()
                    f.DataGrid2.Rows(1).Selected = True
                    Responder(DialogResult.Yes)
                    f.DelGrid2.PerformClick()
                    Assert.True(f.SaveGrid2.Enabled)
                    f.SaveGrid2.PerformClick()
                    ' Deleting 1 of the 3 pedidos and saving with SaveGrid2 leaves 2.
                    Assert.Equal(2L, Valor("SELECT count(*) FROM pedidos"))
                    ' Two Yes answers are queued for the two windows this sequence raises, taken
                    ' in order. The final count of 1 (2 minus 1) shows the second deletion was
                    ' written.
                    Responder(DialogResult.Yes, DialogResult.Yes)
                    f.DelGrid2.PerformClick()
                    f.ModGrid2.PerformClick()
                    f.RegresaGrid2.PerformClick()
                End Sub)
        Assert.Equal(1L, Valor("SELECT count(*) FROM pedidos"))
    End Sub

    <Fact>
    Public Sub LasTeclasDeLosCamposDeTextoYNumero()
        Ejecuta(Sub()
                    Entra("admin", "admin1")
                    Abre("Clientes")
                    Dim f As AlviTia.Form1 = Formas.Form1
                    DobleClic(f.DataGrid1, "nombre", 0)
                    Dim saldo As Control = Campo(f.TabPageMulti1, "Getsaldo")
                    Dim letra As New KeyPressEventArgs("x"c)
                    ' Saldo is numeric, so a letter is marked Handled and its code is left in
                    ' KeyAscii. The digit that follows passes through.
                    Evento(saldo, "OnKeyPress", letra)
                    Assert.True(letra.Handled)
                    Assert.Equal(AscW("x"c), KeyAscii)
                    Dim cifra As New KeyPressEventArgs("7"c)
                    Evento(saldo, "OnKeyPress", cifra)
                    Assert.False(cifra.Handled)
                    Dim nombre As Control = Campo(f.TabPageMulti1, "Getnombre")
                    nombre.Focus()
                    ' Enter (13) in a text field is recorded in KeyAscii and moves focus away from
                    ' the field.
                    Evento(nombre, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
                    Assert.Equal(13, KeyAscii)
                    Assert.False(nombre.Focused)
                End Sub)
    End Sub

    <Fact>
    Public Sub ImagenYArchivoDeLaFicha()
        Ejecuta(Sub()
                    Entra("admin", "admin1")
                    Abre("Clientes")
                    Dim f As AlviTia.Form1 = Formas.Form1
                    DobleClic(f.DataGrid1, "nombre", 0)
                    Dim p As Control = f.TabPageMulti1
                    Dim imagen As String = IO.Path.Combine(Environment.CurrentDirectory, "Iconos", "172.ico")
                    Dim buscar As Control = Campo(p, "ImageGetfoto")
                    buscar.Focus()
                    ' A string answer makes Responde type the path into the file dialog's editable
                    ' combo and click Open.
                    Responder(imagen)
                    CType(buscar, Button).PerformClick()
                    Assert.Equal(imagen, Campo(p, "Getfoto").Text)
                    Dim foto As PictureBox = Campo(p, "PictureGetfoto")
                    Assert.Equal(imagen, foto.ImageLocation)
                    ' A left click on the picture resizes it to 300 by 250.
                    Evento(foto, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                    Assert.Equal(New Size(300, 250), foto.Size)
                    Dim archivo As String = IO.Path.Combine(Environment.CurrentDirectory, "INFORMES", "contrato.txt")
                    Responder(archivo)
                    CType(Campo(p, "File2"), Button).PerformClick()
                    Assert.Equal(archivo, Campo(p, "Getcontrato").Text)
                    ' No answers the window DeshacerCambios raises. Afterwards the image path and
                    ' the picture's location are both cleared.
                    Responder(DialogResult.No)
                    f.DeshacerCambios.PerformClick()
                    Assert.Equal("", Campo(p, "Getfoto").Text)
                    Assert.Null(foto.ImageLocation)
                End Sub)
    End Sub

    <Fact>
    Public Sub LetraYColorActuanSobreLaFichaSinDetalle()
        Ejecuta(Sub()
                    Entra("admin", "admin1")
                    ' Pedidos has no detail set, so its record view is built on TabPage1 rather
                    ' than TabPageMulti1.
                    Abre("Pedidos")
                    Dim f As AlviTia.Form1 = Formas.Form1
                    DobleClic(f.DataGrid1, "articulo", 0)
                    Dim p As Control = f.TabPage1
                    Assert.Equal("Tornillos 4mm", Campo(p, "Getarticulo").Text)
                    Dim fecha As DateTimePicker = Campo(p, "Getfecha")
                    fecha.Focus()
                    ' Closing the date picker's drop-down must leave it in Short format.
                    Evento(fecha, "OnCloseUp", EventArgs.Empty)
                    Assert.Equal(DateTimePickerFormat.Short, fecha.Format)
                    ' Letramas sets the page font to size 10.
                    f.Letramas.PerformClick()
                    Assert.Equal(10, p.Font.Size)
                    f.FontDialog1.Font = New Font("Arial", 18)
                    ' OK accepts the FontDialog, and No answers "Confirma la operacion?", so the
                    ' size stays 10. The next click, answered with Yes, applies 18.
                    Responder(DialogResult.OK, DialogResult.No)
                    f.Fuentes.PerformClick()
                    Assert.Equal("Confirma la operacion?", Mensajes.Last())
                    Assert.Equal(10, p.Font.Size)
                    Responder(DialogResult.OK, DialogResult.Yes)
                    f.Fuentes.PerformClick()
                    Assert.Equal(18, p.Font.Size)
                    f.ColorDialog1.Color = Color.Blue
                    Responder(DialogResult.OK)
                    f.Colores.PerformClick()
                    ' The chosen colour goes to the page background, and pcolortab stores it as
                    ' the ARGB integer in text.
                    Assert.Equal(Color.Blue.ToArgb(), p.BackColor.ToArgb())
                    Assert.Equal(Color.Blue.ToArgb().ToString(), pcolortab)
                End Sub)
    End Sub
End Class
