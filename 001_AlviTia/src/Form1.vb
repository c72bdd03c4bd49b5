' Main window of a menu-driven data browser. Choosing an entry in ComboMenu2 runs Armo_Pantalla,
' which reads that set's dictionary and relation from BDMENU, and then subabrir, which fills the
' shared DataSet ds with the master table and any detail table and binds them to DataGrid1 and
' DataGrid2 through BSrc and BSrcDetails1. Edits, deletions and additions stay pending in ds until
' Botonaceptar runs Actualiza_Tabla, which writes them back row by row with key-based commands, or
' until DeshacerCambios rejects them. Modificar replaces the grid with a per-field form built from
' the same dictionary. Display preferences changed from the toolbar are written to zConfigura on
' close and reapplied on load. Most state lives in form-wide p* variables, so Armo_Pantalla must
' run before subabrir, and subabrir must run before any save or form view.
Imports MySql.Data.MySqlClient
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Advantage.Data.Provider
Imports System.ComponentModel
Imports System.Data
Imports System.Drawing
Imports Oracle.DataAccess.Client

Partial Public Class Form1
   Inherits System.Windows.Forms.Form

   ' The dictionaries of the open set and of its detail.
   Private campos_set As DataTable
   ''' <summary>
   ''' Holds the detail dictionary. It is assigned only when the set has a relation, so it can still
   ''' hold a previous set's detail; every reader checks pRelation &gt; 0 first.
   ''' </summary>
   Private campos_hijo As DataTable

   ''' <summary>
   ''' This handler serves two purposes. While a set is open, it closes the data view and returns
   ''' the toolbar to its no-set state. When no set is open, it calls Salida instead.
   ''' </summary>
   Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
       If TabControl1.Visible Then
          ' The tree and Panel1 are re-enabled only when the tab control does not start at the
          ' form's left edge.
          If TabControl1.Left > 0 Then
             Treev1.Enabled = True
             Panel1.Visible = True
          End If
          pNoveces = 0
          TabControl1.Visible = False
          TabControlMulti.Visible = False
          Textobarrainferior.Text = " "
          BotonAbrir.Enabled = True
          BotonBuscar.Enabled = True
          BotonModificar.Enabled = False
          Botondelete.Enabled = False
          Botonanterior.Enabled = False
          Botonprimero.Enabled = False
          Botonultimo.Enabled = False
          Botonsiguiente.Enabled = False
          Agrandar_Area.Enabled = False
          GridCentrar.Enabled = False
          Letramas.Enabled = False
          Letramenos.Enabled = False
          Save_Report.Enabled = False
          BotonNuevo.Enabled = False
          Botondescartar.Enabled = False
          Fuentes.Enabled = False
          Treev1.Enabled = True
          pWindow = 0
       Else
          Salida()
       End If
   End Sub

   ''' <summary>
   ''' Leaves the form view. It removes every dynamically created control after the first two except
   ''' DataGrid1, then returns to the first tab.
   ''' </summary>
   Private Sub ToolStripButton9_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Botondescartar.Click
       If TabPage1.Controls.Count > 2 Then
          ' Disposing a control removes it from TabPage1.Controls, and the next control shifts
          ' into index i. For that reason i grows only when DataGrid1 is skipped. Example: with
          ' controls [a, b, x, DataGrid1, y], x is disposed at i = 2, DataGrid1 is skipped, then y
          ' is disposed at i = 3.
          If TabPage1.Controls.Count > 3 Then
             Dim i As Integer

             i = 2
             While i < TabPage1.Controls.Count
                If TabPage1.Controls(i).Name.ToUpper <> "DATAGRID1" Then
                   TabPage1.Controls(i).Dispose()
                Else
                   i = i + 1
                End If
             End While
          End If
          DataGrid1.ScrollBars = ScrollBars.Both
       End If
       DataGrid1.Visible = False
       Colores.Enabled = True
       TabControl1.SelectedIndex = 0
   End Sub

   Private Sub ToolStripButton14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton14.Click
       Treev1.CollapseAll()
   End Sub

   Private Sub ToolStripButton13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton13.Click
       Treev1.ExpandAll()
   End Sub

   Public Sub New()
       InitializeComponent()
   End Sub

   ''' <summary>
   ''' The colour applies to whichever view is showing. With the grid hidden it colours the form
   ''' page; with the grid visible it sets the grid's alternating-row back colour. Either value is
   ''' stored as an ARGB number for the preferences saved on close.
   ''' </summary>
   Private Sub Colores_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Colores.Click
       If DataGrid1.Visible = False AndAlso ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
          pcolortab = ColorDialog1.Color.ToArgb
          TabPage1.BackColor = Color.FromArgb(pcolortab)
       End If
       If DataGrid1.Visible AndAlso ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
          pcoloraltergrid = ColorDialog1.Color.ToArgb
          DataGrid1.AlternatingRowsDefaultCellStyle.BackColor = Color.FromArgb(pcoloraltergrid)
       End If
   End Sub

   ''' <summary>
   ''' Enlarges the grid font by one point, up to 16, when the grid is showing. When the form view
   ''' is showing and holds fields, it enlarges the page font up to 17 instead. Headers are kept one
   ''' point above the cells.
   ''' </summary>
   Private Sub Letramas_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Letramas.Click
       Dim cnt As Integer

       If DataGrid1.Visible And pletragrid < 16 Then
          pletragrid = pletragrid + 1
          Dim fuenteColumnas As New Font(pletragrids, pletragrid, FontStyle.Regular)
          DataGrid1.RowsDefaultCellStyle.Font = fuenteColumnas
          DataGrid1.AlternatingRowsDefaultCellStyle.Font = fuenteColumnas

          Dim fuenteCabezera As New Font(pletragrids, pletragrid + 1, FontStyle.Regular)
          DataGrid1.ColumnHeadersDefaultCellStyle.Font = fuenteCabezera
          ' Recomputes the header row height so the larger header font is not clipped.
          DataGrid1.AutoResizeColumnHeadersHeight(-1)
       End If

       If DataGrid1.Visible = False And TabPage1.Controls.Count > 4 And pletracampo < 17 Then
          pletracampo = pletracampo + 1
          Dim fuente As New Font(pletratab, pletracampo)
          TabPage1.Font = fuente
          ' Index 0 to 2 hold the page's fixed controls, so only the generated ones from index 3
          ' on are examined.
          For cnt = 3 To TabPage1.Controls.Count - 1
             If TabPage1.Controls(cnt).GetType.ToString = "System.Windows.Forms.PictureBox" Then
                   ' Each press grows an image by 100 pixels in both directions until its height
                   ' reaches 450. Example: 250 → 350 → 450, after which further presses leave it
                   ' unchanged.
                   If TabPage1.Controls(cnt).Height < 450 Then
                      TabPage1.Controls(cnt).Height = TabPage1.Controls(cnt).Height + 100
                      TabPage1.Controls(cnt).Width = TabPage1.Controls(cnt).Width + 100
                      TabPage1.Controls(cnt).Top = TabPage1.Controls(cnt).Location.Y - 20
                      TabPage1.Controls(cnt).ResumeLayout()
                   End If
                End If
          Next cnt
       End If
   End Sub

   Private Sub Letramenos_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Letramenos.Click
       Dim cnt As Integer

       ' The reverse of Letramas. It shrinks the grid font to no less than 8 and the field font to
       ' no less than 8. Here the headers get the same size as the cells.
       If DataGrid1.Visible And pletragrid > 8 Then
          pletragrid = pletragrid - 1
          Dim fuenteColumnas As New Font(pletragrids, pletragrid, FontStyle.Regular)
          DataGrid1.ColumnHeadersDefaultCellStyle.Font = fuenteColumnas
          DataGrid1.RowsDefaultCellStyle.Font = fuenteColumnas
          DataGrid1.AlternatingRowsDefaultCellStyle.Font = fuenteColumnas
          DataGrid1.AutoResizeColumnHeadersHeight(-1)
       End If

       If DataGrid1.Visible = False And TabPage1.Controls.Count > 4 And pletracampo > 8 Then
          pletracampo = pletracampo - 1
          Dim fuente As New Font(pletratab, pletracampo)
          TabPage1.Font = fuente
          For cnt = 3 To TabPage1.Controls.Count - 1
             If TabPage1.Controls(cnt).GetType.ToString = "System.Windows.Forms.PictureBox" Then
                   TabPage1.Controls(cnt).Height = TabPage1.Controls(cnt).Height - 50
                   TabPage1.Controls(cnt).Width = TabPage1.Controls(cnt).Width - 50
                   TabPage1.Controls(cnt).Top = TabPage1.Controls(cnt - 1).Location.Y - 20
                   TabPage1.Controls(cnt).ResumeLayout()
                End If
          Next cnt
       End If
   End Sub

   Private Sub colores1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
       If ColorDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
          BackColor = ColorDialog1.Color
          pcolordesk = ColorDialog1.Color.ToArgb
       End If
   End Sub

   ''' <summary>
   ''' Applies a chosen font. On the form view, a size above 16 needs confirmation. On the grid, the
   ''' font is applied to headers, rows and alternating rows.
   ''' </summary>
   Private Sub Fuentes_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fuentes.Click
       If FontDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
          If (DataGrid1.Visible = False) And (TabPage1.Controls.Count > 4) Then
                pletracampo = FontDialog1.Font.Size
                If pletracampo > 16 Then
                   If MessageBox.Show(msg_confirmoper, "Info DBM4 ", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                      TabPage1.Font = FontDialog1.Font
                   Else
                      Textobarrainferior.Text = msg_opercan
                   End If
                Else
                   TabPage1.Font = FontDialog1.Font
                End If
                ' The preference variables are read back from TabPage1.Font rather than from the
                ' dialog. If the user declined the large font, they therefore keep the font that
                ' is really in use.
                pletracampo = TabPage1.Font.Size
                ptsizetab = TabPage1.Font.Size
                pletratab = TabPage1.Font.Name
             End If
          If DataGrid1.Visible Then
             pletragrid = pletragrid - 1
             DataGrid1.ColumnHeadersDefaultCellStyle.Font = FontDialog1.Font
             DataGrid1.RowsDefaultCellStyle.Font = FontDialog1.Font
             DataGrid1.AlternatingRowsDefaultCellStyle.Font = FontDialog1.Font
             pletragrid = FontDialog1.Font.Size
             pletragrids = Trim(FontDialog1.Font.Name)
          End If
       End If
   End Sub

   ''' <summary>
   ''' Deleting needs the delete right pDEL, and Excel sets are refused. Deleted rows are only
   ''' marked in ds; nothing reaches the data until Botonaceptar runs Actualiza_Tabla, and
   ''' DeshacerCambios can still restore them.
   ''' </summary>
   Private Sub Botondelete_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Botondelete.Click
       If (pDEL = False) Then
          MsgBox(msg_mod, MsgBoxStyle.Information, "Info DBM4")
       Else
          If Trim(pTipoConnect).ToUpper = "EXCEL" Then
                MsgBox(msg_notdelexcel, MsgBoxStyle.Information, "Info DBM4")
                Exit Sub
             End If
          If DataGrid1.Visible = True Then
                BotonModificar.Enabled = False
             End If
          If DataGrid1.SelectedRows.Count > 0 Then
                If MessageBox.Show(msg_operdel, "Info DBM4", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                   DeshacerCambios.Enabled = True
                   ' With several rows selected, each bound DataRowView is deleted directly. With
                   ' one row selected, the binding source removes its current item.
                   If DataGrid1.SelectedRows.Count > 1 Then
                      xOpcion = "D"
                      Try
                         For Each rowx As DataGridViewRow In DataGrid1.SelectedRows
                            ' DataBoundItem is the DataRowView behind the grid row, because the
                            ' grid is bound to BSrc over a DataTable.
                            Dim row As DataRowView = DirectCast(rowx.DataBoundItem, DataRowView)
                            row.Delete()
                         Next
                         Textobarrainferior.Text = msg_opergood
                         Botonaceptar.Enabled = True
                      Catch exs As Exception
                         MsgBox(msg_errordel & vbCr & vbCr & exs.Message, MsgBoxStyle.Information, "Info DBM4")
                      End Try
                      ' Lets the grid repaint after the rows are removed, before the handler
                      ' returns.
                      Application.DoEvents()
                      Exit Sub
                   ElseIf DataGrid1.SelectedRows.Count = 1 Then
                      Try
                         xOpcion = "D"
                         BSrc.RemoveCurrent()
                         Textobarrainferior.Text = DataGrid1.SelectedRows.Count.ToString & " Registro eliminado..."
                         Botonaceptar.Enabled = True
                      Catch exs As Exception
                         MsgBox(msg_errordel & vbCr & vbCr & exs.Message, MsgBoxStyle.Information, "Info DBM4")
                      End Try
                   End If
                Else
                   xOpcion = " "
                   DeshacerCambios.Enabled = False
                   Textobarrainferior.Text = msg_opercan
                End If
             Else
                MsgBox(msg_selecfila, MsgBoxStyle.Information, "Info DBM4")
                Exit Sub
             End If
       End If
   End Sub

   ''' <summary>
   ''' Switches the grid between whole-row selection with click-to-sort columns and column
   ''' selection.
   ''' </summary>
   Private Sub GridCentrar_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridCentrar.Click
       If DataGrid1.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
          pCiclo = 0
          ' Every column must stop being sortable before the switch. DataGridView refuses
          ' ColumnHeaderSelect while any column's SortMode is Automatic.
          While pCiclo <= DataGrid1.Columns.Count - 1
             DataGrid1.Columns(pCiclo).SortMode = DataGridViewColumnSortMode.NotSortable
             pCiclo = pCiclo + 1
          End While
          DataGrid1.SelectionMode = DataGridViewSelectionMode.ColumnHeaderSelect
          GridCentrar.ToolTipText = "Modo Seleccion 1 o más Columnas"
       Else
          ' In this branch the order is reversed: the selection mode changes first, and only then
          ' may columns become Automatic again.
          DataGrid1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
          pCiclo = 0
          While pCiclo <= DataGrid1.Columns.Count - 1
             DataGrid1.Columns(pCiclo).SortMode = DataGridViewColumnSortMode.Automatic
             pCiclo = pCiclo + 1
          End While
          GridCentrar.ToolTipText = "Columnas en modo Sort"
       End If
   End Sub

   ''' <summary>
   ''' Copies the selected cells with their column headers as the first line.
   ''' </summary>
   Private Sub opcopiar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opcopiar.Click
       DataGrid1.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText

       ' Attempt to add all the current selected cells' values to the clipboard
       If DataGrid1.GetCellCount(DataGridViewElementStates.Selected) > 0 Then
          ' Attempt to add all the current selected cells' values to the clipboard
          Try
             ' GetClipboardContent builds text and HTML formats from the selected cells. An
             ' ExternalException, raised when the clipboard is held by another process, is
             ' swallowed, so the copy silently does nothing.
             Clipboard.SetDataObject(DataGrid1.GetClipboardContent())
          Catch exc As System.Runtime.InteropServices.ExternalException
          End Try
       End If
   End Sub
   ''' <summary>
   ''' Same as opcopiar, but without the header line, so only the cell values are copied.
   ''' </summary>
   Private Sub CopiarSoloDatos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopiarSoloDatos.Click
       ' Set the ClipBoardCopyMode property.
       DataGrid1.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText

       ' Attempt to add all the current selected cells' values to the clipboard
       If DataGrid1.GetCellCount(DataGridViewElementStates.Selected) > 0 Then
          Try
             Clipboard.SetDataObject(DataGrid1.GetClipboardContent())
          Catch exc As System.Runtime.InteropServices.ExternalException
          End Try
       End If
   End Sub

   ''' <summary>
   ''' Shows in the status bar which column the grid is now sorted by, using its visible caption.
   ''' </summary>
   Private Sub DataGrid1_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid1.Sorted
       pCols = Me.DataGrid1.SortedColumn.Index
       Textobarrainferior.Text = msg_sortby & "  " & RTrim(DataGrid1.Columns(pCols).HeaderText).ToUpper
   End Sub

   ''' <summary>
   ''' Context-menu variant of the multi-row delete. It only acts when more than one row is
   ''' selected, and it leaves rows marked deleted in ds until Actualiza_Tabla or DeshacerCambios.
   ''' </summary>
   Private Sub EliminarRegistrosSeleccionados_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EliminarRegistrosSeleccionados.Click
       'Opcion cuando se selecciona ROWS en vez de filas
       If DataGrid1.SelectedRows.Count > 1 Then
          If MessageBox.Show(msg_operdel, "Info DBM4", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
             Try
                For Each rowx As DataGridViewRow In DataGrid1.SelectedRows
                   Dim row As DataRowView = DirectCast(rowx.DataBoundItem, DataRowView)
                   row.Delete()
                Next
                Textobarrainferior.Text = msg_opergood
                Botonaceptar.Enabled = True
             Catch exs As Exception
                MsgBox(msg_errordel & vbCr & vbCr & exs.Message, MsgBoxStyle.Information, "Info DBM4")
             End Try
             Application.DoEvents()
             DeshacerCambios.Enabled = True
          Else
             Textobarrainferior.Text = msg_opercan
          End If
       Else
          Textobarrainferior.Text = msg_selecfila
       End If
   End Sub

   Private Sub SeleccionarTodosLosRegistros_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeleccionarTodosLosRegistros.Click
       DataGrid1.SelectAll()
   End Sub

   Private Sub DeshacerSeleccion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeshacerSeleccion.Click
       DataGrid1.ClearSelection()
       EliminarRegistrosSeleccionados.Enabled = False
   End Sub

   Private Sub DataGrid1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid1.SelectionChanged
       ' The bulk delete follows Botondelete's rules: the delete right, and never an Excel set.
       EliminarRegistrosSeleccionados.Enabled = DataGrid1.SelectedRows.Count > 1 And pDEL And Trim(pTipoConnect).ToUpper <> "EXCEL"
   End Sub

   ''' <summary>
   ''' Undoes pending changes to the master table. Added rows vanish, deleted rows return and edited
   ''' rows revert to the values they had at the last AcceptChanges.
   ''' </summary>
   Private Sub DeshacerCambios_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeshacerCambios.Click
       Try
          ds.Tables(pNamefile).RejectChanges()
          ' On the form view the position is stepped back and the current item re-read so the
          ' fields show the restored values.
          If DataGrid1.Visible = False Then
             BSrc.MovePrevious()
             BSrc.ResetCurrentItem()
             Ajustes_Pantalla()
             Application.DoEvents()
             Textobarrainferior.Text = msg_opergood
          End If
          ' Marks whatever is left in ds as unchanged, so a later save does not resend it.
          ds.AcceptChanges()
          ds.BeginInit()
          Application.DoEvents()
       Catch exs As Exception
          MsgBox(msg_error & vbCr & vbCr & exs.Message, MsgBoxStyle.Exclamation, "Info DBM4")
       End Try
       DeshacerCambios.Enabled = False
   End Sub

   ''' <summary>
   ''' Toggles scroll bars on the form page. They are needed when the generated fields run past its
   ''' bottom edge.
   ''' </summary>
   Private Sub Agrandar_Area_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Agrandar_Area.Click
       If TabPage1.AutoScroll Then
          TabPage1.AutoScroll = False
       Else
          TabPage1.AutoScroll = True
       End If
   End Sub

   ''' <summary>
   ''' Sets the form's back colour and keeps its ARGB value for the preferences saved on close.
   ''' </summary>
   Private Sub FondoColor_Form1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FondoColor_Form1.Click
       If ColorDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
          BackColor = ColorDialog1.Color
          pcolordesk = ColorDialog1.Color.ToArgb
       End If
   End Sub

   Private Sub Menu_Form1_Expandir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Form1_Expandir.Click
       ' Stretch fills the form and ignores the picture's aspect ratio, whereas Zoom, used by
       ' Centrar, keeps the ratio and centres the picture.
       BackgroundImageLayout = ImageLayout.Stretch
   End Sub

   Private Sub Menu_Form1_Centrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Form1_Centrar.Click
       BackgroundImageLayout = ImageLayout.Zoom
   End Sub

   Private Sub Menu_Form1_Normal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Form1_Normal.Click
       BackgroundImageLayout = ImageLayout.None
   End Sub

   Private Sub Menu_Form1_Buscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Form1_Buscar.Click
       ' The working directory is saved and restored because the file dialog can change it. The
       ' relative paths "SETDBF\BDMENU.dbc" and "Iconos" used elsewhere depend on it.
       pdirectory = My.Computer.FileSystem.CurrentDirectory
       If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
          Dim imagen As Image = Image.FromFile(OpenFileDialog1.FileName.ToString)
          BackgroundImage = imagen
          BackgroundImageLayout = ImageLayout.Zoom
          My.Computer.FileSystem.CurrentDirectory = pdirectory
          Menu_Form1_Centrar.Enabled = True
          Menu_Form1_Expandir.Enabled = True
          Menu_Form1_Normal.Enabled = True
          ' The full path is kept so Form1_Load can show the same image next time, provided the
          ' file still exists.
          pimagendesk = OpenFileDialog1.FileName.ToString
       End If
   End Sub

   ''' <summary>
   ''' Opens the set chosen in the menu combo. It clears all state left by the previous set, removes
   ''' its generated controls, resets the toolbar, reads the new dictionary in Armo_Pantalla and
   ''' loads the data in subabrir.
   ''' </summary>
   Private Sub ComboMenu2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboMenu2.SelectedIndexChanged
       ' An empty filter makes subabrir load the whole table.
       pWhere = ""
       xOpcion = "A"
       TabControlMulti.Visible = False
       pRelation = 0
       pError = 0
       pWindow = 0
       pNoveces = 0
       pNoGrid = 0                  ' Lo uso para evitar que se vuelva a crear la grilla en algunos casos...
       pCiclo = 1
       If TabPage1.Controls.Count > 3 Then
          Dim i As Integer

          i = 2
          ' Same removal pattern as in Botondescartar: i advances only past DataGrid1, because
          ' each disposed control shifts the next one into place.
          While i < TabPage1.Controls.Count
             If TabPage1.Controls(i).Name.ToUpper <> "DATAGRID1" Then
                   TabPage1.Controls(i).Dispose()
                Else
                   i = i + 1
                End If
          End While
       End If
       BotonBuscar.Image = Image.FromFile(IO.Path.Combine("Iconos", "172.ico"))

       BotonAbrir.Enabled = True
       BotonBuscar.Enabled = True
       BotonModificar.Enabled = False
       Botonaceptar.Enabled = False
       Botondelete.Enabled = False
       Botonanterior.Enabled = False
       Botonprimero.Enabled = False
       Botonultimo.Enabled = False
       Botonsiguiente.Enabled = False
       Botondescartar.Enabled = True
       GridCentrar.Enabled = False
       Letramas.Enabled = False
       Letramenos.Enabled = False
       Fuentes.Enabled = False

       DataGrid1.ScrollBars = ScrollBars.Both
       DataGrid1.ClearSelection()
       ' Removes the previous set's columns; binding the new table generates fresh ones.
       DataGrid1.Columns.Clear()
       DataGrid1.Visible = False
       DataGrid1.Width = TabControl1.Width - 12
       If pRelation > 0 Then
          DataGrid1.Height = TabControlMulti.Top - 14
       Else
          DataGrid1.Height = TabControl1.Height - 65
       End If
       ' Must come before subabrir. It sets vSet, pStringConnect, pNamefile, the relation
       ' variables and campos_set, all of which subabrir reads.
       Armo_Pantalla()
       pError = 0
       pWhere = ""
       xOpcion = "A"
       Call subabrir()
   End Sub

   ''' <summary>
   ''' Saves the display preferences to zConfigura on closing. The statement has no WHERE clause, so
   ''' every row of that table receives the values.
   ''' </summary>
   Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
       Dim cmcon As OleDbConnection
       Dim comando As OleDbCommand

       psqlsentence = "letragrid =? , letratab=?"
       psqlsentence = psqlsentence & ", tsizegrid=? ,tsizetab=?"
       psqlsentence = psqlsentence & ", colortab=? ,Colordesk =?"
       psqlsentence = psqlsentence & ", Imagedesk=?"
       psqlsentence = psqlsentence & ", Colorgrid=?"
       psqlsentence = psqlsentence & ", Colortreev=?"
       cmcon = New OleDbConnection("Provider=vfpoledb;Data Source=SETDBF\BDMENU.dbc;Exclusive=NO;NULL=NO")
       cmcon.Open()
       comando = New OleDbCommand()
       comando.CommandText = "UPDATE zConfigura SET " & psqlsentence & ";"
       comando.CommandType = CommandType.Text
       ' OLE DB uses positional ? markers, so the parameters must be added in the same order as
       ' the SET list; their names are ignored. A value that was never set is written as an empty
       ' string, which Form1_Load treats as "not set".
       comando.Parameters.AddWithValue("letragrid", If(pletragrids, ""))
       comando.Parameters.AddWithValue("letratab", If(pletratab, ""))
       comando.Parameters.AddWithValue("tsizegrid", pletragrid)
       comando.Parameters.AddWithValue("tsizetab", pletracampo)
       comando.Parameters.AddWithValue("colortab", If(pcolortab, ""))
       comando.Parameters.AddWithValue("Colordesk", If(pcolordesk, ""))
       comando.Parameters.AddWithValue("Imagedesk", If(pimagendesk, ""))
       comando.Parameters.AddWithValue("Colorgrid", If(pcoloraltergrid, ""))
       comando.Parameters.AddWithValue("Colortreev", If(pcolortreeview, ""))
       comando.Connection = cmcon
       comando.ExecuteNonQuery()
       cmcon.Close()
       LoginForm1.Close()
       Form4.Close()
   End Sub

   Private Sub DataGrid1_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid1.CellEnter
       Menubotones.Enabled = True
   End Sub

   ''' <summary>
   ''' The form's own context menu is available only while neither the grid nor the tab control is
   ''' shown.
   ''' </summary>
   Private Sub MenuBotonR_Form1_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MenuBotonR_Form1.Opening
       If DataGrid1.Visible Or TabControl1.Visible Then
          Me.ContextMenuStrip.Enabled = False
       Else
          Me.ContextMenuStrip.Enabled = True
       End If
   End Sub

   ''' <summary>
   ''' Clearing pimagendesk means the empty value is saved on close, so no image is loaded on the
   ''' next start.
   ''' </summary>
   Private Sub QuitarImagenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuitarImagenToolStripMenuItem.Click
       Me.BackgroundImage = Nothing
       pimagendesk = ""
   End Sub

   Private Sub DataGrid1_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGrid1.RowPostPaint
       If DataGrid1.Visible = True Then

       End If
   End Sub

   Private Sub ModGrid2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModGrid2.Click
       Call Modificar1()
   End Sub

   ''' <summary>
   ''' The saved preferences (colours, background image, fonts) are applied and the menu tree is
   ''' built from menutree.
   ''' </summary>
   Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
       ' Each saved preference is applied only when it is not empty. Sizes also need to be
       ' positive, and the image file must still exist.
       If pcolordesk <> "" Then BackColor = Color.FromArgb(pcolordesk)
       If pcolortab <> "" Then TabPage1.BackColor = Color.FromArgb(pcolortab)
       If pcoloraltergrid <> "" Then DataGrid1.AlternatingRowsDefaultCellStyle.BackColor = Color.FromArgb(pcoloraltergrid)
       If pcolortreeview <> "" Then Treev1.BackColor = Color.FromArgb(pcolortreeview)
       If pimagendesk <> "" AndAlso IO.File.Exists(pimagendesk) Then
          BackgroundImage = Image.FromFile(pimagendesk)
          BackgroundImageLayout = ImageLayout.Zoom
       End If
       If pletragrids <> "" And pletragrid > 0 Then
          DataGrid1.RowsDefaultCellStyle.Font = New Font(pletragrids, pletragrid, FontStyle.Regular)
          DataGrid1.AlternatingRowsDefaultCellStyle.Font = DataGrid1.RowsDefaultCellStyle.Font
          ' Headers get one point more than cells, the same spacing that Letramas keeps.
          DataGrid1.ColumnHeadersDefaultCellStyle.Font = New Font(pletragrids, pletragrid + 1, FontStyle.Regular)
       End If
       If pletratab <> "" And pletracampo > 0 Then TabPage1.Font = New Font(pletratab, pletracampo)
       Abresetdbf()
       Treev1.ExpandAll()
   End Sub

   ''' <summary>
   ''' Finds the set of the entry chosen in ComboMenu2 and reads its dictionary: the data's kind,
   ''' file and table, the fields the user's level may see (in Orden) and the set's detail table.
   ''' </summary>
   Sub Armo_Pantalla()
       ' Only non-root menu entries (Parent > 0) name a set, and the entry is matched by its
       ' trimmed text.
       Dim cn As New OleDbConnection("Provider=vfpoledb;Data Source=SETDBF\BDMENU.dbc;Exclusive=NO;NULL=NO")
       Dim cm As New OleDbCommand("SELECT nameset FROM menutree WHERE trim(Text) = ? AND Parent > 0", cn)
       cm.Parameters.AddWithValue("Text", Trim(ComboMenu2.Text))
       cn.Open()
       vSet = Trim(cm.ExecuteScalar())
       cm = New OleDbCommand("SELECT * FROM zrelaciones WHERE trim(proceso) = ?", cn)
       cm.Parameters.AddWithValue("proceso", vSet)
       Dim dr As OleDbDataReader = cm.ExecuteReader()
       pRelation = 0
       ' Every relation row of the set is counted in pRelation, but only the first one supplies
       ' the master and detail tables, their key fields, the detail tab caption and the detail
       ' dictionary.
       While dr.Read()
          pRelation = pRelation + 1
          If pRelation = 1 Then
             ptabla1 = Trim(dr("tablapadre"))
             pcampo1 = Trim(dr("clavepadre"))
             ptabla2 = Trim(dr("tablahijo"))
             pcampo2 = Trim(dr("clavehijo"))
             pNamehijo = ptabla2
             ' This name links the relation in ds to BSrcDetails1.DataMember in subabrir, so both
             ' must use it.
             pRelatename = ptabla1 & "_" & ptabla2
             pHijosPantalla = Trim(dr("titulohijo"))
             hSet1 = Trim(dr("dicchijo"))
          End If
       End While
       cn.Close()

       campos_set = Lee_Diccionario(vSet)
       ' The first dictionary row also carries the set-level title, connection kind, location and
       ' file. A set with an empty dictionary therefore fails here with an index error.
       Dim primero As DataRow = campos_set.Rows(0)
       pTitulo = Trim(primero("titulo"))
       ' Upper-cased so that every later check against "EXCEL" matches regardless of how the
       ' dictionary spells it.
       pTipoConnect = Trim(primero("conname")).ToUpper
       pPathFile = Trim(primero("ubicacion"))
       pNamefile = Trim(primero("archivo"))
       If pTipoConnect = "EXCEL" Then
          ' For Excel, pPathFile is the workbook and pNamefile is the sheet or range. HDR=Yes
          ' takes column names from the first row, and IMEX=1 reads mixed-type columns as text.
          pStringConnect = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & pPathFile & ";Extended Properties=""Excel 8.0;HDR=Yes;IMEX=1"""
       Else
          pStringConnect = "Provider=vfpoledb;Data Source=" & pPathFile & ";Exclusive=NO;NULL=NO"
       End If
       If pRelation > 0 Then campos_hijo = Lee_Diccionario(hSet1)
   End Sub

   ''' <summary>
   ''' Fills ds with the set's data (the master table first, its detail after it, related), binds
   ''' both grids and shows the columns the user's level may see under their captions.
   ''' </summary>
   Sub subabrir()
       Try
          ' All bindings are detached before ds is emptied, so no grid or binding source points at
          ' a table being removed. Relations are cleared before the tables they link.
          BSrcDetails1.DataSource = Nothing
          BSrc.DataSource = Nothing
          DataGrid1.DataSource = Nothing
          DataGrid2.DataSource = Nothing
          ds.Relations.Clear()
          ds.Tables.Clear()
          Dim cn As New OleDbConnection(pStringConnect)
          Dim da As New OleDbDataAdapter("SELECT * FROM " & pNamefile & pWhere, cn)
          da.Fill(ds, pNamefile)
          ' Column order must be fixed before DataGrid1 is bound, because the grid generates its
          ' columns in the table's column order at binding time.
          Orden_Columnas(ds.Tables(pNamefile), campos_set)
          BSrc.DataSource = ds
          BSrc.DataMember = pNamefile
          TabControl1.Visible = True
          DataGrid1.Visible = True
          DataGrid1.DataSource = BSrc
          Columnas_Grid(DataGrid1, campos_set)
          If pRelation > 0 Then
             ' The whole detail table is loaded. Filtering to the current master row is left to
             ' the relation.
             da = New OleDbDataAdapter("SELECT * FROM " & pNamehijo, cn)
             da.Fill(ds, pNamehijo)
             Orden_Columnas(ds.Tables(pNamehijo), campos_hijo)
             ' Passing False creates no constraints. Detail rows whose key has no master, or
             ' duplicate master keys, therefore do not make the relation fail.
             ds.Relations.Add(pRelatename, ds.Tables(pNamefile).Columns(pcampo1), ds.Tables(pNamehijo).Columns(pcampo2), False)
             ' Chaining the detail binding source to BSrc through the relation name makes
             ' DataGrid2 show only the child rows of DataGrid1's current row, and it follows each
             ' move.
             BSrcDetails1.DataSource = BSrc
             BSrcDetails1.DataMember = pRelatename
             TabControlMulti.Visible = True
             DataGrid2.Visible = True
             DataGrid2.DataSource = BSrcDetails1
             Columnas_Grid(DataGrid2, campos_hijo)
             pPointer = DataGrid2.Height
             TabPageMulti1.Text = pHijosPantalla
             ' With a detail grid, DataGrid1 is shortened so that it ends above TabControlMulti.
             DataGrid1.Height = TabControlMulti.Top - TabControl1.Top - 30
          Else
             DataGrid1.Height = TabControl1.Height - 30
          End If
       Catch ex As Exception
          ' On failure pError is set to 1 and the buttons below are not enabled, so the toolbar
          ' stays in the state ComboMenu2 left it.
          MsgBox(msg_erroropen & vbCr & vbCr & ex.Message, MsgBoxStyle.Information, "Info DBM4")
          pError = 1
          Exit Sub
       End Try
       TabPage1.Text = pTitulo
       ' The status bar shows the title and the row count, for example a set titled "Ventas" with
       ' 120 rows shows "Ventas  120".
       Textobarrainferior.Text = pTitulo & "  " & BSrc.Count.ToString
       BotonModificar.Enabled = True
       Botondelete.Enabled = True
       Botonprimero.Enabled = True
       Botonanterior.Enabled = True
       Botonsiguiente.Enabled = True
       Botonultimo.Enabled = True
       GridCentrar.Enabled = True
       Letramas.Enabled = True
       Letramenos.Enabled = True
       Fuentes.Enabled = True
       Agrandar_Area.Enabled = True
       Save_Report.Enabled = True
       Colores.Enabled = True
   End Sub

   ''' <summary>Puts the table's columns in the dictionary's Orden; fields it does not name stay last.</summary>
   Private Sub Orden_Columnas(ByVal tabla As DataTable, ByVal campos As DataTable)
       Dim pos As Integer = 0
       For Each campo As DataRow In campos.Rows
          If tabla.Columns.Contains(Trim(campo("campo"))) Then
             tabla.Columns(Trim(campo("campo"))).SetOrdinal(pos)
             pos += 1
          End If
       Next
   End Sub

   ''' <summary>Captions from encabezado; fields the user's level may not see are left out of the grid.</summary>
   Private Sub Columnas_Grid(ByVal grid As DataGridView, ByVal campos As DataTable)
       For Each col As DataGridViewColumn In grid.Columns
          col.Visible = False
       Next
       For Each campo As DataRow In campos.Rows
          Dim col As DataGridViewColumn = grid.Columns(Trim(campo("campo")))
          If col IsNot Nothing And campo("utilizar") = 1 And xAcceso <= campo("acceso_no") Then
             col.HeaderText = Trim(campo("encabezado"))
             col.Visible = True
          End If
       Next
       ' The hidden columns are first copied to a list, because removing columns while iterating
       ' grid.Columns directly would break the enumeration.
       For Each col As DataGridViewColumn In grid.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) Not c.Visible).ToList()
          grid.Columns.Remove(col)
       Next
   End Sub

   ''' <summary>
   ''' Writes the pending deletions, edits and additions of ds back to the set's data, each row
   ''' found by the dictionary's key fields (indicex = "S").
   ''' </summary>
   Sub Actualiza_Tabla() Handles Botonaceptar.Click
       ' EndEdit commits the edit still open on the current master and detail rows. Without it, a
       ' change to the row being typed in would not count for HasChanges and would not be written.
       BSrc.EndEdit()
       BSrcDetails1.EndEdit()
       If Not ds.HasChanges Then
          Textobarrainferior.Text = msg_noupdate
          Exit Sub
       End If
       Dim cn As New OleDbConnection(pStringConnect)
       Try
          cn.Open()
          ' The master table is written before the detail table, on one shared connection.
          Graba_Tabla(cn, ds.Tables(pNamefile), campos_set)
          If pRelation > 0 Then Graba_Tabla(cn, ds.Tables(pNamehijo), campos_hijo)
          cn.Close()
       Catch ex As Exception
          ' On failure ds keeps its pending changes, so the user can retry the save or undo with
          ' DeshacerCambios.
          cn.Close()
          MsgBox(msg_errorbd & vbCr & vbCr & ex.Message, MsgBoxStyle.Exclamation, "Info DBM4")
          Exit Sub
       End Try
       ' After a successful write the rows become Unchanged and deleted rows are dropped, so the
       ' next save sends only newer changes.
       ds.AcceptChanges()
       xOpcion = " "
       Botonaceptar.Enabled = False
       SaveGrid2.Enabled = False
       DeshacerCambios.Enabled = False
       Textobarrainferior.Text = msg_opergood
   End Sub

   ''' <summary>
   ''' Writes one command per changed row; Unchanged rows are skipped. Rows are located by the
   ''' fields the dictionary marks with indicex = "S", so at least one key field must be marked for
   ''' the WHERE clause to be valid.
   ''' </summary>
   Private Sub Graba_Tabla(ByVal cn As OleDbConnection, ByVal tabla As DataTable, ByVal campos As DataTable)
       Dim claves As New List(Of String)
       For Each campo As DataRow In campos.Rows
          If Trim(campo("indicex")) = "S" Then claves.Add(Trim(campo("campo")))
       Next
       Dim columnas As New List(Of String)
       For Each col As DataColumn In tabla.Columns
          columnas.Add(col.ColumnName)
       Next
       ' Example: with keys id and linea the clause becomes " WHERE id = ? AND linea = ?".
       Dim dondeClave As String = " WHERE " & String.Join(" = ? AND ", claves) & " = ?"
       For Each fila As DataRow In tabla.Rows
          Dim cm As New OleDbCommand()
          cm.Connection = cn
          If fila.RowState = DataRowState.Deleted Then
             cm.CommandText = "DELETE FROM " & tabla.TableName & dondeClave
          ElseIf fila.RowState = DataRowState.Modified Then
             ' Every column is written, keys included. Example: columns id, nombre and key id give
             ' "UPDATE t SET id = ?, nombre = ? WHERE id = ?", with the new values first and the
             ' key values last, matching the ? order.
             cm.CommandText = "UPDATE " & tabla.TableName & " SET " & String.Join(" = ?, ", columnas) & " = ?" & dondeClave
             For Each col As String In columnas
                cm.Parameters.AddWithValue(col, fila(col))
             Next
          ElseIf fila.RowState = DataRowState.Added Then
             cm.CommandText = "INSERT INTO " & tabla.TableName & " (" & String.Join(", ", columnas) & ") VALUES (" & String.Join(", ", columnas.Select(Function(c) "?")) & ")"
             For Each col As String In columnas
                cm.Parameters.AddWithValue(col, fila(col))
             Next
          Else
             Continue For
          End If
          ' Key values come from the Original version. A deleted row has no current values to
          ' read, and an edited key must still find the row as it is stored.
          If fila.RowState <> DataRowState.Added Then
             For Each clave As String In claves
                cm.Parameters.AddWithValue(clave, fila(clave, DataRowVersion.Original))
             Next
          End If
          cm.ExecuteNonQuery()
       Next
   End Sub

   ''' <summary>
   ''' The current record's form view: a label and an input control for each field of the set's
   ''' dictionary that the user's level may see, bound to the record, as Modificar1 does for a
   ''' detail record.
   ''' </summary>
   Sub Modificar()
       If Not pMOD Then
          MsgBox(msg_mod, MsgBoxStyle.Information, "Info DBM4")
          Exit Sub
       End If
       ' Without a detail set the form goes on TabPage1; with one it goes on the detail tab, which
       ' is docked to the top and stretched over most of the window.
       Dim pagina As Control = If(pRelation = 0, CType(TabPage1, Control), TabPageMulti1)
       Dim i As Integer = 3
       ' Uses the same dispose-and-shift loop as elsewhere, starting at index 3; i advances only
       ' past the two grids.
       Do While i < pagina.Controls.Count
          If pagina.Controls(i).Name.ToUpper <> "DATAGRID1" And pagina.Controls(i).Name.ToUpper <> "DATAGRID2" Then
             pagina.Controls(i).Dispose()
          Else
             i = i + 1
          End If
       Loop
       Treev1.Enabled = False
       DataGrid1.Visible = False
       If pRelation > 0 Then
          DataGrid2.Visible = False
          RegresaGrid2.Enabled = True
          SaveGrid2.Enabled = True
          ModGrid2.Enabled = False
          pTopControl2 = TabControlMulti.Top
          TabControlMulti.Dock = DockStyle.Top
          TabControlMulti.Height = (Me.Height) - 130
       End If
       pHijos = 0
       xOpcion = "M"
       pLayout = "N"
       Titulo_Set.Text = pTitulo
       ' Layout: fields start at 60 and each takes 35 more, or 135 for a MEMO field. Example:
       ' three fields with a memo in the middle are placed at 60, 95 and 230. Tab order starts at
       ' 11.
       pTop = 60
       pTabIndex = 10
       For Each campo As DataRow In campos_set.Rows
          ' Uses the same visibility rule as Columnas_Grid, so the form shows exactly the fields
          ' the grid showed.
          If campo("utilizar") = 1 And xAcceso <= campo("acceso_no") Then
             ' Each visible field's dictionary row is copied into the shared p* variables just
             ' before its label and control are created.
             pTipocampo = Trim(campo("tipo"))
             pGet = Trim(campo("nameobj"))
             pCampo = Trim(campo("campo"))
             pLonguitud = campo("longuitud")
             pFormato = Trim(campo("formato"))
             pDecimal = campo("decimales")
             pOrigen = Trim(campo("origen"))
             pAlto = campo("alto")
             pAncho = campo("ancho")
             pInmask = Trim(campo("inmask"))
             pMayuscula = campo("mayuscula")
             pEncabeza = Trim(campo("encabezado"))
             ptexto = Trim(campo("ayuda"))
             pTabIndex = pTabIndex + 1
             creaLabel()
             ' A tipo not listed below gets only its label and no input control.
             If pTipocampo = "TextBox" Then
                creaTextBox()
             ElseIf pTipocampo = "ComboBox" Then
                creaComboBox()
             ElseIf pTipocampo = "ListBox" Then
                creaListBox()
             ElseIf pTipocampo = "Imagen" Then
                creaImage()
             ElseIf pTipocampo = "File" Then
                creaFile()
             ElseIf pTipocampo = "Boolean" Then
                creacheckBox()
             End If
             pTop = pTop + 35
             If pFormato.ToUpper = "MEMO" Then pTop = pTop + 100
          End If
       Next
       Ajustes_Pantalla()
       ' Saving and undo become available while the form view is open.
       Botonaceptar.Enabled = True
       DeshacerCambios.Enabled = True
       Colores.Enabled = True
   End Sub
End Class
