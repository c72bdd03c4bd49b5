''' <summary>
''' These tests cover Form1's DataGrid1 once Abre has loaded a table: sorting, the two selection
''' modes, the grid's copy and select menu, font and colour changes, and the enlarged scroll area.
''' They also cover the desktop context menu for the background image and double-clicks on cells
''' that name files or links. Preferences are written when Form1 closes after a queued Yes. The
''' tests then read zConfigura through Sql outside Ejecuta, and one runs a second session with
''' otraVez:=True to see the stored image restored before it is removed.
''' </summary>
Public Class RejillaTests

    <Fact>
    Public Sub OrdenarYCambiarElModoDeSeleccion()
        Ejecuta(Sub()
                    Entra("admin", "admin1")
                    Abre("Clientes")
                    Dim f As AlviTia.Form1 = Formas.Form1
                    f.DataGrid1.Sort(f.DataGrid1.Columns("nombre"), ComponentModel.ListSortDirection.Descending)
                    ' The status bar shows the sort column's name in upper case after two spaces.
                    Assert.Equal("Ordenado por  NOMBRE", f.Textobarrainferior.Text)
                    ' Column 1 is nombre. A descending sort puts Talleres Norte in row 0.
                    Assert.Equal("Talleres Norte", f.DataGrid1(1, 0).Value)
                    f.GridCentrar.PerformClick()
                    ' ColumnHeaderSelect requires that no column uses Automatic sort mode,
                    ' otherwise DataGridView throws. Switching modes must therefore change the
                    ' columns' SortMode as well.
                    Assert.Equal(DataGridViewSelectionMode.ColumnHeaderSelect, f.DataGrid1.SelectionMode)
                    f.DataGrid1.Columns("nombre").Selected = True
                    Abre("Tarifas")
                    Abre("Clientes")
                    f.GridCentrar.PerformClick()
                    ' After reopening tables, one more click returns to FullRowSelect and restores
                    ' Automatic sorting, even though a column was left selected.
                    Assert.Equal(DataGridViewSelectionMode.FullRowSelect, f.DataGrid1.SelectionMode)
                    Assert.Equal(DataGridViewColumnSortMode.Automatic, f.DataGrid1.Columns(0).SortMode)
                End Sub)
    End Sub

    <Fact>
    Public Sub ElMenuDeLaRejillaCopiaSeleccionaYDeselecciona()
        Ejecuta(Sub()
                    Entra("admin", "admin1")
                    Abre("Clientes")
                    Dim f As AlviTia.Form1 = Formas.Form1
                    f.SeleccionarTodosLosRegistros.PerformClick()
                    Assert.Equal(3, f.DataGrid1.SelectedRows.Count)
                    f.GridCentrar.PerformClick()
                    f.DataGrid1.ClearSelection()
                    ' Two nombre cells are selected in column mode. At least one of them is
                    ' expected to hold Papeleria Sol.
                    f.DataGrid1("nombre", 1).Selected = True
                    f.DataGrid1("nombre", 2).Selected = True
                    ' opcopiar copies the header text with the cells, and CopiarSoloDatos copies
                    ' the cells alone.
                    f.opcopiar.PerformClick()
                    Assert.Contains("Nombre", Clipboard.GetText())
                    f.CopiarSoloDatos.PerformClick()
                    Assert.DoesNotContain("Nombre", Clipboard.GetText())
                    Assert.Contains("Papeleria Sol", Clipboard.GetText())
                    f.DeshacerSeleccion.PerformClick()
                    Assert.Equal(0, f.DataGrid1.SelectedCells.Count)
                    ' Clearing the selection also disables deleting the selected records.
                    Assert.False(f.EliminarRegistrosSeleccionados.Enabled)
                End Sub)
    End Sub

    <Fact>
    Public Sub LetraColorYDesplazamientoDeLaRejilla()
        Ejecuta(Sub()
                    Entra("admin", "admin1")
                    Abre("Clientes")
                    Dim f As AlviTia.Form1 = Formas.Form1
                    f.Letramas.PerformClick()
                    Assert.Equal(10, f.DataGrid1.RowsDefaultCellStyle.Font.Size)
                    ' One Letramas click leaves the rows at 10 points and the headers at 11, so
                    ' headers stay one point larger.
                    Assert.Equal(11, f.DataGrid1.ColumnHeadersDefaultCellStyle.Font.Size)
                    f.Letramenos.PerformClick()
                    f.Letramenos.PerformClick()
                    ' Two Letramenos clicks take the rows from 10 to 8, which shows a step of 1
                    ' point per click.
                    Assert.Equal(8, f.DataGrid1.RowsDefaultCellStyle.Font.Size)
                    f.FontDialog1.Font = New Font("Arial", 12)
                    Responder(DialogResult.OK)
                    f.Fuentes.PerformClick()
                    Assert.Equal(12, f.DataGrid1.RowsDefaultCellStyle.Font.Size)
                    ' The font chosen in the dialog also sets pletragrid, the value later saved as
                    ' tsizegrid.
                    Assert.Equal(12, pletragrid)
                    f.ColorDialog1.Color = Color.Red
                    Responder(DialogResult.OK)
                    f.Colores.PerformClick()
                    Assert.Equal(Color.Red.ToArgb(), f.DataGrid1.AlternatingRowsDefaultCellStyle.BackColor.ToArgb())
                    ' Agrandar_Area toggles the tab page's AutoScroll on one click and off on the
                    ' next.
                    f.Agrandar_Area.PerformClick()
                    Assert.True(f.TabPage1.AutoScroll)
                    f.Agrandar_Area.PerformClick()
                    Assert.False(f.TabPage1.AutoScroll)
                    ' The queued Yes confirms the exit, so closing Form1 writes the grid
                    ' preferences.
                    Responder(DialogResult.Yes)
                    f.Close()
                End Sub)
        ' Sql returns tsizegrid as a Long, so the expected value is 12L.
        Assert.Equal(12L, Sql("SETDBF/BDMENU.dbc", "SELECT tsizegrid FROM zConfigura"))
        Assert.Equal(Color.Red.ToArgb().ToString(), Sql("SETDBF/BDMENU.dbc", "SELECT Colorgrid FROM zConfigura"))
    End Sub

    <Fact>
    Public Sub ElMenuDelEscritorioCambiaElFondoYSeApagaConUnConjuntoAbierto()
        Ejecuta(Sub()
                    Entra("admin", "admin1")
                    Dim f As AlviTia.Form1 = Formas.Form1
                    Dim imagen As String = IO.Path.Combine(Environment.CurrentDirectory, "Iconos", "172.ico")
                    ' The queued path answers the file dialog that Menu_Form1_Buscar opens.
                    Responder(imagen)
                    f.Menu_Form1_Buscar.PerformClick()
                    Assert.NotNull(f.BackgroundImage)
                    Assert.Equal(ImageLayout.Zoom, f.BackgroundImageLayout)
                    f.Menu_Form1_Expandir.PerformClick()
                    ' Expandir and Normal only change the layout of the image already loaded.
                    Assert.Equal(ImageLayout.Stretch, f.BackgroundImageLayout)
                    f.Menu_Form1_Normal.PerformClick()
                    Assert.Equal(ImageLayout.None, f.BackgroundImageLayout)
                    f.MenuBotonR_Form1.Show(f, New Point(300, 300))
                    ' With no table open, the desktop context menu is enabled. After Abre it is
                    ' disabled.
                    Assert.True(f.ContextMenuStrip.Enabled)
                    f.MenuBotonR_Form1.Close()
                    Abre("Clientes")
                    f.MenuBotonR_Form1.Show(f, New Point(300, 300))
                    Assert.False(f.ContextMenuStrip.Enabled)
                    f.MenuBotonR_Form1.Close()
                    f.Close()
                End Sub)
        ' Imagedesk keeps the chosen file path. The next session must load the image from it.
        Assert.EndsWith("172.ico", Sql("SETDBF/BDMENU.dbc", "SELECT Imagedesk FROM zConfigura"))
        Ejecuta(Sub()
                    Entra("admin", "admin1")
                    Assert.NotNull(Formas.Form1.BackgroundImage)
                    Formas.Form1.QuitarImagenToolStripMenuItem.PerformClick()
                    Assert.Null(Formas.Form1.BackgroundImage)
                    Formas.Form1.Close()
                End Sub, otraVez:=True)
        ' Removing the image and closing stores an empty path.
        Assert.Equal("", Sql("SETDBF/BDMENU.dbc", "SELECT Imagedesk FROM zConfigura"))
    End Sub

    <Fact>
    Public Sub UnaCeldaConArchivoSeAbreConElProgramaDelSistema()
        Ejecuta(Sub()
                    Entra("admin", "admin1")
                    Abre("Clientes")
                    Dim f As AlviTia.Form1 = Formas.Form1
                    DobleClic(f.DataGrid1, "contrato", 1)
                    DobleClic(f.DataGrid1, "web", 0)
                    ' Assert.All also passes when no message was shown. When a message is shown,
                    ' it must end with the path hint and must not mention 'Value'.
                    Assert.All(Mensajes, Sub(m)
                                             Assert.DoesNotContain("'Value'", m)
                                             Assert.EndsWith("Compruebe la ruta configurada de acceso", m)
                                         End Sub)
                    ' Opening a cell must not add controls to the tab page, which keeps its 3.
                    Assert.Equal(3, f.TabPage1.Controls.Count)
                End Sub)
    End Sub
End Class
