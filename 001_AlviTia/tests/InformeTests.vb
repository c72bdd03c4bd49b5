Imports System.IO

''' <summary>
''' Report tests share one path helper, Informe, and they check both the written file and the form
''' state that follows the export.
''' </summary>
Public Class InformeTests

    ''' <summary>
    ''' Builds the absolute path of a report under INFORMES in the working directory. Assertions
    ''' therefore read the same file the report buttons are expected to write.
    ''' </summary>
    Private Shared Function Informe(ByVal nombre As String) As String
        Return Path.Combine(Environment.CurrentDirectory, "INFORMES", nombre)
    End Function

    <Fact>
    Public Sub ElBotonDeInformesAbreSuMenu()
        Ejecuta(Sub()
                    Entra("admin", "admin1")
                    Abre("Clientes")
                    Formas.Form1.Save_Report.PerformButtonClick()
                    Assert.True(Formas.Form1.Save_Report.DropDown.Visible)
                    ' The drop-down is hidden again so it does not stay open over Form1 for the
                    ' rest of the session.
                    Formas.Form1.Save_Report.HideDropDown()
                End Sub)
    End Sub

    <Fact>
    Public Sub ElInformeHtmlSeEscribeYSeMuestraEnForm3()
        Ejecuta(Sub()
                    Entra("admin", "admin1")
                    Abre("Clientes")
                    Formas.Form1.Report_HTML.PerformClick()
                    ' The file name is the table name followed by "_Reporte.html".
                    Dim html As String = File.ReadAllText(Informe("clientes_Reporte.html"))
                    Assert.Contains("Papeleria Sol", html)
                    Assert.Contains("Talleres Norte", html)
                    ' Multiline makes ^ match at each line start, so every header cell that sits
                    ' on its own line, opening with ">" and closing with "</span></p></td>",
                    ' yields its text in group 1.
                    Dim encabezados = Text.RegularExpressions.Regex.Matches(html, "^>(.*)</span></p></td>", Text.RegularExpressions.RegexOptions.Multiline).Cast(Of Text.RegularExpressions.Match)().Select(Function(m) m.Groups(1).Value)
                    ' Skipping 9 headers must leave exactly Web, Saldo and Notas. The report
                    ' therefore has 12 header cells, and those three are the 10th to the 12th.
                    Assert.Equal({"Web", "Saldo", "Notas"}, encabezados.Skip(9))
                    ' Headers must follow the grid's DisplayIndex order, not the Columns
                    ' collection order. Columns the user has moved must appear in their displayed
                    ' position in the report.
                    Assert.Equal(Formas.Form1.DataGrid1.Columns.Cast(Of DataGridViewColumn)().OrderBy(Function(c) c.DisplayIndex).Select(Function(c) c.HeaderText), encabezados)
                    Assert.True(Formas.Form3.Visible)
                    Assert.Contains("clientes_Reporte.html   No. de páginas 1", Formas.Form3.Texto_Barra_info_Form3.Text)
                    Assert.StartsWith("file://", Formas.Form3.Combobox_report_web.Text)
                    ' Enabled for this report. The next test checks that a narrow report leaves it
                    ' disabled.
                    Assert.True(Formas.Form3.Boton_Centrar_Html.Enabled)
                    ' Closing the viewer must bring back the grid with its 3 Clientes rows.
                    Formas.Form3.Close()
                    Assert.True(Formas.Form1.DataGrid1.Visible)
                    Assert.Equal(3, Formas.Form1.DataGrid1.RowCount)
                End Sub)
    End Sub

    <Fact>
    Public Sub UnInformeEstrechoNoPermiteCentrar()
        Ejecuta(Sub()
                    Entra("admin", "admin1")
                    Abre("Tarifas")
                    Formas.Form1.Report_HTML.PerformClick()
                    ' The report name keeps the table name exactly as "[Tarifas$]", brackets and
                    ' dollar sign included.
                    Assert.Contains("Martillo", File.ReadAllText(Informe("[Tarifas$]_Reporte.html")))
                    Assert.False(Formas.Form3.Boton_Centrar_Html.Enabled)
                End Sub)
    End Sub

    <Fact>
    Public Sub TextoYPdfPidenElDerechoDeExportar()
        Ejecuta(Sub()
                    Entra("consulta", "consulta1")
                    Abre("Clientes")
                    Formas.Form1.Report_texto.PerformClick()
                    Formas.Form1.Report_PDF.PerformClick()
                    ' Each refused export adds its own message in order, so two clicks give two
                    ' identical entries.
                    Assert.Equal({"No tiene permiso para esta operacion", "No tiene permiso para esta operacion"}, Mensajes)
                    ' A refused export must not leave a text file behind.
                    Assert.False(File.Exists(Informe("clientes_Reporte.txt")))
                End Sub)
    End Sub

    <Fact>
    Public Sub ElInformeDeTextoSeEscribeEnUtf16()
        Ejecuta(Sub()
                    Entra("admin", "admin1")
                    Abre("Clientes")
                    Formas.Form1.Report_texto.PerformClick()
                    Dim texto As String = File.ReadAllText(Informe("clientes_Reporte.txt"), Text.Encoding.Unicode)
                    Assert.Contains("Ferreteria Luna", texto)
                    ' The first two bytes must be FF FE, the UTF-16 little-endian byte order mark
                    ' that Encoding.Unicode writes. The bytes are widened to Integer so they
                    ' compare with the Integer literal array.
                    Assert.Equal({&HFF, &HFE}, File.ReadAllBytes(Informe("clientes_Reporte.txt")).Take(2).Select(Function(b) CInt(b)))
                End Sub)
    End Sub

    <Fact>
    Public Sub ElInformeExcelGuardaSoloLasColumnasSeleccionadas()
        Ejecuta(Sub()
                    Entra("admin", "admin1")
                    Abre("Clientes")
                    Dim f As AlviTia.Form1 = Formas.Form1
                    ' GridCentrar switches the grid to column header selection, which makes whole
                    ' columns selectable.
                    f.GridCentrar.PerformClick()
                    f.DataGrid1.ClearSelection()
                    f.DataGrid1.Columns("nombre").Selected = True
                    f.DataGrid1.Columns("provincia").Selected = True
                    f.Report_Excel.PerformClick()
                    Dim libro As String = File.ReadAllText(Informe("clientes_Reporte.xls"))
                    ' With only nombre and provincia selected, each row of the .xls table holds
                    ' just those two cells, in column order.
                    Assert.Contains("<td>Nombre</td><td>Provincia</td></tr>", libro)
                    Assert.Contains("<td>Talleres Norte</td><td>Valencia</td></tr>", libro)
                    Assert.DoesNotContain("Codigo", libro)
                    Assert.DoesNotContain("Madrid</td><td>A", libro)
                    For Each columna As DataGridViewColumn In f.DataGrid1.Columns
                        columna.Selected = True
                    Next
                    f.Report_Excel.PerformClick()
                    ' Once every column is selected, the header row runs from Codigo to Notas.
                    Assert.Contains("<tr><td>Codigo</td><td>Nombre</td>", File.ReadAllText(Informe("clientes_Reporte.xls")))
                    Assert.Contains("<td>Saldo</td><td>Notas</td></tr>", File.ReadAllText(Informe("clientes_Reporte.xls")))
                    f.Report_Excel.PerformClick()
                    ' A third export still gives 4 <tr> rows: 1 header plus 3 data rows. Each
                    ' export replaces the file rather than appending to it.
                    Assert.Equal(4, Text.RegularExpressions.Regex.Matches(File.ReadAllText(Informe("clientes_Reporte.xls")), "<tr>").Count)
                End Sub)
    End Sub

    ''' <summary>
    ''' The second lambda empties pedidos, so the first report is written with headers only,
    ''' including Articulo.
    ''' </summary>
    <Fact>
    Public Sub ElInformeHtmlSinFilasOSinCarpetaDeInformesDevuelveLaRejilla()
        Ejecuta(Sub()
                    Entra("admin", "admin1")
                    Abre("Pedidos")
                    Formas.Form1.Report_HTML.PerformClick()
                    Assert.Contains("Articulo", File.ReadAllText(Informe("pedidos_Reporte.html")))
                    Formas.Form3.Close()
                    ' This relative path resolves to the same folder Informe uses, because both
                    ' depend on the current directory.
                    Directory.Delete("INFORMES", True)
                    Formas.Form1.Report_HTML.PerformClick()
                    ' Without the INFORMES folder, the export shows the same text as a refused
                    ' right, once, and Form1 keeps its grid visible.
                    Assert.Equal("No tiene permiso para esta operacion", Mensajes.Single())
                    Assert.True(Formas.Form1.DataGrid1.Visible)
                End Sub,
                Sub() Sql("DATABASE/DBFOXPRO.dbc", "DELETE FROM pedidos"))
    End Sub

    <Fact>
    Public Sub ElVisorWebAbreUnaPaginaEnBlanco()
        Ejecuta(Sub()
                    Entra("admin", "admin1")
                    Formas.Form1.VisorWebDocumentosToolStripMenuItem.PerformClick()
                    Assert.True(Formas.Form3.Visible)
                    Assert.StartsWith("Escriba una direccion Web", Formas.Form3.Texto_Barra_info_Form3.Text)
                End Sub)
    End Sub
End Class
