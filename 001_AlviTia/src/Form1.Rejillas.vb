' Handles the detail grid DataGrid2 and the main grid DataGrid1. Modificar1 switches the detail
' area from grid view to an edit view: it reads field-definition rows from a Visual FoxPro table
' and builds a label and an input control for each field. RegresaGrid2_Click switches back,
' offering to save or discard pending changes. Both methods share state with the rest of the form
' through ds, BSrcDetails1, xOpcion, ptexto and pTopControl2. Cell clicks either launch a stored
' file path or URL with Process.Start, or fall back to Modificar or Modificar1. DelGrid2_Click
' marks detail rows deleted, and SaveGrid2_Click writes them through Actualiza_Tabla.
Imports System.Data.OleDb
Imports System.IO
Imports System.IO.Directory
Imports Microsoft.Office.Interop
Imports System.Reflection.Missing
Imports System.Drawing.Printing
Imports Word = Microsoft.Office.Interop.Word


Partial Public Class Form1
#Region "Declara Forms"
    Inherits System.Windows.Forms.Form
#End Region

#Region " Código generado por el Diseñador de Windows Forms "


#End Region

#Region " Funciones de Ingreso/Modificar datos"

    ''' <summary>
    ''' Builds the edit view only when pMOD allows it; otherwise it shows msg_mod and leaves the
    ''' layout and controls untouched.
    ''' </summary>
    Sub Modificar1()
        If Not pMOD Then
            MsgBox(msg_mod, MsgBoxStyle.Information, "Info DBM4")
            Exit Sub
        End If
        ' Edits and deletions made in the grid and not yet saved stay pending for the return.
        BSrcDetails1.EndEdit()
        Dim pendientes As Boolean = ds.HasChanges

        ' Controls beyond the first three are the ones generated by an earlier edit view, so they
        ' must be cleared before new ones are built at the same positions.
        If TabPageMulti1.Controls.Count > 3 Then
            Dim i As Integer = 3
            ' Disposing a control removes it from Controls, so the same index is read again after
            ' each removal; the first three controls and DataGrid2 are kept.
            Do While i < TabPageMulti1.Controls.Count
                If TabPageMulti1.Controls.Item(i).Name.ToUpper <> "DATAGRID2" Then
                    TabPageMulti1.Controls.Item(i).Dispose()
                Else
                    i = i + 1
                End If
            Loop
        End If

        Treev1.Enabled = False
        DataGrid1.Visible = False
        DataGrid2.Visible = False
        RegresaGrid2.Enabled = True
        SaveGrid2.Enabled = True
        ModGrid2.Enabled = False
        pHijos = 1
        xOpcion = "M"
        ' The original Top is kept so RegresaGrid2_Click can undock TabControlMulti and put it
        ' back where it was.
        pTopControl2 = TabControlMulti.Top
        TabControlMulti.Dock = DockStyle.Top
        TabControlMulti.Height = (Me.Height) - 130
        pNoGrid = 0
        ' pNoveces is reset just before the test, so the build block below runs on every call.
        pNoveces = 0
        If pNoveces = 0 Then
            pLayout = "N"   'Variable para actualizar los campos.
            Dim cn As New OleDbConnection("Provider=vfpoledb;Data Source=DATABASE\DBFOXPRO.dbc")
            ' Each row returned from the table named in hSet1 describes one field. Columns are
            ' read by position, so the table's column order must not change.
            Dim sqlrowsdbf As String = "SELECT * FROM " + hSet1
            Dim cm As New OleDbCommand(sqlrowsdbf, cn)
            Dim dr As OleDbDataReader
            cn.Open()
            dr = cm.ExecuteReader()
            pNoCampos = 1
            pCols = 0
            pTop = 60
            pTabIndex = 10
            ' The BeginInit here is paired with the EndInit further down, around the acceptance of
            ' current rows.
            ds.Tables(1).BeginInit()
            Do While dr.Read()
                ' A definition row is used only when column 20 equals 1 and xAcceso is at most
                ' column 21. For example, with xAcceso = 2, a row with column 21 = 3 is built and
                ' one with column 21 = 1 is skipped.
                If dr.GetValue(20) = 1 And xAcceso <= dr.GetValue(21) Then
                    ' The create methods take no arguments and read these form-level fields, so
                    ' every value must be assigned before creaLabel and the type-specific creator
                    ' run.
                    pTipocampo = dr.GetValue(10)
                    pIndice = dr.GetValue(0)  'Indice para ordenar
                    pOrden = dr.GetValue(1)
                    pNameobj = dr.GetValue(2) 'Nombre objeto
                    pGet = RTrim(pNameobj)
                    pCampo = RTrim(dr.GetValue(3)) 'Nombre campo.
                    pLonguitud = dr.GetValue(4) 'Longuitud campo.
                    pTipo = dr.GetValue(5)  'Tipo campo
                    pFormato = pTipo    'Formato campos
                    pDecimal = dr.GetValue(6)    'Decimales
                    pOrigen = dr.GetValue(11)   'Origen PK
                    pAlto = dr.GetValue(12)     'Alto cntr
                    pAncho = dr.GetValue(13)  'Ancho cntr
                    pInmask = dr.GetValue(14).ToString    'Input mask
                    pAtributo = dr.GetValue(16)     'Atributo
                    pMayuscula = dr.GetValue(17)    'Valores Mayuscula/minuscula
                    pContramask = dr.GetValue(25).ToString 'Control de mascara
                    pEncabeza = RTrim(dr.GetValue(28))      'Encabezado del campo
                    ptexto = dr.GetValue(29).ToString     'Mensaje de ayuda
                    pTabla = RTrim(dr.GetValue(30))      'Tabla origen
                    ' The tab index is raised before creation, so the first accepted field gets
                    ' 11.
                    pTabIndex = pTabIndex + 1
                    pCols = pCols + 1
                    creaLabel()
                    ' The type name is trimmed before matching. An unrecognised type gets only its
                    ' label.
                    If Trim(pTipocampo) = "TextBox" Then
                        creaTextBox()
                    ElseIf Trim(pTipocampo) = "ComboBox" Then
                        creaComboBox()
                    ElseIf Trim(pTipocampo) = "ListBox" Then
                        creaListBox()
                    ElseIf Trim(pTipocampo) = "Imagen" Then
                        creaImage()
                    ElseIf Trim(pTipocampo) = "File" Then
                        creaFile()
                    ElseIf Trim(pTipocampo) = "Boolean" Then
                        creacheckBox()
                    End If
                    ' Advances by two for each accepted field, giving 1, 3, 5 and so on.
                    pNoCampos = pNoCampos + 2
                    ' Each field takes 35 pixels, plus 100 more when column 5 is MEMO. For three
                    ' fields where the second is MEMO, the tops are 60, 95 and 230.
                    pTop = pTop + 35
                    If pFormato.ToUpper = "MEMO" Then
                        pTop = pTop + 100
                    End If
                End If
            Loop
            cn.Close()
            pNoveces = 1
        End If
        psqlsentence = psqlsentence & pWhere
        DataGrid2.Visible = False
        ' Focus goes to whatever control sits at index 3 after the rebuild; this throws if fewer
        ' than four controls exist.
        TabPageMulti1.Controls.Item(3).Focus()
        ' With nothing pending from the grid, AcceptChanges marks the current rows unchanged, so
        ' HasChanges on return only reports edits made in this form.
        ds.Tables(1).EndInit()
        If Not pendientes Then ds.Tables(1).AcceptChanges()
        ds.Tables(1).BeginInit()
        ds.HasChanges(0)
        ' Lets the newly created controls paint before the handler returns.
        Application.DoEvents()
    End Sub

#End Region

#Region "Funciones de Botones y Menús"

    ''' <summary>
    ''' Restores the grid layout that Modificar1 replaced, asking first what to do with unsaved
    ''' edits.
    ''' </summary>
    Private Sub RegresaGrid2_Click(sender As Object, e As EventArgs) Handles RegresaGrid2.Click
        DataGrid2.Height = pPointer
        RegresaGrid2.Enabled = False
        TabControl1.Alignment = TabAlignment.Top
        ' Commits the edit in progress in the current row, so HasChanges below can see it.
        BSrcDetails1.EndEdit()
        ' The prompt appears only after an edit (M) or delete (D). xOpcion is cleared first, so a
        ' second return does not prompt again.
        If (xOpcion = "M" Or xOpcion = "D") And ds.HasChanges Then
            xOpcion = " "
            If MessageBox.Show(msg_savebefore, "Info DBM4 ", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Actualiza_Tabla()
                Textobarrainferior.Text = msg_opergood
            Else
                ' RejectChanges restores the original values of every table in ds. The
                ' AcceptChanges that follows then marks all remaining rows as unchanged.
                ds.RejectChanges()
                Textobarrainferior.Text = "  "
                Agrandar_Area.Enabled = False
                ds.AcceptChanges()
                ds.BeginInit()
                Application.DoEvents()
            End If
        End If
        TabControlMulti.Dock = DockStyle.None
        TabControlMulti.Top = pTopControl2
        ' The detail area takes half the form height minus 10, and DataGrid1 later fills the space
        ' above it.
        TabControlMulti.Height = Me.Height / 2 - 10
        DataGrid2.Visible = True
        RegresaGrid2.Enabled = False
        DataGrid2.Focus()
        ModGrid2.Enabled = True
        SaveGrid2.Enabled = False
        If TabPageMulti1.Controls.Count > 3 Then
            ' Unlike Modificar1, this loop starts at index 2, so it also disposes the control at
            ' index 2 unless that control is DataGrid2.
            Dim i As Integer = 2
            Do While i < TabPageMulti1.Controls.Count
                If TabPageMulti1.Controls.Item(i).Name.ToUpper <> "DATAGRID2" Then
                    TabPageMulti1.Controls.Item(i).Dispose()
                Else
                    i = i + 1
                End If
            Loop
        End If
        DataGrid1.Height = TabControlMulti.Top - 2
        DataGrid1.Visible = True
    End Sub

    Private Sub DataGrid2_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles DataGrid2.RowPostPaint
        If DataGrid2.Visible = False Then
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' For an image-typed cell, the column to its right holds a path. A path ending in a
    ''' three-letter extension is opened; anything else opens the edit form through Modificar.
    ''' </summary>
    Private Sub DataGrid1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid1.CellClick
        Dim iextension As Integer
        Dim strPath As String
        Menubotones.Enabled = True
        If DataGrid1.CurrentCell.ValueType.ToString = "System.Drawing.Image" Then
            If Len(RTrim(DataGrid1(e.ColumnIndex + 1, e.RowIndex).Value.ToString)) >= 1 Then
                Try
                    ' Value is an Object, so IndexOf is late-bound; a non-string value raises an
                    ' exception, which is reported before leaving the handler.
                    iextension = DataGrid1(e.ColumnIndex + 1, e.RowIndex).Value.IndexOf(".")
                Catch ex As Exception
                    MsgBox(ex.Message)
                    Exit Sub
                End Try
                ' IndexOf finds the first dot. "C:\a\b.jpg" has length 10 with its dot at 6 = 10 -
                ' 4, so it opens; "a.b.jpg" has its first dot at 1, not 3, so it goes to Modificar
                ' instead.
                If Len(RTrim(DataGrid1(e.ColumnIndex + 1, e.RowIndex).Value.ToString)) - 4 = iextension And Len(RTrim(DataGrid1(e.ColumnIndex + 1, e.RowIndex).Value.ToString)) >= 5 Then
                    ' The status text is saved here and put back once the launch attempt ends.
                    ptexto = Textobarrainferior.Text
                    ProgressBar1.Value = 50
                    ProgressBar1.Visible = True
                    Textobarrainferior.Text = msg_espere & " Rec No. " & RTrim(DataGrid1(e.ColumnIndex + 1, e.RowIndex).Value) & " ..."
                    Application.DoEvents()
                    ProgressBar1.Value = 90
                    Try
                        strPath = RTrim(DataGrid1(e.ColumnIndex + 1, e.RowIndex).Value)
                        ProgressBar1.Value = 120
                        ProgressBar1.Value = 140
                        Process.Start(strPath)
                    Catch ex As Exception
                        MsgBox(ex.Message + vbCr + vbCr + "Compruebe la ruta configurada de acceso", MsgBoxStyle.Information, "Información")
                    End Try
                    ProgressBar1.Visible = False
                    Textobarrainferior.Text = ptexto
                    ' Marks every row in ds unchanged, so edits not yet saved no longer count as
                    ' pending.
                    ds.AcceptChanges()
                Else
                    ds.HasChanges(0)
                    Modificar()
                End If
            Else
                ds.HasChanges(0)
                Modificar()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies the same extension test to the double-clicked cell itself, and also launches values
    ''' starting with HTTP in any case.
    ''' </summary>
    Private Sub DataGrid1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid1.CellDoubleClick
        Dim iextension As Integer
        If Len(RTrim(DataGrid1.CurrentCell.Value.ToString)) >= 1 Then
            Try
                iextension = RTrim(DataGrid1.CurrentCell.Value).IndexOf(".")
            Catch ex As Exception
                MsgBox(ex.Message)
                Exit Sub
            End Try
            Try
                ' And binds tighter than Or: a name with a three-letter extension or a value
                ' beginning with "HTTP" is opened.
                If Len(RTrim(DataGrid1.CurrentCell.Value.ToString)) - 4 = iextension And Len(RTrim(DataGrid1.CurrentCell.Value.ToString)) >= 5 Or DataGrid1.CurrentCell.Value.ToString.ToUpper.StartsWith("HTTP") Then
                    ptexto = Textobarrainferior.Text
                    ProgressBar1.Visible = True
                    Textobarrainferior.Text = msg_espere & "  Rec No. " & RTrim(DataGrid1.CurrentCell.Value) & " ..."
                    Application.DoEvents()
                    ProgressBar1.Value = 50
                    Dim pFileopen As String
                    pFileopen = RTrim(DataGrid1.CurrentCell.Value)
                    Try
                        ProgressBar1.Value = 130
                        Process.Start(pFileopen)
                    Catch ex As Exception
                        MsgBox(ex.Message + vbCr + vbCr + "Compruebe la ruta configurada de acceso", MsgBoxStyle.Information, "Información")
                    End Try
                    ProgressBar1.Visible = False
                    Textobarrainferior.Text = ptexto
                    ds.AcceptChanges()
                Else
                    ds.HasChanges(0)
                    Modificar()
                End If
            Catch ex As Exception
            End Try
        Else
            ds.HasChanges(0)
            Modificar()
        End If
    End Sub

    ''' <summary>
    ''' Moves the toolbar to DataGrid2's buttons. Saving stays disabled until a delete turns it back
    ''' on.
    ''' </summary>
    Private Sub DataGrid2_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid2.CellClick
        Menubotones.Enabled = False
        MenuBotones_Grid2.Enabled = True
        SaveGrid2.Enabled = False
        AddGrid2.Enabled = True
        DelGrid2.Enabled = True
        PrevGrid2.Enabled = True
        NextGrid2.Enabled = True
        PrimeroGrid2.Enabled = True
        UltimoGrid2.Enabled = True
        DataGrid2.ScrollBars = ScrollBars.Both
    End Sub

    ''' <summary>
    ''' Same test as DataGrid1, without the HTTP case and with no guard around IndexOf. Non-file
    ''' values open the edit view through Modificar1.
    ''' </summary>
    Private Sub DataGrid2_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid2.CellDoubleClick
        Dim iextension As Integer
        If Len(RTrim(DataGrid2.CurrentCell.Value.ToString)) >= 1 Then
            iextension = RTrim(DataGrid2.CurrentCell.Value).IndexOf(".")
            If Len(RTrim(DataGrid2.CurrentCell.Value.ToString)) - 4 = iextension And Len(RTrim(DataGrid2.CurrentCell.Value.ToString)) >= 5 Then
                ptexto = Textobarrainferior.Text
                ProgressBar1.Visible = True
                Textobarrainferior.Text = msg_espere & "  Rec No. " & RTrim(DataGrid2.CurrentCell.Value) & " ..."
                Application.DoEvents()
                ProgressBar1.Value = 50
                Dim pFileopen As String
                pFileopen = RTrim(DataGrid2.CurrentCell.Value)
                Try
                    ProgressBar1.Value = 130
                    Process.Start(pFileopen)
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
                ProgressBar1.Visible = False
                Textobarrainferior.Text = ptexto
                ds.AcceptChanges()
            Else
                ds.HasChanges(0)
                Modificar1()
            End If
        Else
            ds.HasChanges(0)
            Modificar1()
        End If
    End Sub

    ''' <summary>
    ''' Deleting requires pDEL. Without it, msg_mod is shown and nothing is removed.
    ''' </summary>
    Private Sub DelGrid2_Click(sender As Object, e As EventArgs) Handles DelGrid2.Click
        If Not pDEL Then
            MsgBox(msg_mod, MsgBoxStyle.Information, "Info DBM4")
            Exit Sub
        End If
        If DataGrid2.SelectedRows.Count > 0 Then
            If MessageBox.Show(msg_operdel, "Info DBM4 ", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                DeshacerCambios.Enabled = True
                ' With several rows selected, each bound DataRowView is deleted. Rows that already
                ' exist are marked Deleted and stay in the table until Actualiza_Tabla or
                ' AcceptChanges runs; newly added rows are removed at once.
                If DataGrid2.SelectedRows.Count > 1 Then
                    xOpcion = "D"
                    Try
                        For Each drv As DataGridViewRow In DataGrid2.SelectedRows
                            Dim row As Data.DataRowView
                            row = drv.DataBoundItem
                            row.Delete()
                        Next
                        Textobarrainferior.Text = msg_opergood
                        SaveGrid2.Enabled = True
                    Catch ex As Exception
                        MsgBox(msg_errordel, MsgBoxStyle.Information, "Info DBM4")
                    End Try
                    Application.DoEvents()
                ElseIf DataGrid2.SelectedRows.Count = 1 Then
                    Try
                        xOpcion = "D"
                        ' RemoveCurrent removes the BindingSource's current item rather than
                        ' reading the selection, so it relies on the selected row being current.
                        BSrcDetails1.RemoveCurrent()
                        Textobarrainferior.Text = DataGrid2.SelectedRows.Count.ToString + " Registro eliminado..."
                        SaveGrid2.Enabled = True
                    Catch ex As Exception
                        MsgBox(msg_errordel, MsgBoxStyle.Information, "Info DBM4")
                    End Try
                End If
            Else
                ' Declining the confirmation clears the pending operation and keeps saving
                ' disabled.
                xOpcion = " "
                SaveGrid2.Enabled = False
                Textobarrainferior.Text = msg_opercan
            End If
        Else
            MsgBox(msg_selecfila, MsgBoxStyle.Information, "Info DBM4")
        End If
    End Sub

    ''' <summary>
    ''' Saving goes entirely through Actualiza_Tabla, the same routine RegresaGrid2_Click uses when
    ''' the user agrees to save.
    ''' </summary>
    Private Sub SaveGrid2_Click(sender As Object, e As EventArgs) Handles SaveGrid2.Click
        Actualiza_Tabla()
    End Sub

#End Region

End Class
