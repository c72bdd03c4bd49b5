''' <summary>
''' Checks deleting master rows: refusal for lack of rights and for an Excel source, undo, accepting
''' a delete of several rows, and a save that fails. Clientes counts rows directly in the working
''' folder's database through Escenario.Sql. It is called after Ejecuta returns, so it sees only
''' what the program actually saved, starting from 3 clients. Each confirmation is answered by a
''' value queued with Responder before the click that shows it.
''' </summary>
Public Class BorrarTests

    Private Shared Function Clientes() As Long
        ' The relative path resolves against the working folder that Ejecuta made current, so the
        ' count comes from the same copy the program used.
        Return Sql("DATABASE/DBFOXPRO.dbc", "SELECT count(*) FROM clientes")
    End Function

    <Fact>
    Public Sub BorrarSinDerechoOEnUnaHojaExcelSeRechaza()
        Ejecuta(Sub()
                    Entra("consulta", "consulta1")
                    Abre("Clientes")
                    Formas.Form1.SeleccionarTodosLosRegistros.PerformClick()
                    Assert.False(Formas.Form1.EliminarRegistrosSeleccionados.Enabled)
                    Formas.Form1.Botondelete.PerformClick()
                    ' A second Entra inside the same run logs in as admin on the same thread and
                    ' in the same working folder.
                    Entra("admin", "admin1")
                    Abre("Tarifas")
                    Formas.Form1.SeleccionarTodosLosRegistros.PerformClick()
                    Assert.False(Formas.Form1.EliminarRegistrosSeleccionados.Enabled)
                    Formas.Form1.DataGrid1.ClearSelection()
                    Formas.Form1.DataGrid1.Rows(0).Selected = True
                    Formas.Form1.Botondelete.PerformClick()
                    ' No answers are queued, so each refusal window is closed with the default OK.
                    ' The order shows the rights check on Clientes, then the Excel refusal on
                    ' Tarifas.
                    Assert.Equal({"No tiene permiso para esta operacion", "No se pueden eliminar filas de una hoja Excel"}, Mensajes)
                    Assert.False(ds.HasChanges)
                End Sub)
    End Sub

    <Fact>
    Public Sub BorrarYDeshacerDevuelveLaFila()
        Ejecuta(Sub()
                    Entra("admin", "admin1")
                    Abre("Clientes")
                    Dim f As AlviTia.Form1 = Formas.Form1
                    f.DataGrid1.ClearSelection()
                    f.DataGrid1.Rows(0).Selected = True
                    Responder(DialogResult.Yes)
                    f.Botondelete.PerformClick()
                    Assert.Equal("Confirma la eliminacion?", Mensajes.Single())
                    ' Yes removes the row from the binding, so 3 rows become 2, but only in memory
                    ' until Botonaceptar is clicked.
                    Assert.Equal(2, BSrc.Count)
                    Assert.True(f.DeshacerCambios.Enabled)
                    f.DeshacerCambios.PerformClick()
                    Assert.Equal(3, BSrc.Count)
                    Assert.False(ds.HasChanges)
                End Sub)
        ' The row was undone and never accepted, so the database still holds all 3 clients.
        Assert.Equal(3L, Clientes())
    End Sub

    <Fact>
    Public Sub BorrarVariasFilasYAceptarLasQuitaDelContenedor()
        Ejecuta(Sub()
                    Entra("admin", "admin1")
                    Abre("Clientes")
                    Dim f As AlviTia.Form1 = Formas.Form1
                    ' Clearing the selection first makes rows 1 and 2 the only ones deleted.
                    f.DeshacerSeleccion.PerformClick()
                    f.DataGrid1.Rows(1).Selected = True
                    f.DataGrid1.Rows(2).Selected = True
                    Responder(DialogResult.Yes)
                    f.EliminarRegistrosSeleccionados.PerformClick()
                    Assert.True(f.Botonaceptar.Enabled)
                    f.Botonaceptar.PerformClick()
                    Assert.Equal("Operacion realizada", f.Textobarrainferior.Text)
                    Assert.False(ds.HasChanges)
                End Sub)
        ' Of the 3 clients, 2 were deleted and accepted, leaving 1.
        Assert.Equal(1L, Clientes())
        ' otraVez keeps the working folder, so the fresh start reads the same database and must
        ' show the single remaining row.
        Ejecuta(Sub()
                    Entra("admin", "admin1")
                    Abre("Clientes")
                    Assert.Equal(1, Formas.Form1.DataGrid1.RowCount)
                End Sub, otraVez:=True)
    End Sub

    <Fact>
    Public Sub UnFalloAlGrabarAvisaYDejaLosCambiosPendientes()
        Ejecuta(Sub()
                    Entra("admin", "admin1")
                    Abre("Clientes")
                    Dim f As AlviTia.Form1 = Formas.Form1
                    f.DataGrid1.ClearSelection()
                    f.DataGrid1.Rows(0).Selected = True
                    Responder(DialogResult.Yes)
                    f.Botondelete.PerformClick()
                    ' Renaming the table under the running program makes the save triggered by
                    ' Botonaceptar fail.
                    Sql("DATABASE/DBFOXPRO.dbc", "ALTER TABLE clientes RENAME TO otra")
                    f.Botonaceptar.PerformClick()
                    ' The error is the last window shown. HasChanges staying true means the
                    ' deletion is still pending and can be saved again.
                    Assert.StartsWith("Error al actualizar la base de datos", Mensajes.Last())
                    Assert.True(ds.HasChanges)
                End Sub)
    End Sub
End Class
