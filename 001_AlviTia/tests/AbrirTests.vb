''' <summary>
''' Checks what choosing an entry in ComboMenu2 loads, driving the program through the Escenario
''' helpers. Each test logs in with Entra and opens a set with Abre, then asserts on program globals
''' and on Form1's grids and buttons. Mensajes records the text of every modal window, so asserting
''' it empty proves that no dialog appeared. The cases are a master set with a detail set, fields
''' hidden by user level, a set read from an Excel workbook, and closing the set before the exit
''' question.
''' </summary>
Public Class AbrirTests

    <Fact>
    Public Sub ElegirUnaEntradaAbreSuConjuntoConElDetalle()
        Ejecuta(Sub()
                    Entra("admin", "admin1")
                    Abre("Clientes")
                    ' Ejecuta starts a new UI thread, so this default instance is the same form
                    ' that Entra and Abre just drove.
                    Dim f As AlviTia.Form1 = Formas.Form1
                    Assert.Empty(Mensajes)
                    Assert.Equal("dic_clientes", vSet)
                    Assert.Equal("clientes", pNamefile)
                    Assert.Equal("FOXPRO", pTipoConnect)
                    Assert.Equal(1, pRelation)
                    Assert.Equal("dic_pedidos", hSet1)
                    Assert.Equal("clientes", ds.Tables(0).TableName)
                    Assert.Equal("pedidos", ds.Tables(1).TableName)
                    Assert.Equal(3, f.DataGrid1.RowCount)
                    Assert.Equal("Codigo", f.DataGrid1.Columns("codigo").HeaderText)
                    Assert.True(f.DataGrid1.Columns("saldo").Visible)
                    Assert.True(f.TabControl1.Visible And f.DataGrid1.Visible And f.TabControlMulti.Visible)
                    Assert.Equal(2, f.DataGrid2.RowCount)
                    ' The detail grid starts with 2 rows for the first client. Moving DataGrid1 to
                    ' row 1 must move BSrc to position 1 and refilter DataGrid2 down to the second
                    ' client's single row.
                    f.DataGrid2.CurrentCell = f.DataGrid2("articulo", 1)
                    f.DataGrid1.CurrentCell = f.DataGrid1("nombre", 1)
                    Assert.Equal(1, BSrc.Position)
                    Assert.Equal(1, f.DataGrid2.RowCount)
                    Assert.Equal("Folios A4", f.DataGrid2.Rows(0).Cells("articulo").Value)
                    Assert.True(f.Botondelete.Enabled)
                    ' BeginEdit returning False in both grids means that no cell can be edited in
                    ' place.
                    Assert.False(f.DataGrid1.BeginEdit(False) Or f.DataGrid2.BeginEdit(False))
                End Sub)
    End Sub

    <Fact>
    Public Sub ElNivelDelUsuarioOcultaLosCamposQueNoPuedeVer()
        Ejecuta(Sub()
                    Entra("consulta", "consulta1")
                    Abre("Clientes")
                    ' For the consulta user the saldo column is absent (Null), not merely hidden,
                    ' while nombre stays visible.
                    Assert.Null(Formas.Form1.DataGrid1.Columns("saldo"))
                    Assert.True(Formas.Form1.DataGrid1.Columns("nombre").Visible)
                End Sub)
    End Sub

    <Fact>
    Public Sub UnConjuntoExcelSeLeeDelLibro()
        Ejecuta(Sub()
                    Entra("admin", "admin1")
                    Abre("Tarifas")
                    Assert.Empty(Mensajes)
                    Assert.Equal("EXCEL", pTipoConnect)
                    ' A relation value of 0 with TabControlMulti hidden means this set has no
                    ' detail.
                    Assert.Equal(0, pRelation)
                    Assert.False(Formas.Form1.TabControlMulti.Visible)
                    Assert.Equal(3, Formas.Form1.DataGrid1.RowCount)
                    Assert.Equal("12.9", Formas.Form1.DataGrid1.Rows(1).Cells("Precio").Value)
                End Sub)
    End Sub

    <Fact>
    Public Sub CerrarElConjuntoVuelveAlEstadoInicialYDespuesPideSalir()
        Ejecuta(Sub()
                    Entra("admin", "admin1")
                    Abre("Clientes")
                    Formas.Form1.Botondescartar.PerformClick()
                    Assert.False(Formas.Form1.DataGrid1.Visible)
                    ' After Botondescartar, the first click returns the form to its initial state
                    ' without any dialog, and the empty Mensajes checks that.
                    Formas.Form1.ToolStripButton3.PerformClick()
                    Assert.False(Formas.Form1.TabControl1.Visible)
                    Assert.False(Formas.Form1.Botondelete.Enabled)
                    Assert.Empty(Mensajes)
                    ' The queued No answers the exit question that the second click raises, so the
                    ' run keeps going and the question's text is recorded.
                    Responder(DialogResult.No)
                    Formas.Form1.ToolStripButton3.PerformClick()
                    Assert.Equal({"Desea salir del programa?"}, Mensajes)
                End Sub)
    End Sub
End Class
