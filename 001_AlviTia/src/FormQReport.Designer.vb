Partial Class FormQReport
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormQReport))
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ArchivosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Nuevo = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Abrir = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Modificar = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.Menu_Salir = New System.Windows.Forms.ToolStripMenuItem
        Me.VerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MostrarRepositorio = New System.Windows.Forms.ToolStripMenuItem
        Me.OcultarRepositorio = New System.Windows.Forms.ToolStripMenuItem
        Me.MostrarVistasCreadas = New System.Windows.Forms.ToolStripMenuItem
        Me.AyudaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TextoConf_Barra = New System.Windows.Forms.StatusStrip
        Me.msgbarra_conf = New System.Windows.Forms.ToolStripStatusLabel
        Me.ProgressBarra = New System.Windows.Forms.ToolStripProgressBar
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Textobarratop = New System.Windows.Forms.ToolStrip
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator34 = New System.Windows.Forms.ToolStripSeparator
        Me.Colapse = New System.Windows.Forms.ToolStripButton
        Me.Expande = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.BotonRegresar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.Nuevo_Query = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.abrir_Query = New System.Windows.Forms.ToolStripButton
        Me.Save_Query = New System.Windows.Forms.ToolStripButton
        Me.Mod_Query = New System.Windows.Forms.ToolStripButton
        Me.Delete_Query = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.Botonprimero = New System.Windows.Forms.ToolStripButton
        Me.BotonUltimo = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.Fuentes = New System.Windows.Forms.ToolStripButton
        Me.Centrar_Izq = New System.Windows.Forms.ToolStripButton
        Me.Centrado = New System.Windows.Forms.ToolStripButton
        Me.Centrar_Derecha = New System.Windows.Forms.ToolStripButton
        Me.Boton_Salir = New System.Windows.Forms.ToolStripButton
        Me.Columnas_sort = New System.Windows.Forms.ToolStripSplitButton
        Me.Sort_Ascen = New System.Windows.Forms.ToolStripMenuItem
        Me.Sort_Descen = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.Format_Col_Per = New System.Windows.Forms.ToolStripSplitButton
        Me.Form_col_convertoper = New System.Windows.Forms.ToolStripMenuItem
        Me.Form_col_simboloper = New System.Windows.Forms.ToolStripMenuItem
        Me.Format_col_dec = New System.Windows.Forms.ToolStripButton
        Me.Format_col_num = New System.Windows.Forms.ToolStripButton
        Me.Format_col_currency = New System.Windows.Forms.ToolStripButton
        Me.Format_col_date = New System.Windows.Forms.ToolStripButton
        Me.Format_col_addcol = New System.Windows.Forms.ToolStripButton
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.RichText_Iconos = New System.Windows.Forms.ToolStrip
        Me.Rich_Maximiza = New System.Windows.Forms.ToolStripButton
        Me.Rich_Minimiza = New System.Windows.Forms.ToolStripButton
        Me.Rich_Font = New System.Windows.Forms.ToolStripButton
        Me.RichTextBox_SQL = New System.Windows.Forms.RichTextBox
        Me.Panel_Funciones_Report = New System.Windows.Forms.Panel
        Me.ListBox5 = New System.Windows.Forms.ListBox
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.Oper_addfield = New System.Windows.Forms.ToolStripButton
        Me.oper_Like = New System.Windows.Forms.ToolStripButton
        Me.Oper_BETWEEN = New System.Windows.Forms.ToolStripButton
        Me.oper_diferente = New System.Windows.Forms.ToolStripButton
        Me.Oper_mayorq = New System.Windows.Forms.ToolStripButton
        Me.Oper_menorq = New System.Windows.Forms.ToolStripButton
        Me.Oper_and = New System.Windows.Forms.ToolStripButton
        Me.Oper_or = New System.Windows.Forms.ToolStripButton
        Me.Oper_igual = New System.Windows.Forms.ToolStripButton
        Me.Oper_coma = New System.Windows.Forms.ToolStripButton
        Me.Boton_del_textocond = New System.Windows.Forms.PictureBox
        Me.ListBox7 = New System.Windows.Forms.ListBox
        Me.Label_opciones = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.RichTextBox_Condicion = New System.Windows.Forms.RichTextBox
        Me.Label_Funciones = New System.Windows.Forms.Label
        Me.Label_Campos_Filtros = New System.Windows.Forms.Label
        Me.Barra_iconos_execreport = New System.Windows.Forms.ToolStrip
        Me.Atras_panel_report = New System.Windows.Forms.ToolStripButton
        Me.ComboBox_Select_tipos = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.BotonSQL = New System.Windows.Forms.ToolStripButton
        Me.BotonSQL_EXEC = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.SQLRefresh = New System.Windows.Forms.ToolStripButton
        Me.DataGridQuery = New System.Windows.Forms.DataGridView
        Me.TextBox_Strincon = New System.Windows.Forms.TextBox
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.TituloCampos = New System.Windows.Forms.Panel
        Me.TextTituloCampos = New System.Windows.Forms.Label
        Me.ListBox2 = New System.Windows.Forms.ListBox
        Me.ListBox3 = New System.Windows.Forms.ListBox
        Me.Control_BotonesCampos = New System.Windows.Forms.Panel
        Me.Boton_Quitall = New System.Windows.Forms.Button
        Me.Boton_Quita1 = New System.Windows.Forms.Button
        Me.Boton_SelectAll = New System.Windows.Forms.Button
        Me.Boton_Select1 = New System.Windows.Forms.Button
        Me.Boton_Testcon = New System.Windows.Forms.Button
        Me.ToolStrip4 = New System.Windows.Forms.ToolStrip
        Me.Boton_next = New System.Windows.Forms.ToolStripButton
        Me.Bajar = New System.Windows.Forms.ToolStripButton
        Me.subir = New System.Windows.Forms.ToolStripButton
        Me.sortear = New System.Windows.Forms.ToolStripButton
        Me.BotonODBC = New System.Windows.Forms.Button
        Me.Button_OrigenDatos = New System.Windows.Forms.Button
        Me.TextBox_String_Origen = New System.Windows.Forms.TextBox
        Me.ComboBox_Aliasdsn = New System.Windows.Forms.ComboBox
        Me.Label_AliasDsn = New System.Windows.Forms.RadioButton
        Me.Label_Textconect = New System.Windows.Forms.RadioButton
        Me.ComboBox_Test_Tipobd = New System.Windows.Forms.ComboBox
        Me.Boton_Save_nuevacadena = New System.Windows.Forms.Button
        Me.Label_CadenaCon = New System.Windows.Forms.RadioButton
        Me.Label_selectOpt = New System.Windows.Forms.Label
        Me.Panel_Trabajo = New System.Windows.Forms.TabControl
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.ComboBox_funcion = New System.Windows.Forms.ComboBox
        Me.Label_funcion = New System.Windows.Forms.Label
        Me.GroupBox_Layout = New System.Windows.Forms.GroupBox
        Me.CheckBox_Layout_Tabla = New System.Windows.Forms.CheckBox
        Me.CheckBox_Layout_group1 = New System.Windows.Forms.CheckBox
        Me.CheckBox_Layout_Alfa = New System.Windows.Forms.CheckBox
        Me.CheckBox_Layout_Normal = New System.Windows.Forms.CheckBox
        Me.ComboBox_agrupado = New System.Windows.Forms.ComboBox
        Me.Label_agrupadopor = New System.Windows.Forms.Label
        Me.PictureBox_reporte = New System.Windows.Forms.PictureBox
        Me.TextBox_Piepagina = New System.Windows.Forms.TextBox
        Me.Button_imagen = New System.Windows.Forms.Button
        Me.TextBox_imagen = New System.Windows.Forms.TextBox
        Me.Label_Imagen = New System.Windows.Forms.Label
        Me.Label_piepagina = New System.Windows.Forms.Label
        Me.Report_Titulo_Textbox = New System.Windows.Forms.TextBox
        Me.Report_Titulo_label = New System.Windows.Forms.Label
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.TextBox_Query_name = New System.Windows.Forms.TextBox
        Me.Label_query_name = New System.Windows.Forms.Label
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ComboBox_Formatonuevacol = New System.Windows.Forms.ComboBox
        Me.Label_tipocamponuevacol = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBox_valornuevacol = New System.Windows.Forms.TextBox
        Me.Label_valornuevacol = New System.Windows.Forms.Label
        Me.TextBox_camponuevacol = New System.Windows.Forms.TextBox
        Me.Label_camponuevacol = New System.Windows.Forms.Label
        Me.TextBox_encabenuevacol = New System.Windows.Forms.TextBox
        Me.Label_nuevacol = New System.Windows.Forms.Label
        Me.Boton_addcamponuevacol = New System.Windows.Forms.Button
        Me.Boton_acepnuevacol = New System.Windows.Forms.Button
        Me.Boton_cannuevacol = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.ListBox9 = New System.Windows.Forms.ListBox
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.DataGrid_Estructura = New System.Windows.Forms.DataGridView
        Me.TabPage10 = New System.Windows.Forms.TabPage
        Me.DataGridDatos = New System.Windows.Forms.DataGridView
        Me.TabPageReport = New System.Windows.Forms.TabControl
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.TextBox_condicion = New System.Windows.Forms.TextBox
        Me.Label_condi = New System.Windows.Forms.Label
        Me.Panel_Tablas = New System.Windows.Forms.Panel
        Me.Delete_Campo = New System.Windows.Forms.Button
        Me.CheckBox_todos_loscampos = New System.Windows.Forms.CheckBox
        Me.ListBox8 = New System.Windows.Forms.ListBox
        Me.Boton_Move_Campos_datagrid = New System.Windows.Forms.Button
        Me.ListBox4 = New System.Windows.Forms.ListBox
        Me.Report_Campos_label = New System.Windows.Forms.Label
        Me.Report_Tablas_Textbox = New System.Windows.Forms.TextBox
        Me.Report_Tables_Label = New System.Windows.Forms.Label
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.Reporte_Setup = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.Vista_icon = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.Filtrar = New System.Windows.Forms.ToolStripButton
        Me.Cerrar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.VistaPrevia = New System.Windows.Forms.ToolStripButton
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.TabPage_BDconected = New System.Windows.Forms.TabControl
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TreeViewRepositorio = New System.Windows.Forms.TreeView
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip
        Me.Reposi_abrir = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.Reposi_Test = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.Reposi_Verstruct = New System.Windows.Forms.ToolStripButton
        Me.Reposi_Verdatos = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.Reposi_Colapse = New System.Windows.Forms.ToolStripButton
        Me.Reposi_Expande = New System.Windows.Forms.ToolStripButton
        Me.MenuStrip1.SuspendLayout()
        Me.TextoConf_Barra.SuspendLayout()
        Me.Textobarratop.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.RichText_Iconos.SuspendLayout()
        Me.Panel_Funciones_Report.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        CType(Me.Boton_del_textocond, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Barra_iconos_execreport.SuspendLayout()
        CType(Me.DataGridQuery, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TituloCampos.SuspendLayout()
        Me.Control_BotonesCampos.SuspendLayout()
        Me.ToolStrip4.SuspendLayout()
        Me.Panel_Trabajo.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox_Layout.SuspendLayout()
        CType(Me.PictureBox_reporte, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        CType(Me.DataGrid_Estructura, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage10.SuspendLayout()
        CType(Me.DataGridDatos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageReport.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.Panel_Tablas.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.TabPage_BDconected.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.MenuBar
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArchivosToolStripMenuItem, Me.VerToolStripMenuItem, Me.AyudaToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1080, 25)
        Me.MenuStrip1.TabIndex = 9
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ArchivosToolStripMenuItem
        '
        Me.ArchivosToolStripMenuItem.BackColor = System.Drawing.Color.Transparent
        Me.ArchivosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Nuevo, Me.Menu_Abrir, Me.Menu_Modificar, Me.ToolStripSeparator2, Me.Menu_Salir})
        Me.ArchivosToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ArchivosToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.ArchivosToolStripMenuItem.Name = "ArchivosToolStripMenuItem"
        Me.ArchivosToolStripMenuItem.Size = New System.Drawing.Size(63, 21)
        Me.ArchivosToolStripMenuItem.Text = "Archivo"
        '
        'Menu_Nuevo
        '
        Me.Menu_Nuevo.Image = CType(resources.GetObject("Menu_Nuevo.Image"), System.Drawing.Image)
        Me.Menu_Nuevo.Name = "Menu_Nuevo"
        Me.Menu_Nuevo.Size = New System.Drawing.Size(132, 22)
        Me.Menu_Nuevo.Text = "&Nuevo"
        '
        'Menu_Abrir
        '
        Me.Menu_Abrir.Image = CType(resources.GetObject("Menu_Abrir.Image"), System.Drawing.Image)
        Me.Menu_Abrir.Name = "Menu_Abrir"
        Me.Menu_Abrir.Size = New System.Drawing.Size(132, 22)
        Me.Menu_Abrir.Text = "&Abrir"
        '
        'Menu_Modificar
        '
        Me.Menu_Modificar.Image = CType(resources.GetObject("Menu_Modificar.Image"), System.Drawing.Image)
        Me.Menu_Modificar.Name = "Menu_Modificar"
        Me.Menu_Modificar.Size = New System.Drawing.Size(132, 22)
        Me.Menu_Modificar.Text = "&Modificar"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(129, 6)
        '
        'Menu_Salir
        '
        Me.Menu_Salir.Image = CType(resources.GetObject("Menu_Salir.Image"), System.Drawing.Image)
        Me.Menu_Salir.Name = "Menu_Salir"
        Me.Menu_Salir.Size = New System.Drawing.Size(132, 22)
        Me.Menu_Salir.Text = "&Salir"
        '
        'VerToolStripMenuItem
        '
        Me.VerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MostrarRepositorio, Me.OcultarRepositorio, Me.MostrarVistasCreadas})
        Me.VerToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VerToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.VerToolStripMenuItem.Name = "VerToolStripMenuItem"
        Me.VerToolStripMenuItem.Size = New System.Drawing.Size(40, 21)
        Me.VerToolStripMenuItem.Text = "Ver"
        '
        'MostrarRepositorio
        '
        Me.MostrarRepositorio.Name = "MostrarRepositorio"
        Me.MostrarRepositorio.Size = New System.Drawing.Size(213, 22)
        Me.MostrarRepositorio.Text = "Mostrar Repositorio"
        '
        'OcultarRepositorio
        '
        Me.OcultarRepositorio.Name = "OcultarRepositorio"
        Me.OcultarRepositorio.Size = New System.Drawing.Size(213, 22)
        Me.OcultarRepositorio.Text = "Ocultar Repositorio"
        '
        'MostrarVistasCreadas
        '
        Me.MostrarVistasCreadas.Name = "MostrarVistasCreadas"
        Me.MostrarVistasCreadas.Size = New System.Drawing.Size(213, 22)
        Me.MostrarVistasCreadas.Text = "Mostrar Vistas Creadas"
        '
        'AyudaToolStripMenuItem
        '
        Me.AyudaToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AyudaToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.AyudaToolStripMenuItem.Name = "AyudaToolStripMenuItem"
        Me.AyudaToolStripMenuItem.Size = New System.Drawing.Size(56, 21)
        Me.AyudaToolStripMenuItem.Text = "Ayuda"
        '
        'TextoConf_Barra
        '
        Me.TextoConf_Barra.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TextoConf_Barra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.msgbarra_conf, Me.ProgressBarra})
        Me.TextoConf_Barra.Location = New System.Drawing.Point(0, 668)
        Me.TextoConf_Barra.Name = "TextoConf_Barra"
        Me.TextoConf_Barra.Size = New System.Drawing.Size(1080, 22)
        Me.TextoConf_Barra.TabIndex = 11
        Me.TextoConf_Barra.Text = "StatusStrip1"
        '
        'msgbarra_conf
        '
        Me.msgbarra_conf.BackColor = System.Drawing.Color.Transparent
        Me.msgbarra_conf.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedOuter
        Me.msgbarra_conf.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.msgbarra_conf.ForeColor = System.Drawing.Color.White
        Me.msgbarra_conf.Name = "msgbarra_conf"
        Me.msgbarra_conf.Size = New System.Drawing.Size(247, 17)
        Me.msgbarra_conf.Text = "Asistente para la Gestión de Datos e  Informes"
        '
        'ProgressBarra
        '
        Me.ProgressBarra.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ProgressBarra.AutoSize = False
        Me.ProgressBarra.Name = "ProgressBarra"
        Me.ProgressBarra.Overflow = System.Windows.Forms.ToolStripItemOverflow.Always
        Me.ProgressBarra.Size = New System.Drawing.Size(100, 16)
        Me.ProgressBarra.Step = 20
        Me.ProgressBarra.Value = 50
        Me.ProgressBarra.Visible = False
        '
        'TreeView1
        '
        Me.TreeView1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeView1.ForeColor = System.Drawing.Color.Black
        Me.TreeView1.FullRowSelect = True
        Me.TreeView1.ImageIndex = 0
        Me.TreeView1.ImageList = Me.ImageList1
        Me.TreeView1.Location = New System.Drawing.Point(2, 60)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.SelectedImageIndex = 0
        Me.TreeView1.ShowLines = False
        Me.TreeView1.ShowNodeToolTips = True
        Me.TreeView1.ShowRootLines = False
        Me.TreeView1.Size = New System.Drawing.Size(331, 581)
        Me.TreeView1.TabIndex = 43
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "application_side_boxes.png")
        Me.ImageList1.Images.SetKeyName(1, "application_split.png")
        Me.ImageList1.Images.SetKeyName(2, "filter.jpg")
        Me.ImageList1.Images.SetKeyName(3, "formula2.gif")
        Me.ImageList1.Images.SetKeyName(4, "prodicon.ico")
        Me.ImageList1.Images.SetKeyName(5, "report_edit.png")
        Me.ImageList1.Images.SetKeyName(6, "application_form_edit.png")
        Me.ImageList1.Images.SetKeyName(7, "layout.png")
        Me.ImageList1.Images.SetKeyName(8, "Border Trend Up.ico")
        Me.ImageList1.Images.SetKeyName(9, "table_row_insert.png")
        Me.ImageList1.Images.SetKeyName(10, "table_go.png")
        Me.ImageList1.Images.SetKeyName(11, "database.png")
        Me.ImageList1.Images.SetKeyName(12, "database_add.png")
        Me.ImageList1.Images.SetKeyName(13, "database_refresh.png")
        Me.ImageList1.Images.SetKeyName(14, "mdf_ndf_dbfiles.ico")
        Me.ImageList1.Images.SetKeyName(15, "application.png")
        Me.ImageList1.Images.SetKeyName(16, "Object-View.png")
        Me.ImageList1.Images.SetKeyName(17, "cross.png")
        '
        'Textobarratop
        '
        Me.Textobarratop.AutoSize = False
        Me.Textobarratop.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Textobarratop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Textobarratop.GripMargin = New System.Windows.Forms.Padding(0)
        Me.Textobarratop.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.ToolStripSeparator34, Me.Colapse, Me.Expande, Me.ToolStripSeparator1, Me.BotonRegresar, Me.ToolStripSeparator9, Me.Nuevo_Query, Me.ToolStripSeparator4, Me.abrir_Query, Me.Save_Query, Me.Mod_Query, Me.Delete_Query, Me.ToolStripSeparator3, Me.Botonprimero, Me.BotonUltimo, Me.ToolStripSeparator5, Me.Fuentes, Me.Centrar_Izq, Me.Centrado, Me.Centrar_Derecha, Me.Boton_Salir, Me.Columnas_sort, Me.ToolStripSeparator6, Me.Format_Col_Per, Me.Format_col_dec, Me.Format_col_num, Me.Format_col_currency, Me.Format_col_date, Me.Format_col_addcol})
        Me.Textobarratop.Location = New System.Drawing.Point(0, 25)
        Me.Textobarratop.Name = "Textobarratop"
        Me.Textobarratop.Padding = New System.Windows.Forms.Padding(4, 2, 0, 0)
        Me.Textobarratop.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.Textobarratop.Size = New System.Drawing.Size(1080, 30)
        Me.Textobarratop.TabIndex = 44
        Me.Textobarratop.Text = "ToolStrip1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ToolStripLabel1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(35, 25)
        Me.ToolStripLabel1.Text = " Selec"
        Me.ToolStripLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripSeparator34
        '
        Me.ToolStripSeparator34.Name = "ToolStripSeparator34"
        Me.ToolStripSeparator34.Size = New System.Drawing.Size(6, 28)
        '
        'Colapse
        '
        Me.Colapse.AutoSize = False
        Me.Colapse.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Colapse.Image = CType(resources.GetObject("Colapse.Image"), System.Drawing.Image)
        Me.Colapse.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Colapse.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Colapse.Name = "Colapse"
        Me.Colapse.Size = New System.Drawing.Size(20, 23)
        Me.Colapse.Text = "Contraer"
        Me.Colapse.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'Expande
        '
        Me.Expande.AutoSize = False
        Me.Expande.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Expande.Image = CType(resources.GetObject("Expande.Image"), System.Drawing.Image)
        Me.Expande.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Expande.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Expande.Margin = New System.Windows.Forms.Padding(-1, 1, 0, 2)
        Me.Expande.Name = "Expande"
        Me.Expande.Size = New System.Drawing.Size(20, 23)
        Me.Expande.Text = "Expander"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 28)
        '
        'BotonRegresar
        '
        Me.BotonRegresar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BotonRegresar.Enabled = False
        Me.BotonRegresar.Image = CType(resources.GetObject("BotonRegresar.Image"), System.Drawing.Image)
        Me.BotonRegresar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BotonRegresar.Margin = New System.Windows.Forms.Padding(4, 1, 2, 2)
        Me.BotonRegresar.Name = "BotonRegresar"
        Me.BotonRegresar.Size = New System.Drawing.Size(23, 25)
        Me.BotonRegresar.Text = "Atrás"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 28)
        '
        'Nuevo_Query
        '
        Me.Nuevo_Query.Image = CType(resources.GetObject("Nuevo_Query.Image"), System.Drawing.Image)
        Me.Nuevo_Query.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Nuevo_Query.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Nuevo_Query.Margin = New System.Windows.Forms.Padding(2, 1, 0, 2)
        Me.Nuevo_Query.Name = "Nuevo_Query"
        Me.Nuevo_Query.Size = New System.Drawing.Size(62, 25)
        Me.Nuevo_Query.Text = "Nuevo"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 28)
        '
        'abrir_Query
        '
        Me.abrir_Query.Image = CType(resources.GetObject("abrir_Query.Image"), System.Drawing.Image)
        Me.abrir_Query.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.abrir_Query.Margin = New System.Windows.Forms.Padding(3, 1, 0, 2)
        Me.abrir_Query.Name = "abrir_Query"
        Me.abrir_Query.Size = New System.Drawing.Size(23, 25)
        Me.abrir_Query.ToolTipText = "Abrir una Vista Seleccionada"
        '
        'Save_Query
        '
        Me.Save_Query.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Save_Query.Enabled = False
        Me.Save_Query.Image = CType(resources.GetObject("Save_Query.Image"), System.Drawing.Image)
        Me.Save_Query.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Save_Query.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Save_Query.Margin = New System.Windows.Forms.Padding(2, 1, 0, 2)
        Me.Save_Query.Name = "Save_Query"
        Me.Save_Query.Size = New System.Drawing.Size(23, 25)
        Me.Save_Query.Text = "Grabar los cambios"
        '
        'Mod_Query
        '
        Me.Mod_Query.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Mod_Query.Image = CType(resources.GetObject("Mod_Query.Image"), System.Drawing.Image)
        Me.Mod_Query.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Mod_Query.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Mod_Query.Margin = New System.Windows.Forms.Padding(3, 1, 0, 2)
        Me.Mod_Query.Name = "Mod_Query"
        Me.Mod_Query.Size = New System.Drawing.Size(23, 25)
        Me.Mod_Query.Text = "Modificar"
        '
        'Delete_Query
        '
        Me.Delete_Query.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Delete_Query.Image = CType(resources.GetObject("Delete_Query.Image"), System.Drawing.Image)
        Me.Delete_Query.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Delete_Query.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Delete_Query.Margin = New System.Windows.Forms.Padding(4, 1, 0, 2)
        Me.Delete_Query.Name = "Delete_Query"
        Me.Delete_Query.Size = New System.Drawing.Size(23, 25)
        Me.Delete_Query.Text = "Eliminar"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Margin = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 28)
        '
        'Botonprimero
        '
        Me.Botonprimero.AutoSize = False
        Me.Botonprimero.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Botonprimero.Enabled = False
        Me.Botonprimero.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Botonprimero.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Botonprimero.Image = CType(resources.GetObject("Botonprimero.Image"), System.Drawing.Image)
        Me.Botonprimero.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Botonprimero.Margin = New System.Windows.Forms.Padding(4, 1, 0, 2)
        Me.Botonprimero.Name = "Botonprimero"
        Me.Botonprimero.Size = New System.Drawing.Size(23, 28)
        Me.Botonprimero.ToolTipText = "Mover a la izquierda"
        '
        'BotonUltimo
        '
        Me.BotonUltimo.AutoSize = False
        Me.BotonUltimo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BotonUltimo.Enabled = False
        Me.BotonUltimo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonUltimo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonUltimo.Image = CType(resources.GetObject("BotonUltimo.Image"), System.Drawing.Image)
        Me.BotonUltimo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BotonUltimo.Margin = New System.Windows.Forms.Padding(2, 1, 0, 2)
        Me.BotonUltimo.Name = "BotonUltimo"
        Me.BotonUltimo.Size = New System.Drawing.Size(23, 28)
        Me.BotonUltimo.ToolTipText = "Mover Columna a la derecha"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Margin = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 28)
        '
        'Fuentes
        '
        Me.Fuentes.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Fuentes.Enabled = False
        Me.Fuentes.Image = CType(resources.GetObject("Fuentes.Image"), System.Drawing.Image)
        Me.Fuentes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Fuentes.Name = "Fuentes"
        Me.Fuentes.Size = New System.Drawing.Size(23, 25)
        Me.Fuentes.Text = "ToolStripButton2"
        Me.Fuentes.ToolTipText = "Cambiar Fuente de Letra"
        '
        'Centrar_Izq
        '
        Me.Centrar_Izq.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Centrar_Izq.Enabled = False
        Me.Centrar_Izq.Image = CType(resources.GetObject("Centrar_Izq.Image"), System.Drawing.Image)
        Me.Centrar_Izq.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Centrar_Izq.Margin = New System.Windows.Forms.Padding(3, 1, 0, 2)
        Me.Centrar_Izq.Name = "Centrar_Izq"
        Me.Centrar_Izq.Size = New System.Drawing.Size(23, 25)
        Me.Centrar_Izq.Text = "Alinear a la Izquierda"
        '
        'Centrado
        '
        Me.Centrado.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Centrado.Enabled = False
        Me.Centrado.Image = CType(resources.GetObject("Centrado.Image"), System.Drawing.Image)
        Me.Centrado.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Centrado.Margin = New System.Windows.Forms.Padding(3, 1, 0, 2)
        Me.Centrado.Name = "Centrado"
        Me.Centrado.Size = New System.Drawing.Size(23, 25)
        Me.Centrado.Text = "Centrado"
        '
        'Centrar_Derecha
        '
        Me.Centrar_Derecha.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Centrar_Derecha.Enabled = False
        Me.Centrar_Derecha.Image = CType(resources.GetObject("Centrar_Derecha.Image"), System.Drawing.Image)
        Me.Centrar_Derecha.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Centrar_Derecha.Margin = New System.Windows.Forms.Padding(3, 1, 0, 2)
        Me.Centrar_Derecha.Name = "Centrar_Derecha"
        Me.Centrar_Derecha.Size = New System.Drawing.Size(23, 25)
        Me.Centrar_Derecha.Text = "Alinear a la Derecha"
        '
        'Boton_Salir
        '
        Me.Boton_Salir.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Boton_Salir.Image = CType(resources.GetObject("Boton_Salir.Image"), System.Drawing.Image)
        Me.Boton_Salir.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Boton_Salir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Boton_Salir.Margin = New System.Windows.Forms.Padding(10, 1, 15, 2)
        Me.Boton_Salir.Name = "Boton_Salir"
        Me.Boton_Salir.Size = New System.Drawing.Size(49, 25)
        Me.Boton_Salir.Text = "Salir"
        '
        'Columnas_sort
        '
        Me.Columnas_sort.AutoSize = False
        Me.Columnas_sort.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Columnas_sort.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Sort_Ascen, Me.Sort_Descen})
        Me.Columnas_sort.Enabled = False
        Me.Columnas_sort.Image = CType(resources.GetObject("Columnas_sort.Image"), System.Drawing.Image)
        Me.Columnas_sort.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Columnas_sort.Margin = New System.Windows.Forms.Padding(4, 1, 0, 2)
        Me.Columnas_sort.Name = "Columnas_sort"
        Me.Columnas_sort.Size = New System.Drawing.Size(32, 30)
        Me.Columnas_sort.Text = "Ordenar por Columna"
        Me.Columnas_sort.ToolTipText = "Ordenar por Columna Seleccionada"
        '
        'Sort_Ascen
        '
        Me.Sort_Ascen.AutoSize = False
        Me.Sort_Ascen.Image = CType(resources.GetObject("Sort_Ascen.Image"), System.Drawing.Image)
        Me.Sort_Ascen.Name = "Sort_Ascen"
        Me.Sort_Ascen.Size = New System.Drawing.Size(100, 22)
        Me.Sort_Ascen.Text = "Asc"
        '
        'Sort_Descen
        '
        Me.Sort_Descen.AutoSize = False
        Me.Sort_Descen.Image = CType(resources.GetObject("Sort_Descen.Image"), System.Drawing.Image)
        Me.Sort_Descen.Name = "Sort_Descen"
        Me.Sort_Descen.Size = New System.Drawing.Size(100, 22)
        Me.Sort_Descen.Text = "Desc"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 28)
        '
        'Format_Col_Per
        '
        Me.Format_Col_Per.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Format_Col_Per.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Form_col_convertoper, Me.Form_col_simboloper})
        Me.Format_Col_Per.Enabled = False
        Me.Format_Col_Per.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Format_Col_Per.Image = CType(resources.GetObject("Format_Col_Per.Image"), System.Drawing.Image)
        Me.Format_Col_Per.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Format_Col_Per.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Format_Col_Per.Margin = New System.Windows.Forms.Padding(4, 1, 0, 2)
        Me.Format_Col_Per.Name = "Format_Col_Per"
        Me.Format_Col_Per.Size = New System.Drawing.Size(34, 25)
        Me.Format_Col_Per.Text = "%"
        Me.Format_Col_Per.ToolTipText = "% Porcentaje"
        '
        'Form_col_convertoper
        '
        Me.Form_col_convertoper.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Form_col_convertoper.Image = CType(resources.GetObject("Form_col_convertoper.Image"), System.Drawing.Image)
        Me.Form_col_convertoper.Name = "Form_col_convertoper"
        Me.Form_col_convertoper.Size = New System.Drawing.Size(161, 22)
        Me.Form_col_convertoper.Text = "Convertir a (%)"
        '
        'Form_col_simboloper
        '
        Me.Form_col_simboloper.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Form_col_simboloper.Image = CType(resources.GetObject("Form_col_simboloper.Image"), System.Drawing.Image)
        Me.Form_col_simboloper.Name = "Form_col_simboloper"
        Me.Form_col_simboloper.Size = New System.Drawing.Size(161, 22)
        Me.Form_col_simboloper.Text = "Insertar (%)"
        '
        'Format_col_dec
        '
        Me.Format_col_dec.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Format_col_dec.Enabled = False
        Me.Format_col_dec.Image = CType(resources.GetObject("Format_col_dec.Image"), System.Drawing.Image)
        Me.Format_col_dec.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Format_col_dec.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Format_col_dec.Margin = New System.Windows.Forms.Padding(3, 1, 0, 2)
        Me.Format_col_dec.Name = "Format_col_dec"
        Me.Format_col_dec.Size = New System.Drawing.Size(23, 25)
        Me.Format_col_dec.ToolTipText = "Decimales"
        '
        'Format_col_num
        '
        Me.Format_col_num.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Format_col_num.Enabled = False
        Me.Format_col_num.Image = CType(resources.GetObject("Format_col_num.Image"), System.Drawing.Image)
        Me.Format_col_num.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Format_col_num.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Format_col_num.Margin = New System.Windows.Forms.Padding(4, 1, 0, 2)
        Me.Format_col_num.Name = "Format_col_num"
        Me.Format_col_num.Size = New System.Drawing.Size(23, 25)
        Me.Format_col_num.ToolTipText = "Numerico"
        '
        'Format_col_currency
        '
        Me.Format_col_currency.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Format_col_currency.Enabled = False
        Me.Format_col_currency.Image = CType(resources.GetObject("Format_col_currency.Image"), System.Drawing.Image)
        Me.Format_col_currency.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Format_col_currency.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Format_col_currency.Margin = New System.Windows.Forms.Padding(3, 1, 0, 2)
        Me.Format_col_currency.Name = "Format_col_currency"
        Me.Format_col_currency.Size = New System.Drawing.Size(23, 25)
        Me.Format_col_currency.ToolTipText = "Signo Moneda"
        '
        'Format_col_date
        '
        Me.Format_col_date.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Format_col_date.Enabled = False
        Me.Format_col_date.Image = CType(resources.GetObject("Format_col_date.Image"), System.Drawing.Image)
        Me.Format_col_date.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Format_col_date.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Format_col_date.Margin = New System.Windows.Forms.Padding(3, 1, 0, 2)
        Me.Format_col_date.Name = "Format_col_date"
        Me.Format_col_date.Size = New System.Drawing.Size(23, 25)
        Me.Format_col_date.Text = "Formato Fechas"
        '
        'Format_col_addcol
        '
        Me.Format_col_addcol.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Format_col_addcol.Enabled = False
        Me.Format_col_addcol.Image = CType(resources.GetObject("Format_col_addcol.Image"), System.Drawing.Image)
        Me.Format_col_addcol.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Format_col_addcol.Margin = New System.Windows.Forms.Padding(3, 1, 0, 2)
        Me.Format_col_addcol.Name = "Format_col_addcol"
        Me.Format_col_addcol.Size = New System.Drawing.Size(23, 25)
        Me.Format_col_addcol.Text = "Añadir una Columna Nueva"
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.RichText_Iconos)
        Me.TabPage1.Controls.Add(Me.RichTextBox_SQL)
        Me.TabPage1.Controls.Add(Me.Panel_Funciones_Report)
        Me.TabPage1.Controls.Add(Me.DataGridQuery)
        Me.TabPage1.Controls.Add(Me.TextBox_Strincon)
        Me.TabPage1.Controls.Add(Me.ListBox1)
        Me.TabPage1.Controls.Add(Me.TituloCampos)
        Me.TabPage1.Controls.Add(Me.ListBox2)
        Me.TabPage1.Controls.Add(Me.ListBox3)
        Me.TabPage1.Controls.Add(Me.Control_BotonesCampos)
        Me.TabPage1.Controls.Add(Me.Boton_Testcon)
        Me.TabPage1.Controls.Add(Me.ToolStrip4)
        Me.TabPage1.Controls.Add(Me.BotonODBC)
        Me.TabPage1.Controls.Add(Me.Button_OrigenDatos)
        Me.TabPage1.Controls.Add(Me.TextBox_String_Origen)
        Me.TabPage1.Controls.Add(Me.ComboBox_Aliasdsn)
        Me.TabPage1.Controls.Add(Me.Label_AliasDsn)
        Me.TabPage1.Controls.Add(Me.Label_Textconect)
        Me.TabPage1.Controls.Add(Me.ComboBox_Test_Tipobd)
        Me.TabPage1.Controls.Add(Me.Boton_Save_nuevacadena)
        Me.TabPage1.Controls.Add(Me.Label_CadenaCon)
        Me.TabPage1.Controls.Add(Me.Label_selectOpt)
        Me.TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.ForeColor = System.Drawing.Color.Black
        Me.TabPage1.ImageIndex = 10
        Me.TabPage1.Location = New System.Drawing.Point(4, 29)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(6)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1293, 552)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Asistente para crear la Vista"
        Me.TabPage1.ToolTipText = "Asistente para crear la Visa"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'RichText_Iconos
        '
        Me.RichText_Iconos.AutoSize = False
        Me.RichText_Iconos.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.RichText_Iconos.Dock = System.Windows.Forms.DockStyle.None
        Me.RichText_Iconos.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Rich_Maximiza, Me.Rich_Minimiza, Me.Rich_Font})
        Me.RichText_Iconos.Location = New System.Drawing.Point(5, 411)
        Me.RichText_Iconos.Name = "RichText_Iconos"
        Me.RichText_Iconos.Size = New System.Drawing.Size(231, 27)
        Me.RichText_Iconos.TabIndex = 49
        Me.RichText_Iconos.Text = "ToolStrip1"
        Me.RichText_Iconos.Visible = False
        '
        'Rich_Maximiza
        '
        Me.Rich_Maximiza.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Rich_Maximiza.Image = CType(resources.GetObject("Rich_Maximiza.Image"), System.Drawing.Image)
        Me.Rich_Maximiza.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Rich_Maximiza.Margin = New System.Windows.Forms.Padding(0, 1, 10, 2)
        Me.Rich_Maximiza.Name = "Rich_Maximiza"
        Me.Rich_Maximiza.Size = New System.Drawing.Size(23, 24)
        Me.Rich_Maximiza.Text = "ToolStripButton1"
        Me.Rich_Maximiza.ToolTipText = "Maximize"
        '
        'Rich_Minimiza
        '
        Me.Rich_Minimiza.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Rich_Minimiza.Enabled = False
        Me.Rich_Minimiza.Image = CType(resources.GetObject("Rich_Minimiza.Image"), System.Drawing.Image)
        Me.Rich_Minimiza.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Rich_Minimiza.Margin = New System.Windows.Forms.Padding(0, 1, 6, 2)
        Me.Rich_Minimiza.Name = "Rich_Minimiza"
        Me.Rich_Minimiza.Size = New System.Drawing.Size(23, 24)
        Me.Rich_Minimiza.Text = "ToolStripButton2"
        Me.Rich_Minimiza.ToolTipText = "Minimize"
        '
        'Rich_Font
        '
        Me.Rich_Font.AutoSize = False
        Me.Rich_Font.BackColor = System.Drawing.Color.White
        Me.Rich_Font.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Rich_Font.Image = CType(resources.GetObject("Rich_Font.Image"), System.Drawing.Image)
        Me.Rich_Font.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Rich_Font.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Rich_Font.Margin = New System.Windows.Forms.Padding(0, 0, 5, 2)
        Me.Rich_Font.Name = "Rich_Font"
        Me.Rich_Font.Size = New System.Drawing.Size(23, 23)
        Me.Rich_Font.Text = "Cambiar Fuente"
        Me.Rich_Font.ToolTipText = "Font Size"
        '
        'RichTextBox_SQL
        '
        Me.RichTextBox_SQL.BackColor = System.Drawing.Color.White
        Me.RichTextBox_SQL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RichTextBox_SQL.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox_SQL.Location = New System.Drawing.Point(5, 439)
        Me.RichTextBox_SQL.Name = "RichTextBox_SQL"
        Me.RichTextBox_SQL.Size = New System.Drawing.Size(712, 98)
        Me.RichTextBox_SQL.TabIndex = 39
        Me.RichTextBox_SQL.Text = ""
        Me.RichTextBox_SQL.Visible = False
        '
        'Panel_Funciones_Report
        '
        Me.Panel_Funciones_Report.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Funciones_Report.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Funciones_Report.Controls.Add(Me.ListBox5)
        Me.Panel_Funciones_Report.Controls.Add(Me.ToolStrip2)
        Me.Panel_Funciones_Report.Controls.Add(Me.Boton_del_textocond)
        Me.Panel_Funciones_Report.Controls.Add(Me.ListBox7)
        Me.Panel_Funciones_Report.Controls.Add(Me.Label_opciones)
        Me.Panel_Funciones_Report.Controls.Add(Me.Label1)
        Me.Panel_Funciones_Report.Controls.Add(Me.RichTextBox_Condicion)
        Me.Panel_Funciones_Report.Controls.Add(Me.Label_Funciones)
        Me.Panel_Funciones_Report.Controls.Add(Me.Label_Campos_Filtros)
        Me.Panel_Funciones_Report.Controls.Add(Me.Barra_iconos_execreport)
        Me.Panel_Funciones_Report.Location = New System.Drawing.Point(7, 38)
        Me.Panel_Funciones_Report.Name = "Panel_Funciones_Report"
        Me.Panel_Funciones_Report.Size = New System.Drawing.Size(709, 377)
        Me.Panel_Funciones_Report.TabIndex = 50
        Me.Panel_Funciones_Report.Visible = False
        '
        'ListBox5
        '
        Me.ListBox5.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox5.FormattingEnabled = True
        Me.ListBox5.HorizontalScrollbar = True
        Me.ListBox5.ItemHeight = 18
        Me.ListBox5.Location = New System.Drawing.Point(85, 53)
        Me.ListBox5.Name = "ListBox5"
        Me.ListBox5.Size = New System.Drawing.Size(247, 310)
        Me.ListBox5.TabIndex = 5
        '
        'ToolStrip2
        '
        Me.ToolStrip2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Oper_addfield, Me.oper_Like, Me.Oper_BETWEEN, Me.oper_diferente, Me.Oper_mayorq, Me.Oper_menorq, Me.Oper_and, Me.Oper_or, Me.Oper_igual, Me.Oper_coma})
        Me.ToolStrip2.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.ToolStrip2.Location = New System.Drawing.Point(340, 75)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(99, 222)
        Me.ToolStrip2.TabIndex = 14
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'Oper_addfield
        '
        Me.Oper_addfield.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Oper_addfield.Enabled = False
        Me.Oper_addfield.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Oper_addfield.Image = CType(resources.GetObject("Oper_addfield.Image"), System.Drawing.Image)
        Me.Oper_addfield.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Oper_addfield.Name = "Oper_addfield"
        Me.Oper_addfield.Size = New System.Drawing.Size(97, 19)
        Me.Oper_addfield.Text = "Añadir campo >"
        '
        'oper_Like
        '
        Me.oper_Like.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.oper_Like.ForeColor = System.Drawing.Color.DarkRed
        Me.oper_Like.Image = CType(resources.GetObject("oper_Like.Image"), System.Drawing.Image)
        Me.oper_Like.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.oper_Like.Name = "oper_Like"
        Me.oper_Like.Size = New System.Drawing.Size(97, 19)
        Me.oper_Like.Text = "Comienza por"
        '
        'Oper_BETWEEN
        '
        Me.Oper_BETWEEN.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Oper_BETWEEN.ForeColor = System.Drawing.Color.DarkRed
        Me.Oper_BETWEEN.Image = CType(resources.GetObject("Oper_BETWEEN.Image"), System.Drawing.Image)
        Me.Oper_BETWEEN.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Oper_BETWEEN.Margin = New System.Windows.Forms.Padding(1, 1, 0, 2)
        Me.Oper_BETWEEN.Name = "Oper_BETWEEN"
        Me.Oper_BETWEEN.Size = New System.Drawing.Size(96, 19)
        Me.Oper_BETWEEN.Text = "Rango entre"
        '
        'oper_diferente
        '
        Me.oper_diferente.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.oper_diferente.ForeColor = System.Drawing.Color.DarkRed
        Me.oper_diferente.Image = CType(resources.GetObject("oper_diferente.Image"), System.Drawing.Image)
        Me.oper_diferente.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.oper_diferente.Margin = New System.Windows.Forms.Padding(1, 1, 0, 2)
        Me.oper_diferente.Name = "oper_diferente"
        Me.oper_diferente.Size = New System.Drawing.Size(96, 19)
        Me.oper_diferente.Text = "Diferente de"
        '
        'Oper_mayorq
        '
        Me.Oper_mayorq.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Oper_mayorq.ForeColor = System.Drawing.Color.DarkRed
        Me.Oper_mayorq.Image = CType(resources.GetObject("Oper_mayorq.Image"), System.Drawing.Image)
        Me.Oper_mayorq.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Oper_mayorq.Margin = New System.Windows.Forms.Padding(1, 1, 0, 2)
        Me.Oper_mayorq.Name = "Oper_mayorq"
        Me.Oper_mayorq.Size = New System.Drawing.Size(96, 19)
        Me.Oper_mayorq.Text = "Mayor a"
        '
        'Oper_menorq
        '
        Me.Oper_menorq.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Oper_menorq.ForeColor = System.Drawing.Color.DarkRed
        Me.Oper_menorq.Image = CType(resources.GetObject("Oper_menorq.Image"), System.Drawing.Image)
        Me.Oper_menorq.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Oper_menorq.Margin = New System.Windows.Forms.Padding(1, 1, 0, 2)
        Me.Oper_menorq.Name = "Oper_menorq"
        Me.Oper_menorq.Size = New System.Drawing.Size(96, 19)
        Me.Oper_menorq.Text = "Menor a"
        '
        'Oper_and
        '
        Me.Oper_and.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Oper_and.ForeColor = System.Drawing.Color.DarkRed
        Me.Oper_and.Image = CType(resources.GetObject("Oper_and.Image"), System.Drawing.Image)
        Me.Oper_and.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Oper_and.Name = "Oper_and"
        Me.Oper_and.Size = New System.Drawing.Size(97, 19)
        Me.Oper_and.Text = " Y [and]"
        '
        'Oper_or
        '
        Me.Oper_or.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Oper_or.ForeColor = System.Drawing.Color.DarkRed
        Me.Oper_or.Image = CType(resources.GetObject("Oper_or.Image"), System.Drawing.Image)
        Me.Oper_or.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Oper_or.Name = "Oper_or"
        Me.Oper_or.Size = New System.Drawing.Size(97, 19)
        Me.Oper_or.Text = " O [or]"
        '
        'Oper_igual
        '
        Me.Oper_igual.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Oper_igual.ForeColor = System.Drawing.Color.DarkRed
        Me.Oper_igual.Image = CType(resources.GetObject("Oper_igual.Image"), System.Drawing.Image)
        Me.Oper_igual.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Oper_igual.Name = "Oper_igual"
        Me.Oper_igual.Size = New System.Drawing.Size(97, 19)
        Me.Oper_igual.Text = "Igual a ="
        '
        'Oper_coma
        '
        Me.Oper_coma.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Oper_coma.ForeColor = System.Drawing.Color.DarkRed
        Me.Oper_coma.Image = CType(resources.GetObject("Oper_coma.Image"), System.Drawing.Image)
        Me.Oper_coma.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Oper_coma.Name = "Oper_coma"
        Me.Oper_coma.Size = New System.Drawing.Size(97, 19)
        Me.Oper_coma.Text = "  ,  "
        Me.Oper_coma.ToolTipText = "Para añadir mas campos. Ejemplo Ordenar por campo1, campo2"
        '
        'Boton_del_textocond
        '
        Me.Boton_del_textocond.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Boton_del_textocond.Image = CType(resources.GetObject("Boton_del_textocond.Image"), System.Drawing.Image)
        Me.Boton_del_textocond.Location = New System.Drawing.Point(669, 32)
        Me.Boton_del_textocond.Name = "Boton_del_textocond"
        Me.Boton_del_textocond.Size = New System.Drawing.Size(17, 18)
        Me.Boton_del_textocond.TabIndex = 13
        Me.Boton_del_textocond.TabStop = False
        '
        'ListBox7
        '
        Me.ListBox7.FormattingEnabled = True
        Me.ListBox7.ItemHeight = 15
        Me.ListBox7.Items.AddRange(New Object() {"WHERE", "HAVING", "ORDER BY"})
        Me.ListBox7.Location = New System.Drawing.Point(8, 53)
        Me.ListBox7.Name = "ListBox7"
        Me.ListBox7.Size = New System.Drawing.Size(71, 64)
        Me.ListBox7.TabIndex = 12
        '
        'Label_opciones
        '
        Me.Label_opciones.AutoSize = True
        Me.Label_opciones.Location = New System.Drawing.Point(8, 34)
        Me.Label_opciones.Name = "Label_opciones"
        Me.Label_opciones.Size = New System.Drawing.Size(59, 15)
        Me.Label_opciones.TabIndex = 11
        Me.Label_opciones.Text = "Opciones"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(584, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 15)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "= Condición"
        '
        'RichTextBox_Condicion
        '
        Me.RichTextBox_Condicion.BackColor = System.Drawing.Color.White
        Me.RichTextBox_Condicion.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox_Condicion.ForeColor = System.Drawing.Color.Black
        Me.RichTextBox_Condicion.Location = New System.Drawing.Point(468, 54)
        Me.RichTextBox_Condicion.Name = "RichTextBox_Condicion"
        Me.RichTextBox_Condicion.Size = New System.Drawing.Size(223, 306)
        Me.RichTextBox_Condicion.TabIndex = 7
        Me.RichTextBox_Condicion.Text = ""
        '
        'Label_Funciones
        '
        Me.Label_Funciones.AutoSize = True
        Me.Label_Funciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Funciones.Location = New System.Drawing.Point(347, 36)
        Me.Label_Funciones.Name = "Label_Funciones"
        Me.Label_Funciones.Size = New System.Drawing.Size(72, 15)
        Me.Label_Funciones.TabIndex = 3
        Me.Label_Funciones.Text = "Operadores"
        '
        'Label_Campos_Filtros
        '
        Me.Label_Campos_Filtros.AutoSize = True
        Me.Label_Campos_Filtros.Location = New System.Drawing.Point(84, 34)
        Me.Label_Campos_Filtros.Name = "Label_Campos_Filtros"
        Me.Label_Campos_Filtros.Size = New System.Drawing.Size(53, 15)
        Me.Label_Campos_Filtros.TabIndex = 2
        Me.Label_Campos_Filtros.Text = "Campos"
        '
        'Barra_iconos_execreport
        '
        Me.Barra_iconos_execreport.AutoSize = False
        Me.Barra_iconos_execreport.BackColor = System.Drawing.Color.CadetBlue
        Me.Barra_iconos_execreport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Barra_iconos_execreport.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Atras_panel_report, Me.ComboBox_Select_tipos, Me.ToolStripSeparator8, Me.BotonSQL, Me.BotonSQL_EXEC, Me.ToolStripSeparator7, Me.SQLRefresh})
        Me.Barra_iconos_execreport.Location = New System.Drawing.Point(0, 0)
        Me.Barra_iconos_execreport.Name = "Barra_iconos_execreport"
        Me.Barra_iconos_execreport.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.Barra_iconos_execreport.Size = New System.Drawing.Size(707, 30)
        Me.Barra_iconos_execreport.TabIndex = 1
        Me.Barra_iconos_execreport.Text = "ToolStrip2"
        '
        'Atras_panel_report
        '
        Me.Atras_panel_report.BackColor = System.Drawing.Color.Transparent
        Me.Atras_panel_report.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Atras_panel_report.ForeColor = System.Drawing.Color.White
        Me.Atras_panel_report.Image = CType(resources.GetObject("Atras_panel_report.Image"), System.Drawing.Image)
        Me.Atras_panel_report.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Atras_panel_report.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Atras_panel_report.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Atras_panel_report.Margin = New System.Windows.Forms.Padding(4, 1, 0, 2)
        Me.Atras_panel_report.Name = "Atras_panel_report"
        Me.Atras_panel_report.Size = New System.Drawing.Size(61, 27)
        Me.Atras_panel_report.Text = "Atrás "
        '
        'ComboBox_Select_tipos
        '
        Me.ComboBox_Select_tipos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Select_tipos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox_Select_tipos.Items.AddRange(New Object() {"Select one", "Select All", "Select first 20", "Select Distinct", "Function (Count)", "Function (SUM)"})
        Me.ComboBox_Select_tipos.Margin = New System.Windows.Forms.Padding(20, 0, 1, 0)
        Me.ComboBox_Select_tipos.Name = "ComboBox_Select_tipos"
        Me.ComboBox_Select_tipos.Size = New System.Drawing.Size(240, 30)
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ToolStripSeparator8.Margin = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 30)
        '
        'BotonSQL
        '
        Me.BotonSQL.BackColor = System.Drawing.Color.Transparent
        Me.BotonSQL.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonSQL.ForeColor = System.Drawing.Color.White
        Me.BotonSQL.Image = CType(resources.GetObject("BotonSQL.Image"), System.Drawing.Image)
        Me.BotonSQL.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BotonSQL.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BotonSQL.Margin = New System.Windows.Forms.Padding(5, 1, 2, 2)
        Me.BotonSQL.Name = "BotonSQL"
        Me.BotonSQL.Size = New System.Drawing.Size(46, 27)
        Me.BotonSQL.Text = "Ver"
        '
        'BotonSQL_EXEC
        '
        Me.BotonSQL_EXEC.BackColor = System.Drawing.Color.Transparent
        Me.BotonSQL_EXEC.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonSQL_EXEC.ForeColor = System.Drawing.Color.White
        Me.BotonSQL_EXEC.Image = CType(resources.GetObject("BotonSQL_EXEC.Image"), System.Drawing.Image)
        Me.BotonSQL_EXEC.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BotonSQL_EXEC.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BotonSQL_EXEC.Margin = New System.Windows.Forms.Padding(6, 1, 4, 2)
        Me.BotonSQL_EXEC.Name = "BotonSQL_EXEC"
        Me.BotonSQL_EXEC.Size = New System.Drawing.Size(77, 27)
        Me.BotonSQL_EXEC.Text = " Ejecutar"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 30)
        '
        'SQLRefresh
        '
        Me.SQLRefresh.AutoSize = False
        Me.SQLRefresh.BackColor = System.Drawing.Color.LightCyan
        Me.SQLRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SQLRefresh.Image = CType(resources.GetObject("SQLRefresh.Image"), System.Drawing.Image)
        Me.SQLRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SQLRefresh.Margin = New System.Windows.Forms.Padding(10, 1, 0, 2)
        Me.SQLRefresh.Name = "SQLRefresh"
        Me.SQLRefresh.Size = New System.Drawing.Size(23, 23)
        Me.SQLRefresh.Text = "Actualizar SQL y ejecutar cambios"
        '
        'DataGridQuery
        '
        Me.DataGridQuery.AllowDrop = True
        Me.DataGridQuery.AllowUserToAddRows = False
        Me.DataGridQuery.AllowUserToDeleteRows = False
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.White
        Me.DataGridQuery.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridQuery.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridQuery.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridQuery.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.DataGridQuery.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Gray
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.Padding = New System.Windows.Forms.Padding(1, 1, 0, 0)
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridQuery.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridQuery.ColumnHeadersHeight = 25
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.GradientActiveCaption
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridQuery.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridQuery.EnableHeadersVisualStyles = False
        Me.DataGridQuery.Location = New System.Drawing.Point(3, 10)
        Me.DataGridQuery.Margin = New System.Windows.Forms.Padding(3, 3, 5, 3)
        Me.DataGridQuery.Name = "DataGridQuery"
        Me.DataGridQuery.ReadOnly = True
        Me.DataGridQuery.RowHeadersWidth = 15
        Me.DataGridQuery.ShowEditingIcon = False
        Me.DataGridQuery.Size = New System.Drawing.Size(35, 621)
        Me.DataGridQuery.TabIndex = 47
        Me.DataGridQuery.Visible = False
        '
        'TextBox_Strincon
        '
        Me.TextBox_Strincon.Enabled = False
        Me.TextBox_Strincon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Strincon.Location = New System.Drawing.Point(37, 199)
        Me.TextBox_Strincon.Multiline = True
        Me.TextBox_Strincon.Name = "TextBox_Strincon"
        Me.TextBox_Strincon.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_Strincon.Size = New System.Drawing.Size(599, 40)
        Me.TextBox_Strincon.TabIndex = 25
        Me.TextBox_Strincon.Visible = False
        '
        'ListBox1
        '
        Me.ListBox1.BackColor = System.Drawing.Color.White
        Me.ListBox1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.ForeColor = System.Drawing.Color.Black
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.HorizontalScrollbar = True
        Me.ListBox1.ItemHeight = 18
        Me.ListBox1.Location = New System.Drawing.Point(14, 91)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(64, 238)
        Me.ListBox1.TabIndex = 30
        Me.ListBox1.Visible = False
        '
        'TituloCampos
        '
        Me.TituloCampos.BackColor = System.Drawing.Color.CadetBlue
        Me.TituloCampos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TituloCampos.Controls.Add(Me.TextTituloCampos)
        Me.TituloCampos.Location = New System.Drawing.Point(13, 41)
        Me.TituloCampos.Name = "TituloCampos"
        Me.TituloCampos.Size = New System.Drawing.Size(211, 24)
        Me.TituloCampos.TabIndex = 32
        Me.TituloCampos.Visible = False
        '
        'TextTituloCampos
        '
        Me.TextTituloCampos.AutoSize = True
        Me.TextTituloCampos.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextTituloCampos.ForeColor = System.Drawing.Color.White
        Me.TextTituloCampos.Location = New System.Drawing.Point(0, 2)
        Me.TextTituloCampos.Name = "TextTituloCampos"
        Me.TextTituloCampos.Size = New System.Drawing.Size(56, 16)
        Me.TextTituloCampos.TabIndex = 0
        Me.TextTituloCampos.Text = "Campos"
        Me.TextTituloCampos.Visible = False
        '
        'ListBox2
        '
        Me.ListBox2.BackColor = System.Drawing.Color.White
        Me.ListBox2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox2.ForeColor = System.Drawing.Color.Black
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.HorizontalScrollbar = True
        Me.ListBox2.ItemHeight = 18
        Me.ListBox2.Location = New System.Drawing.Point(13, 66)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListBox2.Size = New System.Drawing.Size(211, 328)
        Me.ListBox2.TabIndex = 33
        Me.ListBox2.Visible = False
        '
        'ListBox3
        '
        Me.ListBox3.BackColor = System.Drawing.Color.White
        Me.ListBox3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox3.ForeColor = System.Drawing.Color.Black
        Me.ListBox3.FormattingEnabled = True
        Me.ListBox3.HorizontalScrollbar = True
        Me.ListBox3.ItemHeight = 18
        Me.ListBox3.Location = New System.Drawing.Point(278, 66)
        Me.ListBox3.Name = "ListBox3"
        Me.ListBox3.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListBox3.Size = New System.Drawing.Size(251, 328)
        Me.ListBox3.TabIndex = 36
        Me.ListBox3.Visible = False
        '
        'Control_BotonesCampos
        '
        Me.Control_BotonesCampos.Controls.Add(Me.Boton_Quitall)
        Me.Control_BotonesCampos.Controls.Add(Me.Boton_Quita1)
        Me.Control_BotonesCampos.Controls.Add(Me.Boton_SelectAll)
        Me.Control_BotonesCampos.Controls.Add(Me.Boton_Select1)
        Me.Control_BotonesCampos.Location = New System.Drawing.Point(239, 70)
        Me.Control_BotonesCampos.Name = "Control_BotonesCampos"
        Me.Control_BotonesCampos.Size = New System.Drawing.Size(27, 172)
        Me.Control_BotonesCampos.TabIndex = 38
        Me.Control_BotonesCampos.Visible = False
        '
        'Boton_Quitall
        '
        Me.Boton_Quitall.Enabled = False
        Me.Boton_Quitall.Image = CType(resources.GetObject("Boton_Quitall.Image"), System.Drawing.Image)
        Me.Boton_Quitall.Location = New System.Drawing.Point(1, 72)
        Me.Boton_Quitall.Name = "Boton_Quitall"
        Me.Boton_Quitall.Size = New System.Drawing.Size(25, 22)
        Me.Boton_Quitall.TabIndex = 45
        Me.Boton_Quitall.UseVisualStyleBackColor = True
        '
        'Boton_Quita1
        '
        Me.Boton_Quita1.Enabled = False
        Me.Boton_Quita1.Image = CType(resources.GetObject("Boton_Quita1.Image"), System.Drawing.Image)
        Me.Boton_Quita1.Location = New System.Drawing.Point(1, 106)
        Me.Boton_Quita1.Name = "Boton_Quita1"
        Me.Boton_Quita1.Size = New System.Drawing.Size(25, 22)
        Me.Boton_Quita1.TabIndex = 44
        Me.Boton_Quita1.UseVisualStyleBackColor = True
        '
        'Boton_SelectAll
        '
        Me.Boton_SelectAll.Image = CType(resources.GetObject("Boton_SelectAll.Image"), System.Drawing.Image)
        Me.Boton_SelectAll.Location = New System.Drawing.Point(1, 44)
        Me.Boton_SelectAll.Name = "Boton_SelectAll"
        Me.Boton_SelectAll.Size = New System.Drawing.Size(25, 22)
        Me.Boton_SelectAll.TabIndex = 43
        Me.Boton_SelectAll.UseVisualStyleBackColor = True
        '
        'Boton_Select1
        '
        Me.Boton_Select1.Enabled = False
        Me.Boton_Select1.ForeColor = System.Drawing.Color.Black
        Me.Boton_Select1.Image = CType(resources.GetObject("Boton_Select1.Image"), System.Drawing.Image)
        Me.Boton_Select1.Location = New System.Drawing.Point(1, 11)
        Me.Boton_Select1.Name = "Boton_Select1"
        Me.Boton_Select1.Size = New System.Drawing.Size(25, 22)
        Me.Boton_Select1.TabIndex = 42
        Me.Boton_Select1.UseVisualStyleBackColor = True
        '
        'Boton_Testcon
        '
        Me.Boton_Testcon.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Boton_Testcon.Enabled = False
        Me.Boton_Testcon.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Boton_Testcon.Image = CType(resources.GetObject("Boton_Testcon.Image"), System.Drawing.Image)
        Me.Boton_Testcon.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Boton_Testcon.Location = New System.Drawing.Point(582, 259)
        Me.Boton_Testcon.Name = "Boton_Testcon"
        Me.Boton_Testcon.Size = New System.Drawing.Size(55, 29)
        Me.Boton_Testcon.TabIndex = 26
        Me.Boton_Testcon.Text = "Test"
        Me.Boton_Testcon.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Boton_Testcon.UseVisualStyleBackColor = True
        Me.Boton_Testcon.Visible = False
        '
        'ToolStrip4
        '
        Me.ToolStrip4.AccessibleName = ""
        Me.ToolStrip4.AutoSize = False
        Me.ToolStrip4.BackColor = System.Drawing.Color.CadetBlue
        Me.ToolStrip4.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Boton_next, Me.Bajar, Me.subir, Me.sortear})
        Me.ToolStrip4.Location = New System.Drawing.Point(279, 41)
        Me.ToolStrip4.Name = "ToolStrip4"
        Me.ToolStrip4.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip4.Size = New System.Drawing.Size(251, 25)
        Me.ToolStrip4.TabIndex = 54
        '
        'Boton_next
        '
        Me.Boton_next.Enabled = False
        Me.Boton_next.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Boton_next.ForeColor = System.Drawing.Color.White
        Me.Boton_next.Image = CType(resources.GetObject("Boton_next.Image"), System.Drawing.Image)
        Me.Boton_next.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Boton_next.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Boton_next.Margin = New System.Windows.Forms.Padding(5, 1, 0, 2)
        Me.Boton_next.Name = "Boton_next"
        Me.Boton_next.Size = New System.Drawing.Size(80, 22)
        Me.Boton_next.Text = "Siguiente"
        '
        'Bajar
        '
        Me.Bajar.BackColor = System.Drawing.Color.Transparent
        Me.Bajar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Bajar.Image = CType(resources.GetObject("Bajar.Image"), System.Drawing.Image)
        Me.Bajar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Bajar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Bajar.Margin = New System.Windows.Forms.Padding(20, 1, 0, 2)
        Me.Bajar.Name = "Bajar"
        Me.Bajar.Size = New System.Drawing.Size(23, 22)
        Me.Bajar.Text = "Bajar"
        '
        'subir
        '
        Me.subir.BackColor = System.Drawing.Color.Transparent
        Me.subir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.subir.Image = CType(resources.GetObject("subir.Image"), System.Drawing.Image)
        Me.subir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.subir.Margin = New System.Windows.Forms.Padding(3, 1, 0, 2)
        Me.subir.Name = "subir"
        Me.subir.Size = New System.Drawing.Size(23, 22)
        Me.subir.Text = "Subir"
        '
        'sortear
        '
        Me.sortear.BackColor = System.Drawing.Color.Transparent
        Me.sortear.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.sortear.Image = CType(resources.GetObject("sortear.Image"), System.Drawing.Image)
        Me.sortear.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.sortear.Margin = New System.Windows.Forms.Padding(3, 1, 0, 2)
        Me.sortear.Name = "sortear"
        Me.sortear.Size = New System.Drawing.Size(23, 22)
        Me.sortear.Text = "Ordenar"
        '
        'BotonODBC
        '
        Me.BotonODBC.Location = New System.Drawing.Point(494, 41)
        Me.BotonODBC.Name = "BotonODBC"
        Me.BotonODBC.Size = New System.Drawing.Size(144, 27)
        Me.BotonODBC.TabIndex = 61
        Me.BotonODBC.Text = "Ver Fuentes ODBC ..."
        Me.BotonODBC.UseVisualStyleBackColor = True
        Me.BotonODBC.Visible = False
        '
        'Button_OrigenDatos
        '
        Me.Button_OrigenDatos.AutoSize = True
        Me.Button_OrigenDatos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_OrigenDatos.Image = CType(resources.GetObject("Button_OrigenDatos.Image"), System.Drawing.Image)
        Me.Button_OrigenDatos.Location = New System.Drawing.Point(203, 41)
        Me.Button_OrigenDatos.Name = "Button_OrigenDatos"
        Me.Button_OrigenDatos.Size = New System.Drawing.Size(174, 27)
        Me.Button_OrigenDatos.TabIndex = 60
        Me.Button_OrigenDatos.Text = "Seleccionar un Proveedor"
        Me.Button_OrigenDatos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_OrigenDatos.UseVisualStyleBackColor = True
        Me.Button_OrigenDatos.Visible = False
        '
        'TextBox_String_Origen
        '
        Me.TextBox_String_Origen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_String_Origen.Location = New System.Drawing.Point(38, 75)
        Me.TextBox_String_Origen.Multiline = True
        Me.TextBox_String_Origen.Name = "TextBox_String_Origen"
        Me.TextBox_String_Origen.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_String_Origen.Size = New System.Drawing.Size(602, 40)
        Me.TextBox_String_Origen.TabIndex = 59
        Me.TextBox_String_Origen.Visible = False
        '
        'ComboBox_Aliasdsn
        '
        Me.ComboBox_Aliasdsn.Enabled = False
        Me.ComboBox_Aliasdsn.FormattingEnabled = True
        Me.ComboBox_Aliasdsn.Items.AddRange(New Object() {"OLEDB", "ODBC", "ACCESS", "EXCEL", "FOXPRO", "SQL35COMP", "SQLCLIENT", "MYSQL", "DB2", "ORACLE", "SYBASE"})
        Me.ComboBox_Aliasdsn.Location = New System.Drawing.Point(205, 129)
        Me.ComboBox_Aliasdsn.Name = "ComboBox_Aliasdsn"
        Me.ComboBox_Aliasdsn.Size = New System.Drawing.Size(431, 23)
        Me.ComboBox_Aliasdsn.TabIndex = 57
        Me.ComboBox_Aliasdsn.Visible = False
        '
        'Label_AliasDsn
        '
        Me.Label_AliasDsn.AutoSize = True
        Me.Label_AliasDsn.Location = New System.Drawing.Point(15, 127)
        Me.Label_AliasDsn.Name = "Label_AliasDsn"
        Me.Label_AliasDsn.Size = New System.Drawing.Size(170, 19)
        Me.Label_AliasDsn.TabIndex = 56
        Me.Label_AliasDsn.Text = "Alias / Fuente Datos ODBC"
        Me.Label_AliasDsn.UseVisualStyleBackColor = True
        Me.Label_AliasDsn.Visible = False
        '
        'Label_Textconect
        '
        Me.Label_Textconect.AutoSize = True
        Me.Label_Textconect.Location = New System.Drawing.Point(15, 168)
        Me.Label_Textconect.Name = "Label_Textconect"
        Me.Label_Textconect.Size = New System.Drawing.Size(100, 19)
        Me.Label_Textconect.TabIndex = 55
        Me.Label_Textconect.TabStop = True
        Me.Label_Textconect.Text = "RadioButton1"
        Me.Label_Textconect.UseVisualStyleBackColor = True
        Me.Label_Textconect.Visible = False
        '
        'ComboBox_Test_Tipobd
        '
        Me.ComboBox_Test_Tipobd.Enabled = False
        Me.ComboBox_Test_Tipobd.FormattingEnabled = True
        Me.ComboBox_Test_Tipobd.Items.AddRange(New Object() {"OLEDB", "ODBC", "ACCESS", "EXCEL", "FOXPRO", "SQL35COMP", "SQLCLIENT", "MYSQL", "DB2", "ORACLE", "SYBASE"})
        Me.ComboBox_Test_Tipobd.Location = New System.Drawing.Point(205, 169)
        Me.ComboBox_Test_Tipobd.Name = "ComboBox_Test_Tipobd"
        Me.ComboBox_Test_Tipobd.Size = New System.Drawing.Size(431, 23)
        Me.ComboBox_Test_Tipobd.TabIndex = 51
        Me.ComboBox_Test_Tipobd.Visible = False
        '
        'Boton_Save_nuevacadena
        '
        Me.Boton_Save_nuevacadena.Enabled = False
        Me.Boton_Save_nuevacadena.Image = CType(resources.GetObject("Boton_Save_nuevacadena.Image"), System.Drawing.Image)
        Me.Boton_Save_nuevacadena.Location = New System.Drawing.Point(538, 259)
        Me.Boton_Save_nuevacadena.Name = "Boton_Save_nuevacadena"
        Me.Boton_Save_nuevacadena.Size = New System.Drawing.Size(40, 29)
        Me.Boton_Save_nuevacadena.TabIndex = 52
        Me.Boton_Save_nuevacadena.UseVisualStyleBackColor = True
        Me.Boton_Save_nuevacadena.Visible = False
        '
        'Label_CadenaCon
        '
        Me.Label_CadenaCon.AutoSize = True
        Me.Label_CadenaCon.Checked = True
        Me.Label_CadenaCon.Location = New System.Drawing.Point(15, 46)
        Me.Label_CadenaCon.Name = "Label_CadenaCon"
        Me.Label_CadenaCon.Size = New System.Drawing.Size(160, 19)
        Me.Label_CadenaCon.TabIndex = 58
        Me.Label_CadenaCon.TabStop = True
        Me.Label_CadenaCon.Text = "Cadena Origen de Datos"
        Me.Label_CadenaCon.UseVisualStyleBackColor = True
        Me.Label_CadenaCon.Visible = False
        '
        'Label_selectOpt
        '
        Me.Label_selectOpt.AutoSize = True
        Me.Label_selectOpt.BackColor = System.Drawing.Color.Transparent
        Me.Label_selectOpt.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_selectOpt.ForeColor = System.Drawing.Color.Navy
        Me.Label_selectOpt.Location = New System.Drawing.Point(12, 16)
        Me.Label_selectOpt.Name = "Label_selectOpt"
        Me.Label_selectOpt.Size = New System.Drawing.Size(90, 15)
        Me.Label_selectOpt.TabIndex = 62
        Me.Label_selectOpt.Text = "Elija una opcion"
        Me.Label_selectOpt.Visible = False
        '
        'Panel_Trabajo
        '
        Me.Panel_Trabajo.Controls.Add(Me.TabPage1)
        Me.Panel_Trabajo.Controls.Add(Me.TabPage3)
        Me.Panel_Trabajo.Controls.Add(Me.TabPage6)
        Me.Panel_Trabajo.Controls.Add(Me.TabPage7)
        Me.Panel_Trabajo.Controls.Add(Me.TabPage8)
        Me.Panel_Trabajo.Controls.Add(Me.TabPage9)
        Me.Panel_Trabajo.Controls.Add(Me.TabPage10)
        Me.Panel_Trabajo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel_Trabajo.ImageList = Me.ImageList1
        Me.Panel_Trabajo.ItemSize = New System.Drawing.Size(96, 25)
        Me.Panel_Trabajo.Location = New System.Drawing.Point(295, 58)
        Me.Panel_Trabajo.Name = "Panel_Trabajo"
        Me.Panel_Trabajo.SelectedIndex = 0
        Me.Panel_Trabajo.Size = New System.Drawing.Size(1301, 585)
        Me.Panel_Trabajo.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.Panel_Trabajo.TabIndex = 45
        Me.Panel_Trabajo.Visible = False
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage3.ImageIndex = 2
        Me.TabPage3.Location = New System.Drawing.Point(4, 29)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1293, 552)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = " Filtros    "
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.AutoScroll = True
        Me.TabPage6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage6.Controls.Add(Me.ComboBox_funcion)
        Me.TabPage6.Controls.Add(Me.Label_funcion)
        Me.TabPage6.Controls.Add(Me.GroupBox_Layout)
        Me.TabPage6.Controls.Add(Me.ComboBox_agrupado)
        Me.TabPage6.Controls.Add(Me.Label_agrupadopor)
        Me.TabPage6.Controls.Add(Me.PictureBox_reporte)
        Me.TabPage6.Controls.Add(Me.TextBox_Piepagina)
        Me.TabPage6.Controls.Add(Me.Button_imagen)
        Me.TabPage6.Controls.Add(Me.TextBox_imagen)
        Me.TabPage6.Controls.Add(Me.Label_Imagen)
        Me.TabPage6.Controls.Add(Me.Label_piepagina)
        Me.TabPage6.Controls.Add(Me.Report_Titulo_Textbox)
        Me.TabPage6.Controls.Add(Me.Report_Titulo_label)
        Me.TabPage6.ImageIndex = 5
        Me.TabPage6.Location = New System.Drawing.Point(4, 29)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(1293, 552)
        Me.TabPage6.TabIndex = 4
        Me.TabPage6.Text = "Configuración del Informe "
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'ComboBox_funcion
        '
        Me.ComboBox_funcion.FormattingEnabled = True
        Me.ComboBox_funcion.Items.AddRange(New Object() {"CONTAR", "SUM", "MAX", "MIN", "AVG"})
        Me.ComboBox_funcion.Location = New System.Drawing.Point(265, 205)
        Me.ComboBox_funcion.Name = "ComboBox_funcion"
        Me.ComboBox_funcion.Size = New System.Drawing.Size(98, 23)
        Me.ComboBox_funcion.TabIndex = 14
        '
        'Label_funcion
        '
        Me.Label_funcion.AutoSize = True
        Me.Label_funcion.BackColor = System.Drawing.Color.Transparent
        Me.Label_funcion.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_funcion.Location = New System.Drawing.Point(262, 187)
        Me.Label_funcion.Name = "Label_funcion"
        Me.Label_funcion.Size = New System.Drawing.Size(101, 15)
        Me.Label_funcion.TabIndex = 15
        Me.Label_funcion.Text = "Funcion a realizar"
        '
        'GroupBox_Layout
        '
        Me.GroupBox_Layout.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox_Layout.Controls.Add(Me.CheckBox_Layout_Tabla)
        Me.GroupBox_Layout.Controls.Add(Me.CheckBox_Layout_group1)
        Me.GroupBox_Layout.Controls.Add(Me.CheckBox_Layout_Alfa)
        Me.GroupBox_Layout.Controls.Add(Me.CheckBox_Layout_Normal)
        Me.GroupBox_Layout.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox_Layout.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GroupBox_Layout.Location = New System.Drawing.Point(27, 252)
        Me.GroupBox_Layout.Name = "GroupBox_Layout"
        Me.GroupBox_Layout.Size = New System.Drawing.Size(634, 233)
        Me.GroupBox_Layout.TabIndex = 15
        Me.GroupBox_Layout.TabStop = False
        Me.GroupBox_Layout.Text = " Templates Layout"
        '
        'CheckBox_Layout_Tabla
        '
        Me.CheckBox_Layout_Tabla.AutoSize = True
        Me.CheckBox_Layout_Tabla.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_Layout_Tabla.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.CheckBox_Layout_Tabla.Location = New System.Drawing.Point(19, 122)
        Me.CheckBox_Layout_Tabla.Name = "CheckBox_Layout_Tabla"
        Me.CheckBox_Layout_Tabla.Size = New System.Drawing.Size(53, 19)
        Me.CheckBox_Layout_Tabla.TabIndex = 19
        Me.CheckBox_Layout_Tabla.Text = "Tabla"
        Me.CheckBox_Layout_Tabla.UseVisualStyleBackColor = True
        '
        'CheckBox_Layout_group1
        '
        Me.CheckBox_Layout_group1.AutoSize = True
        Me.CheckBox_Layout_group1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_Layout_group1.ForeColor = System.Drawing.Color.Maroon
        Me.CheckBox_Layout_group1.Location = New System.Drawing.Point(316, 122)
        Me.CheckBox_Layout_group1.Name = "CheckBox_Layout_group1"
        Me.CheckBox_Layout_group1.Size = New System.Drawing.Size(79, 19)
        Me.CheckBox_Layout_group1.TabIndex = 18
        Me.CheckBox_Layout_group1.Text = "Agrupado"
        Me.CheckBox_Layout_group1.UseVisualStyleBackColor = True
        '
        'CheckBox_Layout_Alfa
        '
        Me.CheckBox_Layout_Alfa.AutoSize = True
        Me.CheckBox_Layout_Alfa.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_Layout_Alfa.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.CheckBox_Layout_Alfa.Location = New System.Drawing.Point(316, 29)
        Me.CheckBox_Layout_Alfa.Name = "CheckBox_Layout_Alfa"
        Me.CheckBox_Layout_Alfa.Size = New System.Drawing.Size(81, 19)
        Me.CheckBox_Layout_Alfa.TabIndex = 17
        Me.CheckBox_Layout_Alfa.Text = "Alfabetico"
        Me.CheckBox_Layout_Alfa.UseVisualStyleBackColor = True
        '
        'CheckBox_Layout_Normal
        '
        Me.CheckBox_Layout_Normal.AutoSize = True
        Me.CheckBox_Layout_Normal.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_Layout_Normal.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_Layout_Normal.Location = New System.Drawing.Point(19, 29)
        Me.CheckBox_Layout_Normal.Name = "CheckBox_Layout_Normal"
        Me.CheckBox_Layout_Normal.Size = New System.Drawing.Size(67, 19)
        Me.CheckBox_Layout_Normal.TabIndex = 16
        Me.CheckBox_Layout_Normal.Text = "Normal"
        Me.CheckBox_Layout_Normal.UseVisualStyleBackColor = True
        '
        'ComboBox_agrupado
        '
        Me.ComboBox_agrupado.FormattingEnabled = True
        Me.ComboBox_agrupado.Location = New System.Drawing.Point(27, 205)
        Me.ComboBox_agrupado.Name = "ComboBox_agrupado"
        Me.ComboBox_agrupado.Size = New System.Drawing.Size(216, 23)
        Me.ComboBox_agrupado.TabIndex = 13
        '
        'Label_agrupadopor
        '
        Me.Label_agrupadopor.AutoSize = True
        Me.Label_agrupadopor.BackColor = System.Drawing.Color.Transparent
        Me.Label_agrupadopor.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_agrupadopor.Location = New System.Drawing.Point(25, 186)
        Me.Label_agrupadopor.Name = "Label_agrupadopor"
        Me.Label_agrupadopor.Size = New System.Drawing.Size(76, 15)
        Me.Label_agrupadopor.TabIndex = 12
        Me.Label_agrupadopor.Text = "Agrupar por "
        '
        'PictureBox_reporte
        '
        Me.PictureBox_reporte.Location = New System.Drawing.Point(550, 86)
        Me.PictureBox_reporte.Name = "PictureBox_reporte"
        Me.PictureBox_reporte.Size = New System.Drawing.Size(110, 99)
        Me.PictureBox_reporte.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox_reporte.TabIndex = 11
        Me.PictureBox_reporte.TabStop = False
        '
        'TextBox_Piepagina
        '
        Me.TextBox_Piepagina.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Piepagina.Location = New System.Drawing.Point(27, 143)
        Me.TextBox_Piepagina.Name = "TextBox_Piepagina"
        Me.TextBox_Piepagina.Size = New System.Drawing.Size(483, 21)
        Me.TextBox_Piepagina.TabIndex = 10
        '
        'Button_imagen
        '
        Me.Button_imagen.Location = New System.Drawing.Point(517, 86)
        Me.Button_imagen.Name = "Button_imagen"
        Me.Button_imagen.Size = New System.Drawing.Size(24, 23)
        Me.Button_imagen.TabIndex = 9
        Me.Button_imagen.Text = "..."
        Me.Button_imagen.UseVisualStyleBackColor = True
        '
        'TextBox_imagen
        '
        Me.TextBox_imagen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_imagen.Location = New System.Drawing.Point(27, 87)
        Me.TextBox_imagen.Name = "TextBox_imagen"
        Me.TextBox_imagen.Size = New System.Drawing.Size(483, 21)
        Me.TextBox_imagen.TabIndex = 8
        '
        'Label_Imagen
        '
        Me.Label_Imagen.AutoSize = True
        Me.Label_Imagen.BackColor = System.Drawing.Color.Transparent
        Me.Label_Imagen.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Imagen.Location = New System.Drawing.Point(24, 69)
        Me.Label_Imagen.Name = "Label_Imagen"
        Me.Label_Imagen.Size = New System.Drawing.Size(47, 15)
        Me.Label_Imagen.TabIndex = 7
        Me.Label_Imagen.Text = "Imagen"
        '
        'Label_piepagina
        '
        Me.Label_piepagina.AutoSize = True
        Me.Label_piepagina.BackColor = System.Drawing.Color.Transparent
        Me.Label_piepagina.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_piepagina.Location = New System.Drawing.Point(24, 125)
        Me.Label_piepagina.Name = "Label_piepagina"
        Me.Label_piepagina.Size = New System.Drawing.Size(79, 15)
        Me.Label_piepagina.TabIndex = 6
        Me.Label_piepagina.Text = "Pie de pagina"
        '
        'Report_Titulo_Textbox
        '
        Me.Report_Titulo_Textbox.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Report_Titulo_Textbox.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Report_Titulo_Textbox.Location = New System.Drawing.Point(27, 34)
        Me.Report_Titulo_Textbox.Name = "Report_Titulo_Textbox"
        Me.Report_Titulo_Textbox.Size = New System.Drawing.Size(483, 26)
        Me.Report_Titulo_Textbox.TabIndex = 5
        Me.Report_Titulo_Textbox.WordWrap = False
        '
        'Report_Titulo_label
        '
        Me.Report_Titulo_label.AutoSize = True
        Me.Report_Titulo_label.BackColor = System.Drawing.Color.Transparent
        Me.Report_Titulo_label.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Report_Titulo_label.Location = New System.Drawing.Point(24, 18)
        Me.Report_Titulo_label.Name = "Report_Titulo_label"
        Me.Report_Titulo_label.Size = New System.Drawing.Size(38, 15)
        Me.Report_Titulo_label.TabIndex = 4
        Me.Report_Titulo_label.Text = "Titulo"
        '
        'TabPage7
        '
        Me.TabPage7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage7.Controls.Add(Me.TextBox_Query_name)
        Me.TabPage7.Controls.Add(Me.Label_query_name)
        Me.TabPage7.ImageIndex = 6
        Me.TabPage7.Location = New System.Drawing.Point(4, 29)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(1293, 552)
        Me.TabPage7.TabIndex = 5
        Me.TabPage7.Text = "Datos de la Vista  "
        Me.TabPage7.ToolTipText = "Datos de la Vista Generada"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'TextBox_Query_name
        '
        Me.TextBox_Query_name.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Query_name.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_Query_name.Location = New System.Drawing.Point(27, 43)
        Me.TextBox_Query_name.MaxLength = 40
        Me.TextBox_Query_name.Name = "TextBox_Query_name"
        Me.TextBox_Query_name.Size = New System.Drawing.Size(339, 21)
        Me.TextBox_Query_name.TabIndex = 7
        Me.TextBox_Query_name.WordWrap = False
        '
        'Label_query_name
        '
        Me.Label_query_name.AutoSize = True
        Me.Label_query_name.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_query_name.Location = New System.Drawing.Point(24, 27)
        Me.Label_query_name.Name = "Label_query_name"
        Me.Label_query_name.Size = New System.Drawing.Size(53, 15)
        Me.Label_query_name.TabIndex = 6
        Me.Label_query_name.Text = "Nombre"
        '
        'TabPage8
        '
        Me.TabPage8.AutoScroll = True
        Me.TabPage8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage8.Controls.Add(Me.GroupBox1)
        Me.TabPage8.Controls.Add(Me.Boton_addcamponuevacol)
        Me.TabPage8.Controls.Add(Me.Boton_acepnuevacol)
        Me.TabPage8.Controls.Add(Me.Boton_cannuevacol)
        Me.TabPage8.Controls.Add(Me.Panel1)
        Me.TabPage8.Controls.Add(Me.ListBox9)
        Me.TabPage8.ImageIndex = 9
        Me.TabPage8.Location = New System.Drawing.Point(4, 29)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(1293, 552)
        Me.TabPage8.TabIndex = 6
        Me.TabPage8.Text = "Insertar Columna"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox1.Controls.Add(Me.ComboBox_Formatonuevacol)
        Me.GroupBox1.Controls.Add(Me.Label_tipocamponuevacol)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.TextBox_valornuevacol)
        Me.GroupBox1.Controls.Add(Me.Label_valornuevacol)
        Me.GroupBox1.Controls.Add(Me.TextBox_camponuevacol)
        Me.GroupBox1.Controls.Add(Me.Label_camponuevacol)
        Me.GroupBox1.Controls.Add(Me.TextBox_encabenuevacol)
        Me.GroupBox1.Controls.Add(Me.Label_nuevacol)
        Me.GroupBox1.Location = New System.Drawing.Point(311, 27)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(545, 313)
        Me.GroupBox1.TabIndex = 39
        Me.GroupBox1.TabStop = False
        '
        'ComboBox_Formatonuevacol
        '
        Me.ComboBox_Formatonuevacol.FormattingEnabled = True
        Me.ComboBox_Formatonuevacol.Items.AddRange(New Object() {"Numerico   999.999", "Decimales   999,999.99", "Char            Alfabetico (a-Z)...(0...n)", "Date            dd/mm/aaaa"})
        Me.ComboBox_Formatonuevacol.Location = New System.Drawing.Point(22, 227)
        Me.ComboBox_Formatonuevacol.Name = "ComboBox_Formatonuevacol"
        Me.ComboBox_Formatonuevacol.Size = New System.Drawing.Size(234, 23)
        Me.ComboBox_Formatonuevacol.TabIndex = 38
        '
        'Label_tipocamponuevacol
        '
        Me.Label_tipocamponuevacol.AutoSize = True
        Me.Label_tipocamponuevacol.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_tipocamponuevacol.Location = New System.Drawing.Point(18, 207)
        Me.Label_tipocamponuevacol.Name = "Label_tipocamponuevacol"
        Me.Label_tipocamponuevacol.Size = New System.Drawing.Size(57, 15)
        Me.Label_tipocamponuevacol.TabIndex = 37
        Me.Label_tipocamponuevacol.Text = "Formato "
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(49, 126)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(229, 13)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "(puede ser un campo de la tabla o una formula)"
        '
        'TextBox_valornuevacol
        '
        Me.TextBox_valornuevacol.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_valornuevacol.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_valornuevacol.Location = New System.Drawing.Point(20, 141)
        Me.TextBox_valornuevacol.Multiline = True
        Me.TextBox_valornuevacol.Name = "TextBox_valornuevacol"
        Me.TextBox_valornuevacol.Size = New System.Drawing.Size(476, 49)
        Me.TextBox_valornuevacol.TabIndex = 13
        '
        'Label_valornuevacol
        '
        Me.Label_valornuevacol.AutoSize = True
        Me.Label_valornuevacol.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_valornuevacol.Location = New System.Drawing.Point(17, 125)
        Me.Label_valornuevacol.Name = "Label_valornuevacol"
        Me.Label_valornuevacol.Size = New System.Drawing.Size(38, 15)
        Me.Label_valornuevacol.TabIndex = 12
        Me.Label_valornuevacol.Text = "Valor "
        '
        'TextBox_camponuevacol
        '
        Me.TextBox_camponuevacol.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_camponuevacol.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_camponuevacol.Location = New System.Drawing.Point(21, 88)
        Me.TextBox_camponuevacol.MaxLength = 40
        Me.TextBox_camponuevacol.Name = "TextBox_camponuevacol"
        Me.TextBox_camponuevacol.Size = New System.Drawing.Size(230, 21)
        Me.TextBox_camponuevacol.TabIndex = 11
        Me.TextBox_camponuevacol.WordWrap = False
        '
        'Label_camponuevacol
        '
        Me.Label_camponuevacol.AutoSize = True
        Me.Label_camponuevacol.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_camponuevacol.Location = New System.Drawing.Point(18, 72)
        Me.Label_camponuevacol.Name = "Label_camponuevacol"
        Me.Label_camponuevacol.Size = New System.Drawing.Size(114, 15)
        Me.Label_camponuevacol.TabIndex = 10
        Me.Label_camponuevacol.Text = "Nombre del Campo"
        '
        'TextBox_encabenuevacol
        '
        Me.TextBox_encabenuevacol.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_encabenuevacol.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_encabenuevacol.Location = New System.Drawing.Point(20, 44)
        Me.TextBox_encabenuevacol.MaxLength = 40
        Me.TextBox_encabenuevacol.Name = "TextBox_encabenuevacol"
        Me.TextBox_encabenuevacol.Size = New System.Drawing.Size(230, 21)
        Me.TextBox_encabenuevacol.TabIndex = 9
        Me.TextBox_encabenuevacol.WordWrap = False
        '
        'Label_nuevacol
        '
        Me.Label_nuevacol.AutoSize = True
        Me.Label_nuevacol.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_nuevacol.Location = New System.Drawing.Point(17, 28)
        Me.Label_nuevacol.Name = "Label_nuevacol"
        Me.Label_nuevacol.Size = New System.Drawing.Size(70, 15)
        Me.Label_nuevacol.TabIndex = 8
        Me.Label_nuevacol.Text = "Encabezado"
        '
        'Boton_addcamponuevacol
        '
        Me.Boton_addcamponuevacol.Enabled = False
        Me.Boton_addcamponuevacol.Image = CType(resources.GetObject("Boton_addcamponuevacol.Image"), System.Drawing.Image)
        Me.Boton_addcamponuevacol.Location = New System.Drawing.Point(265, 171)
        Me.Boton_addcamponuevacol.Name = "Boton_addcamponuevacol"
        Me.Boton_addcamponuevacol.Size = New System.Drawing.Size(26, 24)
        Me.Boton_addcamponuevacol.TabIndex = 34
        Me.Boton_addcamponuevacol.UseVisualStyleBackColor = True
        '
        'Boton_acepnuevacol
        '
        Me.Boton_acepnuevacol.Location = New System.Drawing.Point(406, 349)
        Me.Boton_acepnuevacol.Name = "Boton_acepnuevacol"
        Me.Boton_acepnuevacol.Size = New System.Drawing.Size(80, 25)
        Me.Boton_acepnuevacol.TabIndex = 36
        Me.Boton_acepnuevacol.Text = "Aceptar"
        Me.Boton_acepnuevacol.UseVisualStyleBackColor = True
        '
        'Boton_cannuevacol
        '
        Me.Boton_cannuevacol.Location = New System.Drawing.Point(310, 348)
        Me.Boton_cannuevacol.Name = "Boton_cannuevacol"
        Me.Boton_cannuevacol.Size = New System.Drawing.Size(80, 25)
        Me.Boton_cannuevacol.TabIndex = 35
        Me.Boton_cannuevacol.Text = "Cancelar"
        Me.Boton_cannuevacol.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(11, 30)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(245, 22)
        Me.Panel1.TabIndex = 33
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(2, 2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Campos"
        '
        'ListBox9
        '
        Me.ListBox9.BackColor = System.Drawing.Color.White
        Me.ListBox9.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox9.ForeColor = System.Drawing.Color.Black
        Me.ListBox9.FormattingEnabled = True
        Me.ListBox9.HorizontalScrollbar = True
        Me.ListBox9.ItemHeight = 18
        Me.ListBox9.Location = New System.Drawing.Point(11, 53)
        Me.ListBox9.Name = "ListBox9"
        Me.ListBox9.Size = New System.Drawing.Size(245, 292)
        Me.ListBox9.TabIndex = 32
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.DataGrid_Estructura)
        Me.TabPage9.ImageIndex = 0
        Me.TabPage9.Location = New System.Drawing.Point(4, 29)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(1293, 552)
        Me.TabPage9.TabIndex = 7
        Me.TabPage9.Text = "Estructura de la Tabla"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'DataGrid_Estructura
        '
        Me.DataGrid_Estructura.AllowUserToAddRows = False
        Me.DataGrid_Estructura.AllowUserToDeleteRows = False
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.Color.LightBlue
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DataGrid_Estructura.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle13
        Me.DataGrid_Estructura.BackgroundColor = System.Drawing.Color.White
        Me.DataGrid_Estructura.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.SkyBlue
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGrid_Estructura.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.DataGrid_Estructura.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGrid_Estructura.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGrid_Estructura.Location = New System.Drawing.Point(12, 8)
        Me.DataGrid_Estructura.Name = "DataGrid_Estructura"
        Me.DataGrid_Estructura.ReadOnly = True
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.ActiveCaption
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGrid_Estructura.RowHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.DataGrid_Estructura.RowHeadersWidth = 20
        Me.DataGrid_Estructura.Size = New System.Drawing.Size(800, 479)
        Me.DataGrid_Estructura.TabIndex = 35
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.DataGridDatos)
        Me.TabPage10.ImageKey = "Object-View.png"
        Me.TabPage10.Location = New System.Drawing.Point(4, 29)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(1293, 552)
        Me.TabPage10.TabIndex = 8
        Me.TabPage10.Text = "Datos de la Tabla"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'DataGridDatos
        '
        Me.DataGridDatos.AllowUserToAddRows = False
        Me.DataGridDatos.AllowUserToDeleteRows = False
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.DarkSalmon
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridDatos.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridDatos.BackgroundColor = System.Drawing.Color.White
        Me.DataGridDatos.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Gray
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridDatos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridDatos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.LightSalmon
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridDatos.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridDatos.Location = New System.Drawing.Point(5, 7)
        Me.DataGridDatos.Name = "DataGridDatos"
        Me.DataGridDatos.ReadOnly = True
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.ActiveCaption
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridDatos.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridDatos.RowHeadersWidth = 20
        Me.DataGridDatos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridDatos.Size = New System.Drawing.Size(800, 551)
        Me.DataGridDatos.TabIndex = 36
        '
        'TabPageReport
        '
        Me.TabPageReport.Controls.Add(Me.TabPage5)
        Me.TabPageReport.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPageReport.ImageList = Me.ImageList1
        Me.TabPageReport.Location = New System.Drawing.Point(2, 100)
        Me.TabPageReport.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.TabPageReport.Name = "TabPageReport"
        Me.TabPageReport.Padding = New System.Drawing.Point(2, 9)
        Me.TabPageReport.SelectedIndex = 0
        Me.TabPageReport.Size = New System.Drawing.Size(293, 611)
        Me.TabPageReport.TabIndex = 46
        Me.TabPageReport.Visible = False
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.TextBox_condicion)
        Me.TabPage5.Controls.Add(Me.Label_condi)
        Me.TabPage5.Controls.Add(Me.Panel_Tablas)
        Me.TabPage5.Controls.Add(Me.Report_Tablas_Textbox)
        Me.TabPage5.Controls.Add(Me.Report_Tables_Label)
        Me.TabPage5.Controls.Add(Me.ToolStrip1)
        Me.TabPage5.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage5.ImageIndex = 4
        Me.TabPage5.Location = New System.Drawing.Point(4, 36)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(285, 571)
        Me.TabPage5.TabIndex = 0
        Me.TabPage5.Text = "Opciones del Informe  "
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TextBox_condicion
        '
        Me.TextBox_condicion.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_condicion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_condicion.Location = New System.Drawing.Point(11, 88)
        Me.TextBox_condicion.Multiline = True
        Me.TextBox_condicion.Name = "TextBox_condicion"
        Me.TextBox_condicion.ReadOnly = True
        Me.TextBox_condicion.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_condicion.Size = New System.Drawing.Size(269, 35)
        Me.TextBox_condicion.TabIndex = 7
        '
        'Label_condi
        '
        Me.Label_condi.AutoSize = True
        Me.Label_condi.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_condi.Location = New System.Drawing.Point(11, 73)
        Me.Label_condi.Name = "Label_condi"
        Me.Label_condi.Size = New System.Drawing.Size(98, 14)
        Me.Label_condi.TabIndex = 6
        Me.Label_condi.Text = "Condición aplicada"
        '
        'Panel_Tablas
        '
        Me.Panel_Tablas.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Tablas.Controls.Add(Me.Delete_Campo)
        Me.Panel_Tablas.Controls.Add(Me.CheckBox_todos_loscampos)
        Me.Panel_Tablas.Controls.Add(Me.ListBox8)
        Me.Panel_Tablas.Controls.Add(Me.Boton_Move_Campos_datagrid)
        Me.Panel_Tablas.Controls.Add(Me.ListBox4)
        Me.Panel_Tablas.Controls.Add(Me.Report_Campos_label)
        Me.Panel_Tablas.Location = New System.Drawing.Point(0, 133)
        Me.Panel_Tablas.Name = "Panel_Tablas"
        Me.Panel_Tablas.Size = New System.Drawing.Size(289, 414)
        Me.Panel_Tablas.TabIndex = 5
        Me.Panel_Tablas.Visible = False
        '
        'Delete_Campo
        '
        Me.Delete_Campo.Enabled = False
        Me.Delete_Campo.Image = CType(resources.GetObject("Delete_Campo.Image"), System.Drawing.Image)
        Me.Delete_Campo.Location = New System.Drawing.Point(254, 104)
        Me.Delete_Campo.Name = "Delete_Campo"
        Me.Delete_Campo.Size = New System.Drawing.Size(26, 24)
        Me.Delete_Campo.TabIndex = 5
        Me.Delete_Campo.UseVisualStyleBackColor = True
        '
        'CheckBox_todos_loscampos
        '
        Me.CheckBox_todos_loscampos.AutoSize = True
        Me.CheckBox_todos_loscampos.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_todos_loscampos.ForeColor = System.Drawing.Color.ForestGreen
        Me.CheckBox_todos_loscampos.Location = New System.Drawing.Point(18, 14)
        Me.CheckBox_todos_loscampos.Name = "CheckBox_todos_loscampos"
        Me.CheckBox_todos_loscampos.Size = New System.Drawing.Size(163, 18)
        Me.CheckBox_todos_loscampos.TabIndex = 4
        Me.CheckBox_todos_loscampos.Text = "Mostrar campos de Tabla(s)"
        Me.CheckBox_todos_loscampos.UseVisualStyleBackColor = True
        '
        'ListBox8
        '
        Me.ListBox8.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox8.FormattingEnabled = True
        Me.ListBox8.ItemHeight = 18
        Me.ListBox8.Location = New System.Drawing.Point(15, 92)
        Me.ListBox8.Name = "ListBox8"
        Me.ListBox8.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListBox8.Size = New System.Drawing.Size(231, 202)
        Me.ListBox8.TabIndex = 3
        Me.ListBox8.Visible = False
        '
        'Boton_Move_Campos_datagrid
        '
        Me.Boton_Move_Campos_datagrid.Enabled = False
        Me.Boton_Move_Campos_datagrid.Image = CType(resources.GetObject("Boton_Move_Campos_datagrid.Image"), System.Drawing.Image)
        Me.Boton_Move_Campos_datagrid.Location = New System.Drawing.Point(254, 67)
        Me.Boton_Move_Campos_datagrid.Name = "Boton_Move_Campos_datagrid"
        Me.Boton_Move_Campos_datagrid.Size = New System.Drawing.Size(26, 24)
        Me.Boton_Move_Campos_datagrid.TabIndex = 2
        Me.Boton_Move_Campos_datagrid.UseVisualStyleBackColor = True
        '
        'ListBox4
        '
        Me.ListBox4.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox4.FormattingEnabled = True
        Me.ListBox4.ItemHeight = 18
        Me.ListBox4.Location = New System.Drawing.Point(14, 61)
        Me.ListBox4.Name = "ListBox4"
        Me.ListBox4.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListBox4.Size = New System.Drawing.Size(232, 292)
        Me.ListBox4.TabIndex = 1
        '
        'Report_Campos_label
        '
        Me.Report_Campos_label.BackColor = System.Drawing.Color.SlateGray
        Me.Report_Campos_label.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Report_Campos_label.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Report_Campos_label.ForeColor = System.Drawing.Color.White
        Me.Report_Campos_label.Location = New System.Drawing.Point(14, 41)
        Me.Report_Campos_label.Name = "Report_Campos_label"
        Me.Report_Campos_label.Size = New System.Drawing.Size(232, 21)
        Me.Report_Campos_label.TabIndex = 0
        Me.Report_Campos_label.Text = " Campos Ocultos de la Vista"
        '
        'Report_Tablas_Textbox
        '
        Me.Report_Tablas_Textbox.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Report_Tablas_Textbox.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Report_Tablas_Textbox.Location = New System.Drawing.Point(12, 49)
        Me.Report_Tablas_Textbox.Name = "Report_Tablas_Textbox"
        Me.Report_Tablas_Textbox.ReadOnly = True
        Me.Report_Tablas_Textbox.Size = New System.Drawing.Size(269, 21)
        Me.Report_Tablas_Textbox.TabIndex = 4
        '
        'Report_Tables_Label
        '
        Me.Report_Tables_Label.AutoSize = True
        Me.Report_Tables_Label.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Report_Tables_Label.Location = New System.Drawing.Point(12, 34)
        Me.Report_Tables_Label.Name = "Report_Tables_Label"
        Me.Report_Tables_Label.Size = New System.Drawing.Size(46, 14)
        Me.Report_Tables_Label.TabIndex = 2
        Me.Report_Tables_Label.Text = "Tabla(s)"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStrip1.GripMargin = New System.Windows.Forms.Padding(0)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Reporte_Setup, Me.ToolStripSeparator10, Me.Vista_icon, Me.ToolStripSeparator11, Me.Filtrar, Me.Cerrar, Me.ToolStripSeparator12, Me.VistaPrevia})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(279, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'Reporte_Setup
        '
        Me.Reporte_Setup.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Reporte_Setup.Image = CType(resources.GetObject("Reporte_Setup.Image"), System.Drawing.Image)
        Me.Reporte_Setup.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Reporte_Setup.Margin = New System.Windows.Forms.Padding(6, 1, 0, 2)
        Me.Reporte_Setup.Name = "Reporte_Setup"
        Me.Reporte_Setup.Size = New System.Drawing.Size(23, 22)
        Me.Reporte_Setup.Text = "Titulos, Pie de Pagina, etc"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 25)
        '
        'Vista_icon
        '
        Me.Vista_icon.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Vista_icon.Image = CType(resources.GetObject("Vista_icon.Image"), System.Drawing.Image)
        Me.Vista_icon.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Vista_icon.Margin = New System.Windows.Forms.Padding(4, 1, 0, 2)
        Me.Vista_icon.Name = "Vista_icon"
        Me.Vista_icon.Size = New System.Drawing.Size(23, 22)
        Me.Vista_icon.ToolTipText = "Datos de la Vista"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 25)
        '
        'Filtrar
        '
        Me.Filtrar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Filtrar.Image = CType(resources.GetObject("Filtrar.Image"), System.Drawing.Image)
        Me.Filtrar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Filtrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Filtrar.Margin = New System.Windows.Forms.Padding(5, 1, 0, 2)
        Me.Filtrar.Name = "Filtrar"
        Me.Filtrar.Size = New System.Drawing.Size(23, 22)
        Me.Filtrar.Text = "Filtros"
        '
        'Cerrar
        '
        Me.Cerrar.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Cerrar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Cerrar.Image = CType(resources.GetObject("Cerrar.Image"), System.Drawing.Image)
        Me.Cerrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Cerrar.Margin = New System.Windows.Forms.Padding(0, 1, 4, 2)
        Me.Cerrar.Name = "Cerrar"
        Me.Cerrar.Size = New System.Drawing.Size(23, 22)
        Me.Cerrar.Text = "Cerrar"
        Me.Cerrar.Visible = False
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 25)
        '
        'VistaPrevia
        '
        Me.VistaPrevia.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.VistaPrevia.Image = CType(resources.GetObject("VistaPrevia.Image"), System.Drawing.Image)
        Me.VistaPrevia.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.VistaPrevia.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.VistaPrevia.Margin = New System.Windows.Forms.Padding(7, 1, 0, 2)
        Me.VistaPrevia.Name = "VistaPrevia"
        Me.VistaPrevia.Size = New System.Drawing.Size(23, 22)
        Me.VistaPrevia.Text = "Vista Previa"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'TabPage_BDconected
        '
        Me.TabPage_BDconected.Controls.Add(Me.TabPage2)
        Me.TabPage_BDconected.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage_BDconected.ImageList = Me.ImageList1
        Me.TabPage_BDconected.Location = New System.Drawing.Point(2, 24)
        Me.TabPage_BDconected.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.TabPage_BDconected.Name = "TabPage_BDconected"
        Me.TabPage_BDconected.Padding = New System.Drawing.Point(2, 9)
        Me.TabPage_BDconected.SelectedIndex = 0
        Me.TabPage_BDconected.Size = New System.Drawing.Size(293, 611)
        Me.TabPage_BDconected.TabIndex = 53
        Me.TabPage_BDconected.Visible = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TreeViewRepositorio)
        Me.TabPage2.Controls.Add(Me.ToolStrip3)
        Me.TabPage2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage2.ImageIndex = 14
        Me.TabPage2.Location = New System.Drawing.Point(4, 36)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(285, 571)
        Me.TabPage2.TabIndex = 0
        Me.TabPage2.Text = "Repositorio de Tablas "
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TreeViewRepositorio
        '
        Me.TreeViewRepositorio.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TreeViewRepositorio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeViewRepositorio.ImageIndex = 12
        Me.TreeViewRepositorio.ImageList = Me.ImageList1
        Me.TreeViewRepositorio.Location = New System.Drawing.Point(5, 35)
        Me.TreeViewRepositorio.Name = "TreeViewRepositorio"
        Me.TreeViewRepositorio.SelectedImageIndex = 10
        Me.TreeViewRepositorio.ShowNodeToolTips = True
        Me.TreeViewRepositorio.Size = New System.Drawing.Size(275, 479)
        Me.TreeViewRepositorio.TabIndex = 1
        '
        'ToolStrip3
        '
        Me.ToolStrip3.AutoSize = False
        Me.ToolStrip3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStrip3.GripMargin = New System.Windows.Forms.Padding(0)
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Reposi_abrir, Me.ToolStripSeparator13, Me.Reposi_Test, Me.ToolStripSeparator14, Me.Reposi_Verstruct, Me.Reposi_Verdatos, Me.ToolStripSeparator15, Me.Reposi_Colapse, Me.Reposi_Expande})
        Me.ToolStrip3.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(279, 28)
        Me.ToolStrip3.TabIndex = 0
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'Reposi_abrir
        '
        Me.Reposi_abrir.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reposi_abrir.Image = CType(resources.GetObject("Reposi_abrir.Image"), System.Drawing.Image)
        Me.Reposi_abrir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Reposi_abrir.Margin = New System.Windows.Forms.Padding(1, 1, 0, 2)
        Me.Reposi_abrir.Name = "Reposi_abrir"
        Me.Reposi_abrir.Size = New System.Drawing.Size(52, 25)
        Me.Reposi_abrir.Text = "Abrir"
        Me.Reposi_abrir.ToolTipText = "Explorar Unidades para Buscar Base de Datos"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 28)
        '
        'Reposi_Test
        '
        Me.Reposi_Test.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reposi_Test.Image = CType(resources.GetObject("Reposi_Test.Image"), System.Drawing.Image)
        Me.Reposi_Test.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Reposi_Test.Margin = New System.Windows.Forms.Padding(2, 1, 0, 2)
        Me.Reposi_Test.Name = "Reposi_Test"
        Me.Reposi_Test.Size = New System.Drawing.Size(47, 25)
        Me.Reposi_Test.Text = "Test"
        Me.Reposi_Test.ToolTipText = "Probar una nueva cadena de Conexión"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 28)
        '
        'Reposi_Verstruct
        '
        Me.Reposi_Verstruct.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Reposi_Verstruct.Enabled = False
        Me.Reposi_Verstruct.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reposi_Verstruct.Image = CType(resources.GetObject("Reposi_Verstruct.Image"), System.Drawing.Image)
        Me.Reposi_Verstruct.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Reposi_Verstruct.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Reposi_Verstruct.Margin = New System.Windows.Forms.Padding(2, 1, 0, 2)
        Me.Reposi_Verstruct.Name = "Reposi_Verstruct"
        Me.Reposi_Verstruct.Size = New System.Drawing.Size(23, 25)
        Me.Reposi_Verstruct.ToolTipText = "Ver Estructura de la Tabla"
        '
        'Reposi_Verdatos
        '
        Me.Reposi_Verdatos.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Reposi_Verdatos.Enabled = False
        Me.Reposi_Verdatos.Image = CType(resources.GetObject("Reposi_Verdatos.Image"), System.Drawing.Image)
        Me.Reposi_Verdatos.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Reposi_Verdatos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Reposi_Verdatos.Margin = New System.Windows.Forms.Padding(2, 1, 0, 2)
        Me.Reposi_Verdatos.Name = "Reposi_Verdatos"
        Me.Reposi_Verdatos.Size = New System.Drawing.Size(23, 25)
        Me.Reposi_Verdatos.ToolTipText = "Ver datos de la Tabla"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 28)
        '
        'Reposi_Colapse
        '
        Me.Reposi_Colapse.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Reposi_Colapse.Image = CType(resources.GetObject("Reposi_Colapse.Image"), System.Drawing.Image)
        Me.Reposi_Colapse.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Reposi_Colapse.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Reposi_Colapse.Margin = New System.Windows.Forms.Padding(1, 1, 0, 2)
        Me.Reposi_Colapse.Name = "Reposi_Colapse"
        Me.Reposi_Colapse.Size = New System.Drawing.Size(23, 25)
        Me.Reposi_Colapse.Text = "Contraer "
        '
        'Reposi_Expande
        '
        Me.Reposi_Expande.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Reposi_Expande.Image = CType(resources.GetObject("Reposi_Expande.Image"), System.Drawing.Image)
        Me.Reposi_Expande.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Reposi_Expande.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Reposi_Expande.Margin = New System.Windows.Forms.Padding(1, 1, 0, 2)
        Me.Reposi_Expande.Name = "Reposi_Expande"
        Me.Reposi_Expande.Size = New System.Drawing.Size(23, 25)
        Me.Reposi_Expande.Text = "Expandir"
        '
        'FormQReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(1080, 690)
        Me.Controls.Add(Me.TabPage_BDconected)
        Me.Controls.Add(Me.Panel_Trabajo)
        Me.Controls.Add(Me.Textobarratop)
        Me.Controls.Add(Me.TextoConf_Barra)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.TreeView1)
        Me.Controls.Add(Me.TabPageReport)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormQReport"
        Me.Opacity = 0.05
        Me.Text = "DBM4  Query & Report"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TextoConf_Barra.ResumeLayout(False)
        Me.TextoConf_Barra.PerformLayout()
        Me.Textobarratop.ResumeLayout(False)
        Me.Textobarratop.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.RichText_Iconos.ResumeLayout(False)
        Me.RichText_Iconos.PerformLayout()
        Me.Panel_Funciones_Report.ResumeLayout(False)
        Me.Panel_Funciones_Report.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        CType(Me.Boton_del_textocond, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Barra_iconos_execreport.ResumeLayout(False)
        Me.Barra_iconos_execreport.PerformLayout()
        CType(Me.DataGridQuery, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TituloCampos.ResumeLayout(False)
        Me.TituloCampos.PerformLayout()
        Me.Control_BotonesCampos.ResumeLayout(False)
        Me.ToolStrip4.ResumeLayout(False)
        Me.ToolStrip4.PerformLayout()
        Me.Panel_Trabajo.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.GroupBox_Layout.ResumeLayout(False)
        Me.GroupBox_Layout.PerformLayout()
        CType(Me.PictureBox_reporte, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        CType(Me.DataGrid_Estructura, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage10.ResumeLayout(False)
        CType(Me.DataGridDatos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageReport.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.Panel_Tablas.ResumeLayout(False)
        Me.Panel_Tablas.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TabPage_BDconected.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ArchivosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Nuevo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Abrir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Modificar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_Salir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MostrarRepositorio As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OcultarRepositorio As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MostrarVistasCreadas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AyudaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextoConf_Barra As System.Windows.Forms.StatusStrip
    Friend WithEvents msgbarra_conf As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ProgressBarra As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Textobarratop As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator34 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Colapse As System.Windows.Forms.ToolStripButton
    Friend WithEvents Expande As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BotonRegresar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Nuevo_Query As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents abrir_Query As System.Windows.Forms.ToolStripButton
    Friend WithEvents Save_Query As System.Windows.Forms.ToolStripButton
    Friend WithEvents Mod_Query As System.Windows.Forms.ToolStripButton
    Friend WithEvents Delete_Query As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Botonprimero As System.Windows.Forms.ToolStripButton
    Friend WithEvents BotonUltimo As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Fuentes As System.Windows.Forms.ToolStripButton
    Friend WithEvents Centrar_Izq As System.Windows.Forms.ToolStripButton
    Friend WithEvents Centrado As System.Windows.Forms.ToolStripButton
    Friend WithEvents Centrar_Derecha As System.Windows.Forms.ToolStripButton
    Friend WithEvents Boton_Salir As System.Windows.Forms.ToolStripButton
    Friend WithEvents Columnas_sort As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents Sort_Ascen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Sort_Descen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Format_Col_Per As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents Form_col_convertoper As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Form_col_simboloper As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Format_col_dec As System.Windows.Forms.ToolStripButton
    Friend WithEvents Format_col_num As System.Windows.Forms.ToolStripButton
    Friend WithEvents Format_col_currency As System.Windows.Forms.ToolStripButton
    Friend WithEvents Format_col_date As System.Windows.Forms.ToolStripButton
    Friend WithEvents Format_col_addcol As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents RichText_Iconos As System.Windows.Forms.ToolStrip
    Friend WithEvents Rich_Maximiza As System.Windows.Forms.ToolStripButton
    Friend WithEvents Rich_Minimiza As System.Windows.Forms.ToolStripButton
    Friend WithEvents Rich_Font As System.Windows.Forms.ToolStripButton
    Friend WithEvents RichTextBox_SQL As System.Windows.Forms.RichTextBox
    Friend WithEvents Panel_Funciones_Report As System.Windows.Forms.Panel
    Friend WithEvents ListBox5 As System.Windows.Forms.ListBox
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents Oper_addfield As System.Windows.Forms.ToolStripButton
    Friend WithEvents oper_Like As System.Windows.Forms.ToolStripButton
    Friend WithEvents Oper_BETWEEN As System.Windows.Forms.ToolStripButton
    Friend WithEvents oper_diferente As System.Windows.Forms.ToolStripButton
    Friend WithEvents Oper_mayorq As System.Windows.Forms.ToolStripButton
    Friend WithEvents Oper_menorq As System.Windows.Forms.ToolStripButton
    Friend WithEvents Oper_and As System.Windows.Forms.ToolStripButton
    Friend WithEvents Oper_or As System.Windows.Forms.ToolStripButton
    Friend WithEvents Oper_igual As System.Windows.Forms.ToolStripButton
    Friend WithEvents Oper_coma As System.Windows.Forms.ToolStripButton
    Friend WithEvents Boton_del_textocond As System.Windows.Forms.PictureBox
    Friend WithEvents ListBox7 As System.Windows.Forms.ListBox
    Friend WithEvents Label_opciones As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox_Condicion As System.Windows.Forms.RichTextBox
    Friend WithEvents Label_Funciones As System.Windows.Forms.Label
    Friend WithEvents Label_Campos_Filtros As System.Windows.Forms.Label
    Friend WithEvents Barra_iconos_execreport As System.Windows.Forms.ToolStrip
    Friend WithEvents Atras_panel_report As System.Windows.Forms.ToolStripButton
    Friend WithEvents ComboBox_Select_tipos As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BotonSQL As System.Windows.Forms.ToolStripButton
    Friend WithEvents BotonSQL_EXEC As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SQLRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents DataGridQuery As System.Windows.Forms.DataGridView
    Friend WithEvents TextBox_Strincon As System.Windows.Forms.TextBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents TituloCampos As System.Windows.Forms.Panel
    Friend WithEvents TextTituloCampos As System.Windows.Forms.Label
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox3 As System.Windows.Forms.ListBox
    Friend WithEvents Control_BotonesCampos As System.Windows.Forms.Panel
    Friend WithEvents Boton_Quitall As System.Windows.Forms.Button
    Friend WithEvents Boton_Quita1 As System.Windows.Forms.Button
    Friend WithEvents Boton_SelectAll As System.Windows.Forms.Button
    Friend WithEvents Boton_Select1 As System.Windows.Forms.Button
    Friend WithEvents Boton_Testcon As System.Windows.Forms.Button
    Friend WithEvents ToolStrip4 As System.Windows.Forms.ToolStrip
    Friend WithEvents Boton_next As System.Windows.Forms.ToolStripButton
    Friend WithEvents Bajar As System.Windows.Forms.ToolStripButton
    Friend WithEvents subir As System.Windows.Forms.ToolStripButton
    Friend WithEvents sortear As System.Windows.Forms.ToolStripButton
    Friend WithEvents BotonODBC As System.Windows.Forms.Button
    Friend WithEvents Button_OrigenDatos As System.Windows.Forms.Button
    Friend WithEvents TextBox_String_Origen As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox_Aliasdsn As System.Windows.Forms.ComboBox
    Friend WithEvents Label_AliasDsn As System.Windows.Forms.RadioButton
    Friend WithEvents Label_Textconect As System.Windows.Forms.RadioButton
    Friend WithEvents ComboBox_Test_Tipobd As System.Windows.Forms.ComboBox
    Friend WithEvents Boton_Save_nuevacadena As System.Windows.Forms.Button
    Friend WithEvents Label_CadenaCon As System.Windows.Forms.RadioButton
    Friend WithEvents Label_selectOpt As System.Windows.Forms.Label
    Friend WithEvents Panel_Trabajo As System.Windows.Forms.TabControl
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents ComboBox_funcion As System.Windows.Forms.ComboBox
    Friend WithEvents Label_funcion As System.Windows.Forms.Label
    Friend WithEvents GroupBox_Layout As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox_Layout_Tabla As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Layout_group1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Layout_Alfa As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Layout_Normal As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox_agrupado As System.Windows.Forms.ComboBox
    Friend WithEvents Label_agrupadopor As System.Windows.Forms.Label
    Friend WithEvents PictureBox_reporte As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox_Piepagina As System.Windows.Forms.TextBox
    Friend WithEvents Button_imagen As System.Windows.Forms.Button
    Friend WithEvents TextBox_imagen As System.Windows.Forms.TextBox
    Friend WithEvents Label_Imagen As System.Windows.Forms.Label
    Friend WithEvents Label_piepagina As System.Windows.Forms.Label
    Friend WithEvents Report_Titulo_Textbox As System.Windows.Forms.TextBox
    Friend WithEvents Report_Titulo_label As System.Windows.Forms.Label
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox_Query_name As System.Windows.Forms.TextBox
    Friend WithEvents Label_query_name As System.Windows.Forms.Label
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox_Formatonuevacol As System.Windows.Forms.ComboBox
    Friend WithEvents Label_tipocamponuevacol As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox_valornuevacol As System.Windows.Forms.TextBox
    Friend WithEvents Label_valornuevacol As System.Windows.Forms.Label
    Friend WithEvents TextBox_camponuevacol As System.Windows.Forms.TextBox
    Friend WithEvents Label_camponuevacol As System.Windows.Forms.Label
    Friend WithEvents TextBox_encabenuevacol As System.Windows.Forms.TextBox
    Friend WithEvents Label_nuevacol As System.Windows.Forms.Label
    Friend WithEvents Boton_addcamponuevacol As System.Windows.Forms.Button
    Friend WithEvents Boton_acepnuevacol As System.Windows.Forms.Button
    Friend WithEvents Boton_cannuevacol As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ListBox9 As System.Windows.Forms.ListBox
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents DataGrid_Estructura As System.Windows.Forms.DataGridView
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents DataGridDatos As System.Windows.Forms.DataGridView
    Friend WithEvents TabPageReport As System.Windows.Forms.TabControl
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox_condicion As System.Windows.Forms.TextBox
    Friend WithEvents Label_condi As System.Windows.Forms.Label
    Friend WithEvents Panel_Tablas As System.Windows.Forms.Panel
    Friend WithEvents Delete_Campo As System.Windows.Forms.Button
    Friend WithEvents CheckBox_todos_loscampos As System.Windows.Forms.CheckBox
    Friend WithEvents ListBox8 As System.Windows.Forms.ListBox
    Friend WithEvents Boton_Move_Campos_datagrid As System.Windows.Forms.Button
    Friend WithEvents ListBox4 As System.Windows.Forms.ListBox
    Friend WithEvents Report_Campos_label As System.Windows.Forms.Label
    Friend WithEvents Report_Tablas_Textbox As System.Windows.Forms.TextBox
    Friend WithEvents Report_Tables_Label As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents Reporte_Setup As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Vista_icon As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Filtrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents Cerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents VistaPrevia As System.Windows.Forms.ToolStripButton
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TabPage_BDconected As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TreeViewRepositorio As System.Windows.Forms.TreeView
    Friend WithEvents ToolStrip3 As System.Windows.Forms.ToolStrip
    Friend WithEvents Reposi_abrir As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Reposi_Test As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Reposi_Verstruct As System.Windows.Forms.ToolStripButton
    Friend WithEvents Reposi_Verdatos As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Reposi_Colapse As System.Windows.Forms.ToolStripButton
    Friend WithEvents Reposi_Expande As System.Windows.Forms.ToolStripButton
End Class
