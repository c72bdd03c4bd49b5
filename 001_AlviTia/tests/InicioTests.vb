''' <summary>
''' These tests cover the login window, the main form's startup state, the menu tree and combo, the
''' interface language, and the preferences written on exit. Each test runs its steps inside
''' Ejecuta, logs in with Entra, and reads forms through Formas and rights through shared globals
''' such as xAcceso, pADD and pExporta. In the shown data, admin has access level 1 with every right
''' and consulta has level 3 with none. Some tests pass a second lambda that changes a table the
''' expected values depend on. Others call Ejecuta again with otraVez:=True to check that what one
''' session stored in zConfigura is applied at the next start.
''' </summary>
Public Class InicioTests

    <Fact>
    Public Sub LoginCorrectoAbreLaVentanaPrincipalConLosDerechosDelUsuario()
        Ejecuta(Sub()
                    Entra("admin", "admin1")
                    Assert.True(Formas.Form1.Visible)
                    Assert.False(Formas.LoginForm1.Visible)
                    ' The label joins the user name with its group in parentheses.
                    Assert.Equal("admin (Sistemas)", Formas.Form1.usuarioconectado.Text)
                    Assert.Equal(1, xAcceso)
                    Assert.True(pADD And pMOD And pDEL And pExporta)
                    Assert.Empty(Mensajes)
                End Sub)
    End Sub

    <Fact>
    Public Sub ClaveErroneaOVaciaMantieneElLogin()
        Ejecuta(Sub()
                    Entra("admin", "otra")
                    Entra("admin", "")
                    ' A wrong password and an empty one each give the same message, and neither
                    ' lets the main window open.
                    Assert.Equal({"Registro no encontrado", "Registro no encontrado"}, Mensajes)
                    Assert.True(Formas.LoginForm1.Visible)
                    Assert.False(Formas.Form1.Visible)
                End Sub)
    End Sub

    <Fact>
    Public Sub OtroLoginDesdeImagenUserSoloCambiaElUsuario()
        Ejecuta(Sub()
                    Entra("admin", "admin1")
                    ' The login reopens over a running Form1. Logging in again swaps the label,
                    ' level and rights without closing the main form.
                    Formas.Form1.ImagenUser.PerformClick()
                    Assert.True(Formas.LoginForm1.Visible)
                    Formas.LoginForm1.Username.Text = "consulta"
                    Formas.LoginForm1.Password.Text = "consulta1"
                    Formas.LoginForm1.OK.PerformClick()
                    Assert.Equal("consulta (Ventas)", Formas.Form1.usuarioconectado.Text)
                    Assert.Equal(3, xAcceso)
                    ' Or-ing the four flags and expecting False proves that every one of them is
                    ' off.
                    Assert.False(pADD Or pMOD Or pDEL Or pExporta)
                    Assert.True(Formas.Form1.Visible)
                End Sub)
    End Sub

    <Fact>
    Public Sub ElArbolYLaListaDeEntradasVienenDeMenutree()
        Ejecuta(Sub()
                    Entra("admin", "admin1")
                    ' Both the tree and the combo come from menutree. The tree groups entries
                    ' under Gestion and Consultas, while the combo lists all three entries flat.
                    Dim raiz As TreeNode = Formas.Form1.Treev1.Nodes(0)
                    Assert.Equal("Menu Principal", raiz.Text)
                    Assert.Equal({"Gestion", "Consultas"}, raiz.Nodes.Cast(Of TreeNode).Select(Function(x) x.Text))
                    Assert.Equal({"Clientes", "Pedidos"}, raiz.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(x) x.Text))
                    Assert.Equal({"Clientes", "Pedidos", "Tarifas"}, Formas.Form1.ComboMenu2.Items.Cast(Of String))
                    ' FormSetup's tree has the same 2 groups as Form1's.
                    Assert.Equal(2, Formas.FormSetup.TreeView1.Nodes(0).Nodes.Count)
                    ' ToolStripButton14 collapses the tree, and ToolStripButton13 expands it down
                    ' to the group nodes.
                    Formas.Form1.ToolStripButton14.PerformClick()
                    Assert.False(raiz.IsExpanded)
                    Formas.Form1.ToolStripButton13.PerformClick()
                    Assert.True(raiz.Nodes(1).IsExpanded)
                End Sub)
    End Sub

    <Fact>
    Public Sub LosTextosSiguenElIdiomaDeZConfigura()
        Ejecuta(Sub()
                    Entra("admin", "admin1")
                    ' These English texts are expected because the second lambda sets idioma to EN
                    ' in zConfigura.
                    Assert.Equal("Tools", Formas.Form1.Menu_Herra.Text)
                    Assert.Equal("Setup wizard", Formas.Form1.Menu_Asiste.Text)
                    Assert.Equal("Open", Formas.Form1.BotonAbrir.Text)
                    Assert.Equal("Do you want to exit the program?", msg_salir)
                End Sub,
                Sub() Sql("SETDBF/BDMENU.dbc", "UPDATE zConfigura SET idioma = 'EN'"))
    End Sub

    <Fact>
    Public Sub CerrarGuardaLasPreferenciasYElSiguienteInicioLasAplica()
        Ejecuta(Sub()
                    Entra("admin", "admin1")
                    Dim principal As AlviTia.Form1 = Formas.Form1
                    Dim login As AlviTia.LoginForm1 = Formas.LoginForm1
                    Assert.Equal("Herramientas", principal.Menu_Herra.Text)
                    ' Answers are queued in order. OK accepts the colour dialog, whose default
                    ' colour is black, and Yes confirms the exit.
                    Responder(DialogResult.OK, DialogResult.Yes)
                    Formas.Form1.FondoColor_Form1.PerformClick()
                    Formas.Form1.ToolStripButton3.PerformClick()
                    ' The exit question stays in Spanish because idioma keeps its default here.
                    Assert.Equal("Desea salir del programa?", Mensajes.Last())
                    ' Confirming the exit disposes both Form1 and the login form, not just hides
                    ' them.
                    Assert.True(principal.IsDisposed)
                    Assert.True(login.IsDisposed)
                End Sub)
        Dim guardado As String = Sql("SETDBF/BDMENU.dbc", "SELECT Colordesk FROM zConfigura")
        ' Colordesk stores the colour as its ARGB integer in text. For black that is "-16777216".
        Assert.Equal(Color.Black.ToArgb().ToString(), guardado)
        Ejecuta(Sub()
                    Entra("admin", "admin1")
                    Assert.Equal(Color.Black.ToArgb(), Formas.Form1.BackColor.ToArgb())
                End Sub, otraVez:=True)
    End Sub

    <Fact>
    Public Sub SalidaRespondidaNoDejaLaVentanaAbierta()
        Ejecuta(Sub()
                    Entra("admin", "admin1")
                    ' Answering No to the exit question must leave Form1 open.
                    Responder(DialogResult.No)
                    Formas.Form1.ToolStripButton3.PerformClick()
                    Assert.True(Formas.Form1.Visible)
                End Sub)
    End Sub

    <Fact>
    Public Sub ConsultasEInformesSeAbrenDesdeElNivelDos()
        Ejecuta(Sub()
                    Entra("consulta", "consulta1")
                    ' At level 3, consulta is refused with a single message.
                    Formas.Form1.QReportToolStripMenuItem.PerformClick()
                    Assert.Equal("No tiene permiso para esta operacion", Mensajes.Single())
                    Assert.False(Formas.FormQReport.Visible)
                    ' Logging in again as admin within the same session is enough for the same
                    ' click to open FormQReport fully opaque.
                    Entra("admin", "admin1")
                    Formas.Form1.QReportToolStripMenuItem.PerformClick()
                    Assert.True(Formas.FormQReport.Visible)
                    Assert.Equal(1, Formas.FormQReport.Opacity)
                End Sub)
    End Sub
End Class
