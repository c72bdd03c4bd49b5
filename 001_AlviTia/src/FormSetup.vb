' Maintains the menu entries ("sets") kept in the Visual FoxPro database SETDBF\BDMENU.dbc: the
' menu tree rows (menutree), the data sources (xoledbcon), the relations (zrelaciones) and each
' set's field dictionary. To import, the user picks a data source in ComboBox_Datasource; the
' handler finds its row in xoledbcon to learn the connection kind, and test_conecta lists that
' source's tables. To configure, the user selects a tree entry at level 2 or deeper. Abredic then
' resolves it to the set name vSetConf and loads the dictionary into dsConf behind BSrcConf,
' modifica_setup binds the detail controls, and Boton_Save writes dsConf and dsConf3 back. Abredic
' must run before modifica_setup or Save, because both read vSetConf and dsConf; pError carries
' failure between the steps.
Imports System
Imports System.IO
Imports System.Text
Imports System.Data
Imports System.Runtime.InteropServices.Marshal
Imports System.Data.Odbc
Imports System.Data.Common
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Data.SqlServerCe
Imports Advantage.Data.Provider
Imports System.Data.OracleClient
Imports MySql.Data
Imports MySql.Data.MySqlClient
Partial Public Class FormSetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Work area beside the tree. Boton_Importar moves it to Left = 1 on narrow windows, and
    ''' Boton_regresar treats Left = 1 as the sign that it must move it back to 296.
    ''' </summary>
    Friend WithEvents Panel_Trabajo As System.Windows.Forms.Panel
    ''' <summary>
    ''' Dictionary grid bound to BSrcConf by Abredic. Its CurrentRow index gives the record number
    ''' shown in the status bar, and DataGridCampos_CellEnter reads its indicex column.
    ''' </summary>
    Friend WithEvents DataGrid2 As System.Windows.Forms.DataGridView
    Friend WithEvents TabControl_Campos As System.Windows.Forms.TabControl
    Friend WithEvents msgbarra_conf As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBox_clave As System.Windows.Forms.CheckBox
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    ''' <summary>
    ''' Bound to the indicex column by modifica_setup. The navigation buttons read its text after
    ''' each move, and "S" checks CheckBox_clave and shows PictureBox4.
    ''' </summary>
    Friend WithEvents Textbox_indice As System.Windows.Forms.TextBox
    Friend WithEvents DataGridCampos As System.Windows.Forms.DataGridView
    Friend WithEvents Boton_Importar As System.Windows.Forms.ToolStripButton
    Friend WithEvents Boton_Dic As System.Windows.Forms.ToolStripButton
    Friend WithEvents Reposi_Colapse As System.Windows.Forms.ToolStripButton
    Friend WithEvents Reposi_Expande As System.Windows.Forms.ToolStripButton
    Friend WithEvents Boton_regresar As System.Windows.Forms.ToolStripButton
    Friend WithEvents Boton_Save As System.Windows.Forms.ToolStripButton
    Friend WithEvents Boton_Del As System.Windows.Forms.ToolStripButton
    Friend WithEvents Boton_primero As System.Windows.Forms.ToolStripButton
    Friend WithEvents Boton_Antes As System.Windows.Forms.ToolStripButton
    Friend WithEvents Boton_next As System.Windows.Forms.ToolStripButton
    Friend WithEvents Boton_ultimo As System.Windows.Forms.ToolStripButton
    Friend WithEvents Proceso_Activo As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Boton_Salir As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabControl_Importa As System.Windows.Forms.TabControl
    Friend WithEvents TabPage_Importa As System.Windows.Forms.TabPage
    Friend WithEvents Boton_Aceptar As System.Windows.Forms.Button
    Friend WithEvents ComboBox_Datasource As System.Windows.Forms.ComboBox
    Friend WithEvents TituloTablas As System.Windows.Forms.Panel
    Friend WithEvents TextTituloTablas As System.Windows.Forms.Label
    Friend WithEvents Boton_cerrar_datagrid2 As System.Windows.Forms.Button
    Friend WithEvents Boton_verdata As System.Windows.Forms.Button
    Friend WithEvents TextBox_Tablaimporta As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Strincon As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_destabla As System.Windows.Forms.TextBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label_selectabla As System.Windows.Forms.Label
    Friend WithEvents Boton_Testcon As System.Windows.Forms.Button
    Friend WithEvents DataGrid_Estructura As System.Windows.Forms.DataGridView
    Friend WithEvents Label_tabla As System.Windows.Forms.Label
    Friend WithEvents Label_Arbolmenu As System.Windows.Forms.Label
    Friend WithEvents Label_des As System.Windows.Forms.Label
    Friend WithEvents DataGrid_Datos As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Declared as a ListBox. Boton_Importar sets its SelectedIndex to 0, so it needs at least one
    ''' item by then.
    ''' </summary>
    Friend WithEvents ComboBox_TipoMenu As System.Windows.Forms.ListBox

    ''' <summary>
    ''' Sets up the import panel for the chosen source: it takes the connection string from the
    ''' item, reads the source's kind from xoledbcon and runs test_conecta, which fills ListBox1
    ''' with the source's tables.
    ''' </summary>
    Private Sub ComboBox_Datasource_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_Datasource.SelectedIndexChanged

        Dim plen1 As Integer
        Dim SelectCmd As OleDbCommand


        Boton_Testcon.Enabled = True
        TextBox_Tablaimporta.Text = ""
        TextBox_Strincon.Text = Trim(ComboBox_Datasource.SelectedItem)
        TextBox_Strincon.Enabled = True
        TextBox_Strincon.Focus()
        If ListBox1.Visible = True Then
            ListBox1.Items.Clear()
        End If

        ' A visible structure grid means a table of an earlier source was already open, so the
        ' panel is put back to the table-choosing step before the new source is tested.
        If DataGrid_Estructura.Visible = True Then
            TituloTablas.Visible = True
            TextTituloTablas.Visible = True
            Boton_Save.Enabled = False
            TabControl_Importa.Visible = True
            DataGrid_Estructura.Visible = False
            ListBox1.Items.Clear()
            ListBox1.Visible = True
            TextBox_Tablaimporta.Text = " "
            TextBox_Strincon.Text = " "


            DataGrid_Estructura.Visible = False
            DataGrid_Datos.Visible = False
            Label_des.Visible = False
            Label_Arbolmenu.Visible = False
            TextBox_destabla.Visible = False
            ComboBox_TipoMenu.Visible = False
            Label_selectabla.Visible = True
            Boton_Aceptar.Visible = False
            Boton_verdata.Visible = False
            Boton_cerrar_datagrid2.Visible = False
        End If

        ' The item has the form ID, two spaces, then the connection string, so the string starts
        ' at index 4. With the item "07  abc" the length is 7, and Substring(4, 3) gives "abc".
        ' This runs outside the Try, so a selected item is required.
        plen1 = Len(Trim(ComboBox_Datasource.SelectedItem.ToString))
        TextBox_Strincon.Text = ComboBox_Datasource.SelectedItem.ToString.Substring(4, plen1 - 4)
        TextBox_Strincon.Focus()
        msgbarra_conf.Text = msg_presstest
        Try
            Dim pId As String
            ' The first two characters hold the ID, so "07" becomes 7. A non-numeric prefix throws
            ' into the Catch below.
            pId = ComboBox_Datasource.SelectedItem.ToString.Substring(0, 2)
            plen1 = CInt(pId)
            Using connection As New OleDbConnection("Provider=vfpoledb;Data Source=SETDBF\BDMENU.dbc;Exclusive=NO;NULL=NO")
                SelectCmd = New OleDbCommand("SELECT * FROM xoledbcon Where ID = " & plen1, connection)
                connection.Open()
                Dim dr As OleDbDataReader = SelectCmd.ExecuteReader()
                ' The row is read without checking Read's result, so an unknown ID makes GetValue
                ' throw, and the Catch handles it.
                dr.Read()
                ' Column index 2 of xoledbcon holds the connection kind. test_conecta uses the
                ' MySQL client when it is MYSQL and OLE DB for anything else.
                pTipoConnect = Trim(dr.GetValue(2))
                test_conecta()
            End Using
        Catch ex As Exception
            MsgBox(msg_error)
            ' After any failure the kind falls back to OLEDB, so a later test goes through
            ' OleDbConnection.
            pTipoConnect = "OLEDB"
        End Try

    End Sub

    ''' <summary>
    ''' A key press, a selection change or a click on the menu-type list each reveals Boton_Aceptar,
    ''' so choosing a type by keyboard or mouse both lead to the accept step.
    ''' </summary>
    Private Sub ComboBox_TipoMenu_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox_TipoMenu.KeyPress
        Boton_Aceptar.Visible = True
    End Sub

    ''' <summary>
    ''' Clicking into the connection string re-enables the test, so an edited string can be tried
    ''' again.
    ''' </summary>
    Private Sub TextBox_Strincon_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox_Strincon.MouseClick
        Boton_Testcon.Enabled = True
    End Sub

    ''' <summary>
    ''' Does the same lookup as the handler above, but leaves the whole item, ID prefix included, in
    ''' TextBox_Strincon, and keeps the parsed ID in the field plen rather than in a local.
    ''' </summary>
    Private Sub ComboBox_Datasource_SelectedIndexChanged_1(ByVal sender As Object, ByVal e As System.EventArgs)

        Boton_Testcon.Enabled = True
        TextBox_Strincon.Enabled = True
        TextBox_Strincon.Text = ""
        TextBox_Tablaimporta.Text = ""
        TextBox_Strincon.Text = Trim(ComboBox_Datasource.SelectedItem)
        TextBox_Strincon.Focus()
        msgbarra_conf.Text = msg_presstest
        Try
            Dim pId As String
            Dim SelectCmd As OleDbCommand
            pId = ComboBox_Datasource.SelectedItem.ToString.Substring(0, 2)
            plen = CInt(pId)
            Using connection As New OleDbConnection("Provider=vfpoledb;Data Source=SETDBF\BDMENU.dbc;Exclusive=NO;NULL=NO")
                SelectCmd = New OleDbCommand("SELECT * FROM xoledbcon Where ID = " & plen, connection)
                connection.Open()
                Dim dr As OleDbDataReader = SelectCmd.ExecuteReader()
                dr.Read()
                pTipoConnect = Trim(dr.GetValue(2))
                msgbarra_conf.Text = msg_presstest
                test_conecta()
            End Using
        Catch ex As Exception
            MsgBox(msg_error)
            pTipoConnect = "OLEDB"
        End Try

    End Sub

    ''' <summary>
    ''' DataGridCampos and DataGrid2 are both bound to BSrcConf, so a row index in one addresses the
    ''' same dictionary row in the other.
    ''' </summary>
    Private Sub DataGridCampos_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridCampos.CellEnter
        If DataGridCampos.Visible = True Then
            Try
                ' Any exception, such as no current row or a null indicex, is ignored and leaves
                ' the checkbox and picture as they were.
                If DataGrid2.Item("indicex", DataGridCampos.CurrentRow.Index).Value.ToString = "S" Then
                    CheckBox_clave.Checked = True
                    PictureBox4.Visible = True
                Else
                    CheckBox_clave.Checked = False
                    PictureBox4.Visible = False
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Handling DataError with an empty body keeps the DataGridView from showing its default error
    ''' dialog when a cell value cannot be formatted or parsed. The other empty DataError handlers
    ''' do the same for their grids.
    ''' </summary>
    Private Sub DataGrid_Datos_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGrid_Datos.DataError
    End Sub

    Private Sub DataGrid_Estructura_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGrid_Estructura.DataError
    End Sub

    Private Sub DataGrid1_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs)
    End Sub

    Private Sub DataGridCampos_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridCampos.DataError
    End Sub

    ''' <summary>
    ''' Opens the import panel. It also handles Menu_Importar.
    ''' </summary>
    Private Sub Boton_Importar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Boton_Importar.Click, Menu_Importar.Click
        ' On a window 1366 wide the panel becomes 1356 wide, the tab control 1346 and its page
        ' 1306, and the panel covers the tree from Left = 1. pWindow keeps the previous Left.
        If Me.Width <= 1366 Then
            TreeView1.SendToBack()
            pWindow = Panel_Trabajo.Left   ' Posición actual
            Panel_Trabajo.Left = 1
            Panel_Trabajo.Width = Me.Width - 10
            Panel_Trabajo.AutoScroll = True
            TabControl_Importa.Width = Me.Width - 20
            TabPage_Importa.Width = Me.Width - 60
        End If
        ComboBox_TipoMenu.SelectedIndex = 0
        Boton_Aceptar.Visible = False
        pError = 0
        Boton_regresar.Enabled = True
        ' While importing, the tree, navigation and delete actions are disabled, which leaves
        ' Return as the way back.
        Boton_Importar.Enabled = False
        Boton_Dic.Enabled = False
        Boton_Del.Enabled = False
        Boton_primero.Enabled = False
        Boton_ultimo.Enabled = False
        Boton_next.Enabled = False
        Boton_Antes.Enabled = False
        Reposi_Colapse.Enabled = False
        Reposi_Expande.Enabled = False
        Proceso_Activo.Visible = False
        TextBox_Strincon.Enabled = True
        msgbarra_conf.Text = "  "
        TabControl_Importa.Visible = True
        ' Clears the combo's text so that no earlier source appears chosen.
        ComboBox_Datasource.ResetText()

    End Sub

    ''' <summary>
    ''' Hides the field tabs and shows the selected entry's dictionary in DataGrid2. DataGrid2 is
    ''' made visible whether or not Abredic set pError.
    ''' </summary>
    Private Sub Boton_Dic_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Boton_Dic.Click
        Boton_Del.Enabled = False
        Boton_Importar.Enabled = False
        If TabControl_Campos.Visible = True Then
            TabControl_Campos.Visible = False
        End If
        Abredic()
        DataGrid2.Visible = True
    End Sub

    Private Sub Reposi_Colapse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Reposi_Colapse.Click
        TreeView1.CollapseAll()
    End Sub

    Private Sub Reposi_Expande_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Reposi_Expande.Click
        TreeView1.ExpandAll()
    End Sub

    Private Sub Boton_Salir_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles Boton_Salir.Click, Menu_Salir.Click
        Salida_Conf()
    End Sub
    ''' <summary>
    ''' Steps back one level. From the import panel or the dictionary grid it returns to the tree;
    ''' from the field tabs it returns to the dictionary grid.
    ''' </summary>
    Private Sub Boton_regresar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Boton_regresar.Click

        ' Left = 1 marks the layout set by Boton_Importar. On a window 1366 wide the restore gives
        ' a panel 1036 wide, a tab control 986 wide and a page 966 wide.
        If Panel_Trabajo.Left = 1 Then
            Panel_Trabajo.Left = 296
            ' Processes pending messages so the moved panel repaints before the tree is brought in
            ' front.
            Application.DoEvents()
            TreeView1.BringToFront()
            Panel_Trabajo.Width = Me.Width() - 330
            TabControl_Importa.Width = Me.Width() - 380
            TabPage_Importa.Width = Me.Width() - 400
        End If
        TreeView1.BackColor = Color.White
        TreeView1.Enabled = True
        pError = 0
        TituloTablas.Visible = False
        TextTituloTablas.Visible = False
        Boton_Save.Enabled = False
        TabControl_Importa.Visible = False
        DataGrid_Estructura.Visible = False
        ListBox1.Items.Clear()
        ListBox1.Visible = False
        TextBox_Tablaimporta.Text = " "
        TextBox_Strincon.Text = " "
        DataGrid_Estructura.Visible = False
        DataGrid_Datos.Visible = False
        Label_des.Visible = False
        Label_Arbolmenu.Visible = False
        TextBox_destabla.Visible = False
        ComboBox_TipoMenu.Visible = False
        Label_selectabla.Visible = False
        Boton_Aceptar.Visible = False
        Boton_verdata.Visible = False
        Boton_cerrar_datagrid2.Visible = False
        Label_tabla.Visible = True
        TextBox_Tablaimporta.Visible = True
        ListBox1.Enabled = True
        DataGrid_Datos.Visible = False
        Boton_Importar.Enabled = True
        Boton_Antes.Enabled = False
        Boton_next.Enabled = False
        Boton_primero.Enabled = False
        Boton_ultimo.Enabled = False
        ' Hidden field tabs mean the user was at dictionary or import level and goes back to the
        ' tree. Otherwise only the field tabs close, and Return and Dic stay enabled for the
        ' dictionary grid.
        If TabControl_Campos.Visible = False Then
            DataGrid2.Visible = False
            Boton_regresar.Enabled = False
            Boton_Dic.Enabled = False
            Boton_Del.Enabled = True
            msgbarra_conf.Text = msg_selectclick
            Proceso_Activo.Visible = False
            Boton_Salir.Enabled = True
        Else
            TabControl_Campos.Visible = False
            Boton_regresar.Enabled = True
            Boton_Dic.Enabled = True
            msgbarra_conf.Text = "  "
        End If

        ' These last checks override the button states set above: Delete is on only while the tree
        ' is showing and off while the dictionary grid is showing.
        If TreeView1.Visible = True Then
            Boton_Del.Enabled = True
            Boton_regresar.Enabled = False
            Boton_Salir.Enabled = True
            Reposi_Colapse.Enabled = True
            Reposi_Expande.Enabled = True
        Else
            Boton_Del.Enabled = False
        End If
        If DataGrid2.Visible = True Then
            Boton_Del.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' After confirmation, removes the selected entry. It finds the entry's set name in menutree,
    ''' deletes that set's .dbf table and .fpt memo file under pdirectory\DATABASE, deletes the
    ''' menutree rows and packs the table.
    ''' </summary>
    Private Sub Boton_Del_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Boton_Del.Click

        If MessageBox.Show(msg_operdel, "Info DBM4", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            pError = 0
            Dim SelectCmd, DeleteCmd, PackCmd As OleDbCommand
            Dim scmd As String
            Dim archivoDbf, archivoFpt As String
            Try
                ' Opened exclusively because the same table is deleted from and then packed.
                Dim connection As New OleDbConnection("Provider=vfpoledb;Data Source=SETDBF\BDMENU.dbc;Exclusive=YES;NULL=NO")  ' Abre Bases de datos menutree y xoledbcon
                scmd = "SELECT * FROM menutree Where Text like ?"
                SelectCmd = New OleDbCommand(scmd, connection)
                ' The node's trimmed text is passed as the LIKE pattern. The connection object is
                ' reused below, once for this read and once for the delete.
                SelectCmd.Parameters.Add("Text", OleDbType.Char, 40).Value = Trim(TreeView1.SelectedNode.Text)
                connection.Open()
                'obtención del dato
                Dim dr As OleDbDataReader = SelectCmd.ExecuteReader()
                ' Column index 6 holds the set name. When several rows match, the last one read is
                ' kept.
                While dr.Read()
                    vSetConf = Trim(dr.GetValue(6))
                End While
                dr.Close()
                ' With vSetConf "VENTAS" the files are pdirectory & "\DATABASE\VENTAS.dbf" and its
                ' ".fpt". Each file is deleted only if it exists, so a set without a memo file is
                ' not an error.
                archivoDbf = pdirectory & "\DATABASE\" & vSetConf & ".dbf"
                archivoFpt = pdirectory & "\DATABASE\" & vSetConf & ".fpt"
                If System.IO.File.Exists(archivoDbf) Then
                    System.IO.File.Delete(archivoDbf)
                End If
                If System.IO.File.Exists(archivoFpt) Then
                    System.IO.File.Delete(archivoFpt)
                End If
                connection.Close()

                scmd = "DELETE FROM menutree Where Text like ?"
                DeleteCmd = New OleDbCommand(scmd, connection)
                DeleteCmd.Parameters.Add("Text", OleDbType.Char, 40).Value = Trim(TreeView1.SelectedNode.Text)
                connection.Open()
                DeleteCmd.ExecuteNonQuery()
                connection.Close()
            Catch ex As Exception
                MsgBox(msg_error & vbCr & vbCr & ex.Message, MsgBoxStyle.Exclamation, "Info DBM4")
                ' pError = 1 keeps the trees from being rebuilt below, but the PACK still runs.
                pError = 1
            End Try

            ' The shared connection opendsnConf2 is closed, if it is open, before the table is
            ' reopened for PACK.
            If opendsnConf2.State <> ConnectionState.Closed Then
                opendsnConf2.Close()
            End If

            Try
                Dim connection As New OleDbConnection("Provider=vfpoledb;Data Source=SETDBF\BDMENU.dbc;Exclusive=YES;NULL=YES")  ' Abre Bases de datos menutree y xoledbcon
                ' In a FoxPro table DELETE only marks rows; PACK, which needs the table opened
                ' exclusively, rewrites menutree to drop them for good. It runs even when the
                ' delete above failed, and a failure here forces the program to close through
                ' Salida.
                PackCmd = New OleDbCommand("PACK menutree", connection)
                connection.Open()
                PackCmd.ExecuteNonQuery()
                connection.Close()
                msgbarra_conf.Text = msg_opergood
            Catch ex As Exception
                MsgBox(msg_requiereexit, MsgBoxStyle.Exclamation, "Info DBM4")
                Salida()
                Exit Sub
            End Try
            ' On success both trees, this form's and Form1's, are cleared and refilled by
            ' Abresetdbf, so the deleted entry disappears from both.
            If pError = 0 Then
                TreeView1.Nodes.Clear()
                Form1.Treev1.Nodes.Clear()
                Abresetdbf()
                Form1.Treev1.ResumeLayout()
                TreeView1.ResumeLayout()
                Form1.Treev1.ExpandAll()
                TreeView1.ExpandAll()
                TreeView1.Visible = True
                Boton_Dic.Enabled = False
            End If
        Else
            msgbarra_conf.Text = msg_opercan
        End If
    End Sub

    ''' <summary>
    ''' Writes the edited dictionary (dsConf) and the edited menu row (dsConf3) back to their
    ''' tables.
    ''' </summary>
    Private Sub Boton_Save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Boton_Save.Click
        Try
            ' EndEdit pushes pending control edits into the rows, so HasChanges below sees them. A
            ' failure here stops the save before anything is written.
            BSrcConf.EndEdit()
            BSrcConf2.EndEdit()
        Catch ex As Exception
            MsgBox(msg_error & vbCr & vbCr & ex.Message, MsgBoxStyle.Exclamation, "Info DBM4")
            Exit Sub
        End Try
        ' The dictionary table, named by vSetConf, lives in DATABASE\DBFOXPRO.dbc, relative to the
        ' working directory.
        If dsConf.HasChanges = True Then ' Si hay cambios 
            msgbarra_conf.Text = msg_espere
            Application.DoEvents()
            pString2 = "Provider=vfpoledb;Data Source=DATABASE\DBFOXPRO.dbc;Exclusive=NO;NULL=NO"
            Dim connection As New OleDbConnection(pString2)
            Dim daConf As New OleDbDataAdapter("SELECT * FROM " & vSetConf, connection)
            Dim UpdateCmdConf As OleDbCommand

            connection.Open()
            ' AddWithKey together with FillSchema brings the table's key information into dsConf
            ' before the update.
            daConf.MissingSchemaAction = System.Data.MissingSchemaAction.AddWithKey
            daConf.FillSchema(dsConf, SchemaType.Source, vSetConf)
            ' OLE DB binds "?" placeholders by position, not by name, so the parameters below must
            ' be added in exactly this order, with Orden last for the WHERE clause.
            UpdateCmdConf = New OleDbCommand("UPDATE " & vSetConf & " SET encabezado = ?, utilizar = ?, consultar = ?, mayuscula = ?, acceso_no = ?, tipo = ?, origen = ?, atributos = ?," & "campo = ?, longuitud = ?, formato = ?, decimales = ?, redondear = ?, indicex = ?, archivo = ?, titulo = ?, conname = ?, conorigen = ?, conuser = ?, conpassw = ?, ubicacion = ? WHERE Orden = ?", connection)
            daConf.UpdateCommand = UpdateCmdConf

            ' Each parameter takes its value from the same-named column of every modified row.
            ' Sizes follow the table's fields, for example 30 characters for encabezado and 3
            ' digits for Orden.
            daConf.UpdateCommand.Parameters.Add("encabezado", OleDbType.Char, 30, "encabezado")
            daConf.UpdateCommand.Parameters.Add("utilizar", OleDbType.Numeric, 1, "utilizar")
            daConf.UpdateCommand.Parameters.Add("consultar", OleDbType.Numeric, 1, "consultar")
            daConf.UpdateCommand.Parameters.Add("mayuscula", OleDbType.Numeric, 1, "mayuscula")
            daConf.UpdateCommand.Parameters.Add("acceso_no", OleDbType.Numeric, 1, "acceso_no")
            daConf.UpdateCommand.Parameters.Add("tipo", OleDbType.Char, 15, "tipo")
            daConf.UpdateCommand.Parameters.Add("origen", OleDbType.Char, 200, "origen")
            daConf.UpdateCommand.Parameters.Add("atributos", OleDbType.Char, 6, "atributos")
            daConf.UpdateCommand.Parameters.Add("campo", OleDbType.Char, 60, "campo")
            daConf.UpdateCommand.Parameters.Add("longuitud", OleDbType.Numeric, 3, "longuitud")
            daConf.UpdateCommand.Parameters.Add("formato", OleDbType.Char, 4, "formato")
            daConf.UpdateCommand.Parameters.Add("decimales", OleDbType.Numeric, 1, "decimales")
            daConf.UpdateCommand.Parameters.Add("redondear", OleDbType.Numeric, 1, "redondear")
            daConf.UpdateCommand.Parameters.Add("indicex", OleDbType.Char, 1, "indicex")
            daConf.UpdateCommand.Parameters.Add("archivo", OleDbType.Char, 60, "archivo")
            daConf.UpdateCommand.Parameters.Add("titulo", OleDbType.Char, 30, "titulo")
            daConf.UpdateCommand.Parameters.Add("conname", OleDbType.Char, 20, "conname")
            daConf.UpdateCommand.Parameters.Add("conorigen", OleDbType.Char, 50, "conorigen")
            daConf.UpdateCommand.Parameters.Add("conuser", OleDbType.Char, 15, "conuser")
            daConf.UpdateCommand.Parameters.Add("conpassw", OleDbType.Char, 10, "conpassw")
            daConf.UpdateCommand.Parameters.Add("ubicacion", OleDbType.Char, 254, "ubicacion")
            daConf.UpdateCommand.Parameters.Add("Orden", OleDbType.Numeric, 3, "Orden")
            Try
                ' Update sends only the rows that are Modified. A row that matches no Orden raises
                ' an error and lands in the Catch.
                daConf.Update(dsConf, vSetConf)
                msgbarra_conf.Text = msg_opergood   ' Operación de actualización perfecta
                TabControl_Campos.Focus()
            Catch dbcon As Exception
                MsgBox("Motivo del error: Otro Usuario puede estar trabajando con el mismo registro" & vbCr & _
                        "Verifique e intentelo de nuevo " & vbCr & vbCr & _
                        "ADVERTENCIA: Se volverán a cargar los datos con las ultimas actualizaciones y sus cambios se perderán   " & vbCr & vbCr & _
                        "Recomendaciones: Para evitar este conflicto intente grabar sus cambios antes de pasar a otros registros   ", MsgBoxStyle.Critical, "Error detectado al actualizar los datos !!!")
                ' When the table holds row errors, the data is reloaded from disk and the user's
                ' edits are lost, as the message says.
                If dsConf.Tables(vSetConf).HasErrors Then

                    ' Remembers the grid row so that the same position can be restored after the
                    ' reload. If setting it throws, the user is told the record was deleted.
                    pCols = DataGrid2.CurrentRow.Index
                    dsConf.Clear()
                    daConf.FillSchema(dsConf, SchemaType.Mapped, vSetConf)
                    daConf.Fill(dsConf, vSetConf)
                    Try
                        BSrcConf.Position = pCols
                    Catch dbp As Exception
                        MsgBox("El registro que intentaba modificar ha sido eliminado por otro usuario", MsgBoxStyle.Exclamation, "Atención !")
                    End Try
                End If
            End Try
            connection.Close()
            ' Runs after success and after the reload alike, so the next Save only sees edits made
            ' after this one.
            dsConf.AcceptChanges()
        Else
            msgbarra_conf.Text = msg_noupdate
        End If
        ' dsConf3 holds the set's menutree row, filled by modifica_setup and edited through bound
        ' controls that Fin_Edicion_Menu commits.
        If dsConf3.HasChanges = True Then
            Dim connection As New OleDbConnection("Provider=vfpoledb;Data Source=SETDBF\BDMENU.dbc;Exclusive=NO;NULL=NO")
            Dim daConf3 As New OleDbDataAdapter("SELECT * FROM menutree", connection)
            Dim UpdateCmdConf As OleDbCommand
            connection.Open()
            daConf3.MissingSchemaAction = System.Data.MissingSchemaAction.AddWithKey
            ' Without AddWithKey in dsConf3 the Key and Parent columns would carry no key
            ' information from the table.
            daConf3.FillSchema(dsConf3, SchemaType.Source, "menutree")
            ' Each changed row is written to its own entry of the current set, found by the Key and
            ' Parent it was read with.
            UpdateCmdConf = New OleDbCommand("UPDATE menutree SET Key = ?, Parent = ?, Text = ?  WHERE trim(nameset) = ? AND Key = ? AND Parent = ?", connection)
            daConf3.UpdateCommand = UpdateCmdConf
            daConf3.UpdateCommand.Parameters.Add("Key", OleDbType.Numeric, 3, "Key")
            daConf3.UpdateCommand.Parameters.Add("parent", OleDbType.Numeric, 3, "Parent")
            daConf3.UpdateCommand.Parameters.Add("text", OleDbType.Char, 40, "Text")
            ' nameset has no source column: its value is fixed to the current set for every row.
            daConf3.UpdateCommand.Parameters.Add("nameset", OleDbType.Char, 254).Value = Trim(vSetConf)
            ' The Original versions locate the row as it was read. Editing Key from 5 to 6 with
            ' Parent 2 sends SET Key = 6 ... WHERE Key = 5 AND Parent = 2.
            daConf3.UpdateCommand.Parameters.Add("oldkey", OleDbType.Numeric, 3, "Key").SourceVersion = DataRowVersion.Original
            daConf3.UpdateCommand.Parameters.Add("oldparent", OleDbType.Numeric, 3, "Parent").SourceVersion = DataRowVersion.Original
            Try
                daConf3.Update(dsConf3, "menutree")
                msgbarra_conf.Text = msg_opergood   ' Operación de actualización perfecta
                TabControl_Campos.Focus()
                ' Changes are accepted before the trees are rebuilt, so the new text, key and
                ' parent show in this form and in Form1.
                dsConf3.AcceptChanges()
                TreeView1.Nodes.Clear()
                Form1.Treev1.Nodes.Clear()
                Abresetdbf()
                Form1.Treev1.ResumeLayout()
                TreeView1.ResumeLayout()
                TreeView1.ExpandAll()
                Form1.Treev1.ExpandAll()
            Catch dbcon As Exception
                MsgBox(dbcon.Message)
            End Try
            connection.Close()
        End If
    End Sub

    ''' <summary>
    ''' Each navigation button moves BSrcConf, then syncs the key checkbox from Textbox_indice and
    ''' shows the record as the grid row index plus one, so the third row (index 2) shows 3.
    ''' </summary>
    Private Sub Boton_primero_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Boton_primero.Click
        BSrcConf.MoveFirst()
        If Textbox_indice.Text = "S" Then
            CheckBox_clave.Checked = True
            PictureBox4.Visible = True
        Else
            CheckBox_clave.Checked = False
            PictureBox4.Visible = False
        End If
        msgbarra_conf.Text = "Rec " & System.Convert.ToString(DataGrid2.CurrentRow.Index + 1)
    End Sub

    ''' <summary>
    ''' Only the branch for the first row also updates PictureBox4; in the other branch only the
    ''' checkbox follows indicex.
    ''' </summary>
    Private Sub Boton_Antes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Boton_Antes.Click
        BSrcConf.MovePrevious()
        If DataGrid2.CurrentRow.Index = 0 Then
            msgbarra_conf.Text = "Rec No. 1"
            If Textbox_indice.Text = "S" Then
                CheckBox_clave.Checked = True
                PictureBox4.Visible = True
            Else
                CheckBox_clave.Checked = False
                PictureBox4.Visible = False
            End If
        Else
            msgbarra_conf.Text = "Rec No. " & System.Convert.ToString(DataGrid2.CurrentRow.Index + 1)
            If Textbox_indice.Text = "S" Then
                CheckBox_clave.Checked = True
            Else
                CheckBox_clave.Checked = False
            End If
        End If
    End Sub

    Private Sub Boton_next_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Boton_next.Click
        BSrcConf.MoveNext()
        msgbarra_conf.Text = "Rec No. " & System.Convert.ToString(DataGrid2.CurrentRow.Index + 1)
        If Textbox_indice.Text = "S" Then
            CheckBox_clave.Checked = True
            PictureBox4.Visible = True
        Else
            CheckBox_clave.Checked = False
            PictureBox4.Visible = False
        End If
    End Sub

    Private Sub Boton_ultimo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Boton_ultimo.Click
        BSrcConf.MoveLast()
        If Textbox_indice.Text = "S" Then
            CheckBox_clave.Checked = True
            PictureBox4.Visible = True
        Else
            CheckBox_clave.Checked = False
            PictureBox4.Visible = False
        End If
        msgbarra_conf.Text = "Rec No. " & System.Convert.ToString(DataGrid2.CurrentRow.Index + 1)
    End Sub

    ''' <summary>
    ''' Loads the selected entry's dictionary and, only if that worked, opens the field tabs through
    ''' modifica_setup.
    ''' </summary>
    Private Sub Menu_ConfigurarProcesos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Menu_ConfigurarProcesos.Click
        ' Reset first, so a failure from an earlier action does not block this one.
        pError = 0

        Abredic()
        If pError = 0 Then
            Reposi_Colapse.Enabled = False
            Reposi_Expande.Enabled = False
            ' Widens the panel like Boton_Importar, but leaves Left unchanged.
            If Me.Width <= 1366 Then
                pWindow = Panel_Trabajo.Left   ' Posición actual
                Panel_Trabajo.Width = Me.Width - 10
                Panel_Trabajo.AutoScroll = True
                TabControl_Importa.Width = Me.Width - 20
                TabPage_Importa.Width = Me.Width - 60
            End If
            Boton_regresar.Enabled = True
            Boton_Del.Enabled = False
            Boton_Importar.Enabled = False
            ' Must follow Abredic, because it binds controls to BSrcConf and reads vSetConf, both
            ' set there.
            modifica_setup()
        End If
    End Sub

    Private Sub DataGrid2_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGrid2.DataError
    End Sub

    Private Sub ComboBox_TipoMenu_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_TipoMenu.SelectedIndexChanged
        Boton_Aceptar.Visible = True
    End Sub

    Private Sub ComboBox_TipoMenu_MouseClick_1(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ComboBox_TipoMenu.MouseClick
        Boton_Aceptar.Visible = True
    End Sub

    ''' <summary>
    ''' InitializeComponent creates the controls declared above and wires their Handles clauses.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The data sources of xoledbcon, each as its ID in two digits, two spaces and its connection
    ''' string, the form both SelectedIndexChanged handlers parse.
    ''' </summary>
    Private Sub FormSetup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fills the data source list, ordered by ID.
        Dim cn As New OleDbConnection("Provider=vfpoledb;Data Source=SETDBF\BDMENU.dbc;Exclusive=NO;NULL=NO")
        Dim cm As New OleDbCommand("SELECT * FROM xoledbcon ORDER BY ID", cn)
        cn.Open()
        Dim dr As OleDbDataReader = cm.ExecuteReader()
        ComboBox_Datasource.Items.Clear()
        While dr.Read()
            ' Format "00" turns ID 7 into "07". The handlers read back only the first two
            ' characters, so this form holds for IDs 0 to 99.
            ComboBox_Datasource.Items.Add(Format(dr("ID"), "00") & "  " & Trim(dr("Cadena")))
        End While
        cn.Close()
    End Sub

    ''' <summary>
    ''' Opens TextBox_Strincon's connection as kind pTipoConnect (OLEDB and EXCEL through OLE DB,
    ''' MYSQL through MySqlClient) and lists its tables in ListBox1.
    ''' </summary>
    Sub test_conecta()
        ' The list is cleared first, so a failed test leaves it empty.
        ListBox1.Items.Clear()
        Try
            Dim tablas As DataTable
            ' The Using blocks dispose the connection while the schema DataTable stays usable for
            ' the loop below.
            If Trim(pTipoConnect).ToUpper = "MYSQL" Then
                Using cn As New MySqlConnection(Trim(TextBox_Strincon.Text))
                    cn.Open()
                    tablas = cn.GetSchema("Tables")
                End Using
            Else
                Using cn As New OleDbConnection(Trim(TextBox_Strincon.Text))
                    cn.Open()
                    tablas = cn.GetSchema("Tables")
                End Using
            End If
            ' GetSchema("Tables") returns one row per table, with its name in TABLE_NAME.
            For Each tabla As DataRow In tablas.Rows
                ' Names starting with "sqlite_" are SQLite's own internal tables, so they are left
                ' out of the list.
                If Not tabla("TABLE_NAME").ToString.StartsWith("sqlite_") Then ListBox1.Items.Add(tabla("TABLE_NAME"))
            Next
            ListBox1.Visible = True
            Label_selectabla.Visible = True
            msgbarra_conf.Text = msg_opergood
        Catch ex As Exception
            ' Failures go to the status bar with the provider's message instead of a dialog.
            msgbarra_conf.Text = msg_erroropen & ": " & ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' The dictionary of the entry selected in the tree, in Orden, into dsConf and DataGrid2; with
    ''' no entry selected it says so and sets pError.
    ''' </summary>
    Sub Abredic()
        If TreeView1.SelectedNode Is Nothing OrElse TreeView1.SelectedNode.Level < 2 Then
            msgbarra_conf.Text = msg_selectclick
            MsgBox(msg_selectclick, MsgBoxStyle.Information, "Info DBM4")
            pError = 1
            Exit Sub
        End If
        Try
            ' The selected node's trimmed text is matched against menutree to find the set name
            ' (nameset).
            Dim cn As New OleDbConnection("Provider=vfpoledb;Data Source=SETDBF\BDMENU.dbc;Exclusive=NO;NULL=NO")
            Dim cm As New OleDbCommand("SELECT nameset FROM menutree WHERE trim(Text) = ?", cn)
            cm.Parameters.AddWithValue("Text", Trim(TreeView1.SelectedNode.Text))
            cn.Open()
            ' ExecuteScalar returns the first matching row's nameset.
            vSetConf = Trim(cm.ExecuteScalar())
            cn.Close()
            ' BSrcConf is detached before the tables are cleared, so DataGrid2 and the bound
            ' controls do not track a table that is being removed.
            BSrcConf.DataSource = Nothing
            dsConf.Tables.Clear()
            ' The table added must be named vSetConf, because DataMember below and Boton_Save look
            ' it up by that name.
            dsConf.Tables.Add(Lee_Diccionario(vSetConf))
        Catch ex As Exception
            MsgBox(msg_notdicopen & vbCr & vbCr & ex.Message, MsgBoxStyle.Information, "Info DBM4")
            pError = 1
            Exit Sub
        End Try
        ' Binding happens only after a successful load; after a failure BSrcConf stays detached.
        BSrcConf.DataSource = dsConf
        BSrcConf.DataMember = vSetConf
        DataGrid2.DataSource = BSrcConf
        Proceso_Activo.Text = TreeView1.SelectedNode.Text
        Proceso_Activo.Visible = True
        Boton_regresar.Enabled = True
        msgbarra_conf.Text = "Rec No. 1"
    End Sub

    ''' <summary>
    ''' Shows the field attributes of the current dictionary row, its connection, the set's
    ''' relations (zrelaciones) and its menu row (menutree), each control bound to its column.
    ''' </summary>
    Sub modifica_setup()
        ' Relations and menu rows are both filtered by the set name in vSetConf, compared with
        ' trimmed proceso and nameset.
        Dim cn As New OleDbConnection("Provider=vfpoledb;Data Source=SETDBF\BDMENU.dbc;Exclusive=NO;NULL=NO")
        Dim da As New OleDbDataAdapter("SELECT * FROM zrelaciones WHERE trim(proceso) = ?", cn)
        da.SelectCommand.Parameters.AddWithValue("proceso", vSetConf)
        BSrcConf2.DataSource = Nothing
        dsConf2.Tables.Clear()
        ' Clearing dsConf2 first keeps repeated calls from appending to an earlier set's
        ' relations.
        da.Fill(dsConf2, "zrelaciones")
        BSrcConf2.DataSource = dsConf2
        BSrcConf2.DataMember = "zrelaciones"
        da = New OleDbDataAdapter("SELECT * FROM menutree WHERE trim(nameset) = ?", cn)
        da.SelectCommand.Parameters.AddWithValue("nameset", vSetConf)
        dsConf3.Tables.Clear()
        da.Fill(dsConf3, "menutree")

        ' columnas and textos are paired by index, so both arrays must keep the same length and
        ' order; for example campo goes with TextBox_campo.
        Dim columnas() As String = {"campo", "longuitud", "formato", "decimales", "indicex", "encabezado", "tipo", "atributos", "origen", "acceso_no", "ubicacion", "conname", "conorigen"}
        Dim textos() As Control = {TextBox_campo, TextBox_longuitud, ComboBox_format, TextBox_decimal, Textbox_indice, TextBox_Encabeza, ComboBox_Control, ComboBox_Atributo, TextBox_origen, ComboBox_NivelUser, TextBox_ubica, ComboBox_conname, TextBox_Conorigen}
        For i As Integer = 0 To textos.Length - 1
            Enlaza(textos(i), "Text", BSrcConf, columnas(i))
        Next
        Enlaza(CheckBox_redondear, "Checked", BSrcConf, "redondear")
        Enlaza(CheckBox_mayus, "Checked", BSrcConf, "mayuscula")
        Enlaza(CheckBox_utilizar, "Checked", BSrcConf, "utilizar")
        Enlaza(CheckBox_consulta, "Checked", BSrcConf, "consultar")
        columnas = {"tablapadre", "clavepadre", "tablahijo", "clavehijo", "titulohijo", "dicchijo"}
        textos = {TextBox_tablapadre, TextBox_clavepadre, TextBox_tablahijo, TextBox_clavehijo, TextBox_titulohijo, TextBox_dicchijo}
        For i As Integer = 0 To textos.Length - 1
            Enlaza(textos(i), "Text", BSrcConf2, columnas(i))
        Next
        ' These bind to the DataTable itself, not to a BindingSource, so their current row is
        ' tracked by the form's BindingContext for that table, which Fin_Edicion_Menu uses.
        Enlaza(ComboBox_Keyitem, "Text", dsConf3.Tables("menutree"), "Key")
        Enlaza(ComboBox_Parentitem, "Text", dsConf3.Tables("menutree"), "Parent")
        Enlaza(TextBox_Textoitem, "Text", dsConf3.Tables("menutree"), "Text")
        ' The menu row has no binding source for Boton_Save to end its edit, so each change ends it.
        For Each control As Control In {ComboBox_Keyitem, ComboBox_Parentitem, TextBox_Textoitem}
            ' The handler is attached to the first binding of each control.
            AddHandler control.DataBindings(0).BindingComplete, AddressOf Fin_Edicion_Menu
        Next
        ' Sharing BSrcConf with DataGrid2 keeps both grids on the same row, which
        ' DataGridCampos_CellEnter relies on.
        DataGridCampos.DataSource = BSrcConf
        Label_nametabla.Text = vSetConf
        Label_nametabla2.Text = vSetConf
        TabControl_Campos.Visible = True
        TabControl_Campos.BringToFront()
        Boton_Save.Enabled = True
        Boton_primero.Enabled = True
        Boton_Antes.Enabled = True
        Boton_next.Enabled = True
        Boton_ultimo.Enabled = True
        ' Moves to the first row and brings the key checkbox and status bar in line with it.
        Boton_primero_Click(Boton_primero, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Runs each time a bound menu control pushes its value into the row.
    ''' </summary>
    Private Sub Fin_Edicion_Menu(ByVal sender As Object, ByVal e As BindingCompleteEventArgs)
        ' Only DataSourceUpdate, the control-to-row direction, ends the edit, so
        ' dsConf3.HasChanges turns true and Boton_Save sees the change.
        If e.BindingCompleteContext = BindingCompleteContext.DataSourceUpdate Then BindingContext(dsConf3.Tables("menutree")).EndCurrentEdit()
    End Sub

    ''' <summary>An entry (not the root or a group) chosen in the tree can be configured or deleted.</summary>
    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        ' Root nodes are level 0 and groups level 1, so only nodes at level 2 or deeper enable
        ' these two actions.
        Boton_Dic.Enabled = e.Node.Level >= 2
        Boton_Del.Enabled = e.Node.Level >= 2
    End Sub

End Class
