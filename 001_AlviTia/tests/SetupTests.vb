''' <summary>
''' These tests cover FormSetup, the configuration wizard that Menu_Asiste opens: its access rule,
''' its copy of the menu tree, and the table lists of each data source. They also cover editing a
''' table dictionary and a tree entry, and deleting an entry after confirmation. The Setup helper
''' opens the form and returns it, and Elige selects an entry node by its text. Changes saved in the
''' wizard must show at once in Form1's tree and combo, then in menutree and the dictionary tables
''' through Sql, and again at the next start.
''' </summary>
Public Class SetupTests

    ''' <summary>
    ''' The click must come before the form is read, and it succeeds only for a level 1 user.
    ''' </summary>
    Private Shared Function Setup() As AlviTia.FormSetup
        Formas.Form1.Menu_Asiste.PerformClick()
        Return Formas.FormSetup
    End Function

    ''' <summary>
    ''' Looks only at entry nodes, two levels below the root. When texts repeat, the last match
    ''' stays selected. When nothing matches, the previous selection is kept.
    ''' </summary>
    Private Shared Sub Elige(ByVal s As AlviTia.FormSetup, ByVal entrada As String)
        For Each grupo As TreeNode In s.TreeView1.Nodes(0).Nodes
            For Each nodo As TreeNode In grupo.Nodes
                If nodo.Text = entrada Then s.TreeView1.SelectedNode = nodo
            Next
        Next
    End Sub

    <Fact>
    Public Sub SoloElNivelUnoAbreLaConfiguracion()
        Ejecuta(Sub()
                    Entra("consulta", "consulta1")
                    Formas.Form1.Menu_Asiste.PerformClick()
                    Assert.Equal("No tiene permiso para esta operacion", Mensajes.Single())
                    Assert.False(Formas.FormSetup.Visible)
                End Sub)
    End Sub

    <Fact>
    Public Sub LaConfiguracionMuestraElArbolYSeCierraYVuelveAAbrir()
        Ejecuta(Sub()
                    Entra("admin", "admin1")
                    Dim s As AlviTia.FormSetup = Setup()
                    Assert.True(s.Visible)
                    ' The wizard opens fully opaque.
                    Assert.Equal(1, s.Opacity)
                    Assert.Equal("Configurar procesos", s.Menu_ConfigurarProcesos.Text)
                    Assert.Equal({"Gestion", "Consultas"}, s.TreeView1.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(x) x.Text))
                    s.Reposi_Expande.PerformClick()
                    ' Reposi_Expande expands down to the groups, and Reposi_Colapse collapses the
                    ' root.
                    Assert.True(s.TreeView1.Nodes(0).Nodes(1).IsExpanded)
                    s.Reposi_Colapse.PerformClick()
                    Assert.False(s.TreeView1.Nodes(0).IsExpanded)
                    s.Menu_Salir.PerformClick()
                    Assert.False(s.Visible)
                    Formas.Form1.Menu_Asiste.PerformClick()
                    ' The same instance becomes visible again, so Menu_Salir hides the wizard
                    ' rather than disposing it.
                    Assert.True(s.Visible)
                End Sub)
    End Sub

    <Fact>
    Public Sub CadaOrigenDeDatosListaSusTablas()
        Ejecuta(Sub()
                    Entra("admin", "admin1")
                    Dim s As AlviTia.FormSetup = Setup()
                    s.Menu_Importar.PerformClick()
                    Assert.True(s.TabControl_Importa.Visible)
                    ' Each source item is a two-digit id, two spaces, then the connection string
                    ' from xoledbcon.
                    Assert.StartsWith("01  Provider=vfpoledb;Data Source=DATABASE\DBFOXPRO.dbc", s.ComboBox_Datasource.Items(0))
                    s.ComboBox_Datasource.SelectedIndex = 0
                    Assert.Equal("OLEDB", pTipoConnect)
                    ' A FoxPro source lists dictionary tables such as dic_pedidos alongside the
                    ' data tables.
                    Assert.Contains("clientes", s.ListBox1.Items.Cast(Of String))
                    Assert.Contains("dic_pedidos", s.ListBox1.Items.Cast(Of String))
                    Assert.Equal("Operacion realizada", s.msgbarra_conf.Text)
                    s.ComboBox_Datasource.SelectedIndex = 1
                    ' The Excel source lists its single sheet as "Tarifas$".
                    Assert.Equal({"Tarifas$"}, s.ListBox1.Items.Cast(Of String))
                    s.ComboBox_Datasource.SelectedIndex = 2
                    Assert.Equal("MYSQL", pTipoConnect)
                    Assert.Equal({"facturas", "proveedores"}, s.ListBox1.Items.Cast(Of String).OrderBy(Function(x) x))
                    s.ComboBox_Datasource.SelectedIndex = 3
                    ' Index 3 is the row that the second lambda adds, pointing at a database that
                    ' does not exist. Its error goes to the status bar, with an empty list and no
                    ' message box.
                    Assert.StartsWith("Error al abrir los datos", s.msgbarra_conf.Text)
                    Assert.Empty(s.ListBox1.Items)
                    Assert.Empty(Mensajes)
                    s.Boton_regresar.PerformClick()
                    Assert.False(s.TabControl_Importa.Visible)
                End Sub,
                Sub() Sql("SETDBF/BDMENU.dbc", "INSERT INTO xoledbcon VALUES (4, 'Perdida', 'OLEDB', 'Provider=vfpoledb;Data Source=DATABASE\NOESTA.dbc')"))
    End Sub

    <Fact>
    Public Sub SinEntradaElegidaNoHayDiccionario()
        Ejecuta(Sub()
                    Entra("admin", "admin1")
                    Dim s As AlviTia.FormSetup = Setup()
                    ' Nodes(0) under the root is a group, not an entry, so there is no dictionary
                    ' to edit.
                    s.TreeView1.SelectedNode = s.TreeView1.Nodes(0).Nodes(0)
                    s.Menu_ConfigurarProcesos.PerformClick()
                    Assert.Equal("Seleccione una opcion del arbol", Mensajes.Single())
                    ' Besides the message, the failed step leaves pError at 1.
                    Assert.Equal(1, pError)
                    Assert.False(s.TabControl_Campos.Visible)
                End Sub)
    End Sub

    <Fact>
    Public Sub ElDiccionarioYLaEntradaSeEditanYSeGuardan()
        Ejecuta(Sub()
                    Entra("admin", "admin1")
                    Dim s As AlviTia.FormSetup = Setup()
                    Elige(s, "Clientes")
                    s.Boton_Dic.PerformClick()
                    Assert.True(s.DataGrid2.Visible)
                    ' dic_clientes has 12 rows, one per field of clientes.
                    Assert.Equal(12, s.DataGrid2.RowCount)
                    s.Menu_ConfigurarProcesos.PerformClick()
                    Assert.True(s.TabControl_Campos.Visible)
                    Assert.Equal("codigo", s.TextBox_campo.Text)
                    Assert.True(s.CheckBox_clave.Checked)
                    ' codigo is the key field and points to dic_pedidos as its child dictionary.
                    Assert.Equal("dic_pedidos", s.TextBox_dicchijo.Text)
                    s.Boton_next.PerformClick()
                    Assert.Equal("nombre", s.TextBox_campo.Text)
                    Assert.False(s.CheckBox_clave.Checked)
                    Assert.False(s.PictureBox4.Visible)
                    s.TextBox_Encabeza.Text = "Razon social"
                    s.TabControl_Campos.SelectedTab = s.Tab_MenuTreev
                    s.TextBox_Textoitem.Text = "Clientes VIP"
                    ' Saving must update the entry in both the wizard's tree and Form1's tree.
                    s.Boton_Save.PerformClick()
                    Assert.Equal("Clientes VIP", s.TreeView1.Nodes(0).Nodes(0).Nodes(0).Text)
                    Assert.Equal("Clientes VIP", Formas.Form1.Treev1.Nodes(0).Nodes(0).Nodes(0).Text)
                End Sub,
                Sub() Sql("SETDBF/BDMENU.dbc", "INSERT INTO menutree VALUES (1, 3, 'Clientes Madrid', 'Procesos', '', 'clientes', 'dic_clientes')"))
        ' The dictionary change reaches dic_clientes in the data database.
        Assert.Equal("Razon social", Sql("DATABASE/DBFOXPRO.dbc", "SELECT encabezado FROM dic_clientes WHERE campo = 'nombre'"))
        ' The row added by the second lambda, Key 1 under Parent 3, must keep its text. The save
        ' must change only the edited entry.
        Assert.Equal("Clientes Madrid", Sql("SETDBF/BDMENU.dbc", "SELECT Text FROM menutree WHERE Key = 1 AND Parent = 3"))
        Ejecuta(Sub()
                    Entra("admin", "admin1")
                    Assert.Contains("Clientes VIP", Formas.Form1.ComboMenu2.Items.Cast(Of String))
                    Abre("Clientes VIP")
                    ' At the next start, the new entry name and the new header are both applied.
                    Assert.Equal("Razon social", Formas.Form1.DataGrid1.Columns("nombre").HeaderText)
                End Sub, otraVez:=True)
    End Sub

    <Fact>
    Public Sub BorrarUnaEntradaPideConfirmacion()
        Ejecuta(Sub()
                    Entra("admin", "admin1")
                    Dim s As AlviTia.FormSetup = Setup()
                    s.ComboBox_Datasource.SelectedIndex = 0
                    Elige(s, "Tarifas")
                    Responder(DialogResult.No)
                    s.Boton_Del.PerformClick()
                    ' Answering No leaves the entry in place and the combo at 3 items.
                    Assert.Equal("Operacion cancelada", s.msgbarra_conf.Text)
                    Assert.Equal(3, Formas.Form1.ComboMenu2.Items.Count)
                    Responder(DialogResult.Yes)
                    s.Boton_Del.PerformClick()
                    Assert.Empty(s.TreeView1.Nodes(0).Nodes(1).Nodes)
                    Assert.Empty(Formas.Form1.Treev1.Nodes(0).Nodes(1).Nodes)
                    Assert.Equal({"Clientes", "Pedidos"}, Formas.Form1.ComboMenu2.Items.Cast(Of String))
                    ' Deleting Tarifas also removes its dic_tarifas files.
                    Assert.Empty(IO.Directory.GetFiles("DATABASE", "dic_tarifas.*"))
                End Sub,
                Sub()
                    ' The setup clears pdirectory and creates empty dic_tarifas.dbf and .fpt
                    ' files, so there are files for the deletion to remove.
                    pdirectory = Nothing
                    IO.File.WriteAllText("DATABASE/dic_tarifas.dbf", "")
                    IO.File.WriteAllText("DATABASE/dic_tarifas.fpt", "")
                End Sub)
        ' The count comes back as a Long, and no menutree row may still hold Tarifas.
        Assert.Equal(0L, Sql("SETDBF/BDMENU.dbc", "SELECT count(*) FROM menutree WHERE Text = 'Tarifas'"))
    End Sub
End Class
