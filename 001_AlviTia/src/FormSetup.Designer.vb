Partial Class FormSetup
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSetup))
        Me.TextoConf_Barra = New System.Windows.Forms.StatusStrip()
        Me.msgbarra_conf = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ProgressBarSetup = New System.Windows.Forms.ToolStripProgressBar()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ArchivosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_ConfigurarProcesos = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Importar = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Salir = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel_Trabajo = New System.Windows.Forms.Panel()
        Me.TabControl_Importa = New System.Windows.Forms.TabControl()
        Me.TabPage_Importa = New System.Windows.Forms.TabPage()
        Me.Boton_Aceptar = New System.Windows.Forms.Button()
        Me.ComboBox_Datasource = New System.Windows.Forms.ComboBox()
        Me.Label_SelectProviderCon = New System.Windows.Forms.Label()
        Me.TituloVerTabla = New System.Windows.Forms.Label()
        Me.TituloTablas = New System.Windows.Forms.Panel()
        Me.TextTituloTablas = New System.Windows.Forms.Label()
        Me.Boton_cerrar_datagrid2 = New System.Windows.Forms.Button()
        Me.Boton_verdata = New System.Windows.Forms.Button()
        Me.TextBox_Tablaimporta = New System.Windows.Forms.TextBox()
        Me.TextBox_Strincon = New System.Windows.Forms.TextBox()
        Me.TextBox_destabla = New System.Windows.Forms.TextBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Label_selectabla = New System.Windows.Forms.Label()
        Me.Boton_Testcon = New System.Windows.Forms.Button()
        Me.Label_Textconect = New System.Windows.Forms.Label()
        Me.Button_Explora = New System.Windows.Forms.Button()
        Me.DataGrid_Estructura = New System.Windows.Forms.DataGridView()
        Me.Label_tabla = New System.Windows.Forms.Label()
        Me.Label_Arbolmenu = New System.Windows.Forms.Label()
        Me.Label_des = New System.Windows.Forms.Label()
        Me.DataGrid_Datos = New System.Windows.Forms.DataGridView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.TabControl_Campos = New System.Windows.Forms.TabControl()
        Me.Tab_infocampos = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ComboBox_NivelUser = New System.Windows.Forms.ComboBox()
        Me.Label_acceso = New System.Windows.Forms.Label()
        Me.CheckBox_consulta = New System.Windows.Forms.CheckBox()
        Me.Label_consulta = New System.Windows.Forms.Label()
        Me.CheckBox_utilizar = New System.Windows.Forms.CheckBox()
        Me.Label_utilizar = New System.Windows.Forms.Label()
        Me.CheckBox_mayus = New System.Windows.Forms.CheckBox()
        Me.Label_mayus = New System.Windows.Forms.Label()
        Me.TextBox_origen = New System.Windows.Forms.TextBox()
        Me.Label_Origen = New System.Windows.Forms.Label()
        Me.ComboBox_Atributo = New System.Windows.Forms.ComboBox()
        Me.Label_atributo = New System.Windows.Forms.Label()
        Me.ComboBox_Control = New System.Windows.Forms.ComboBox()
        Me.TextBox_Encabeza = New System.Windows.Forms.TextBox()
        Me.Label_tipo = New System.Windows.Forms.Label()
        Me.Label_encabeza = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Textbox_indice = New System.Windows.Forms.TextBox()
        Me.CheckBox_clave = New System.Windows.Forms.CheckBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.CheckBox_redondear = New System.Windows.Forms.CheckBox()
        Me.Label_redondear = New System.Windows.Forms.Label()
        Me.TextBox_decimal = New System.Windows.Forms.TextBox()
        Me.ComboBox_format = New System.Windows.Forms.ComboBox()
        Me.TextBox_longuitud = New System.Windows.Forms.TextBox()
        Me.TextBox_campo = New System.Windows.Forms.TextBox()
        Me.Label_decimal = New System.Windows.Forms.Label()
        Me.Label_format = New System.Windows.Forms.Label()
        Me.Label_long = New System.Windows.Forms.Label()
        Me.Label_campo = New System.Windows.Forms.Label()
        Me.Label_nametabla = New System.Windows.Forms.Label()
        Me.DataGridCampos = New System.Windows.Forms.DataGridView()
        Me.Tab_infodatacon = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TextBox_ubica = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label_Conorigen = New System.Windows.Forms.Label()
        Me.ComboBox_conname = New System.Windows.Forms.ComboBox()
        Me.Label_nametabla2 = New System.Windows.Forms.Label()
        Me.TextBox_Conorigen = New System.Windows.Forms.TextBox()
        Me.Label_conname = New System.Windows.Forms.Label()
        Me.Tab_Related = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.TextBox_dicchijo = New System.Windows.Forms.TextBox()
        Me.Label_related_dicchijo = New System.Windows.Forms.Label()
        Me.TextBox_titulohijo = New System.Windows.Forms.TextBox()
        Me.TextBox_clavehijo = New System.Windows.Forms.TextBox()
        Me.TextBox_tablahijo = New System.Windows.Forms.TextBox()
        Me.TextBox_clavepadre = New System.Windows.Forms.TextBox()
        Me.Label_related_titulohijo = New System.Windows.Forms.Label()
        Me.Label_related_Clavehijo = New System.Windows.Forms.Label()
        Me.Label_Related_Tablahijo = New System.Windows.Forms.Label()
        Me.Label_Related_clavePadre = New System.Windows.Forms.Label()
        Me.Label_related_Tablapadre = New System.Windows.Forms.Label()
        Me.ComboBox_related_procesos = New System.Windows.Forms.ComboBox()
        Me.TextBox_tablapadre = New System.Windows.Forms.TextBox()
        Me.Label_Relate_proceso = New System.Windows.Forms.Label()
        Me.Tab_MenuTreev = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.ComboBox_Keyitem = New System.Windows.Forms.ComboBox()
        Me.Label_keyitem = New System.Windows.Forms.Label()
        Me.ComboBox_Parentitem = New System.Windows.Forms.ComboBox()
        Me.Label_parentitem = New System.Windows.Forms.Label()
        Me.Label_Textoitem = New System.Windows.Forms.Label()
        Me.TextBox_Textoitem = New System.Windows.Forms.TextBox()
        Me.DataGrid2 = New System.Windows.Forms.DataGridView()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Textobarratop = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.Reposi_Colapse = New System.Windows.Forms.ToolStripButton()
        Me.Reposi_Expande = New System.Windows.Forms.ToolStripButton()
        Me.Boton_Salir = New System.Windows.Forms.ToolStripButton()
        Me.Boton_regresar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Boton_Importar = New System.Windows.Forms.ToolStripButton()
        Me.Boton_Save = New System.Windows.Forms.ToolStripButton()
        Me.Boton_Del = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Boton_primero = New System.Windows.Forms.ToolStripButton()
        Me.Boton_Antes = New System.Windows.Forms.ToolStripButton()
        Me.Boton_next = New System.Windows.Forms.ToolStripButton()
        Me.Boton_ultimo = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.Boton_Dic = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.Proceso_Activo = New System.Windows.Forms.ToolStripLabel()
        Me.ComboBox_TipoMenu = New System.Windows.Forms.ListBox()
        Me.TextoConf_Barra.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel_Trabajo.SuspendLayout()
        Me.TabControl_Importa.SuspendLayout()
        Me.TabPage_Importa.SuspendLayout()
        Me.TituloTablas.SuspendLayout()
        CType(Me.DataGrid_Estructura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid_Datos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl_Campos.SuspendLayout()
        Me.Tab_infocampos.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridCampos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_infodatacon.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Tab_Related.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Tab_MenuTreev.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.DataGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Textobarratop.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextoConf_Barra
        '
        Me.TextoConf_Barra.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TextoConf_Barra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.msgbarra_conf, Me.ProgressBarSetup})
        Me.TextoConf_Barra.Location = New System.Drawing.Point(0, 717)
        Me.TextoConf_Barra.Name = "TextoConf_Barra"
        Me.TextoConf_Barra.Size = New System.Drawing.Size(1256, 22)
        Me.TextoConf_Barra.TabIndex = 0
        Me.TextoConf_Barra.Text = "StatusStrip1"
        '
        'msgbarra_conf
        '
        Me.msgbarra_conf.BackColor = System.Drawing.Color.Transparent
        Me.msgbarra_conf.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedOuter
        Me.msgbarra_conf.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.msgbarra_conf.ForeColor = System.Drawing.Color.White
        Me.msgbarra_conf.Name = "msgbarra_conf"
        Me.msgbarra_conf.Size = New System.Drawing.Size(207, 17)
        Me.msgbarra_conf.Text = "Modulo de Configuración del Sistema"
        '
        'ProgressBarSetup
        '
        Me.ProgressBarSetup.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ProgressBarSetup.Margin = New System.Windows.Forms.Padding(1, 3, 4, 3)
        Me.ProgressBarSetup.Name = "ProgressBarSetup"
        Me.ProgressBarSetup.Size = New System.Drawing.Size(100, 16)
        Me.ProgressBarSetup.Step = 20
        Me.ProgressBarSetup.Value = 40
        Me.ProgressBarSetup.Visible = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.MenuBar
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArchivosToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1256, 24)
        Me.MenuStrip1.TabIndex = 8
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ArchivosToolStripMenuItem
        '
        Me.ArchivosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_ConfigurarProcesos, Me.Menu_Importar, Me.ToolStripSeparator2, Me.Menu_Salir})
        Me.ArchivosToolStripMenuItem.Name = "ArchivosToolStripMenuItem"
        Me.ArchivosToolStripMenuItem.Size = New System.Drawing.Size(65, 20)
        Me.ArchivosToolStripMenuItem.Text = "Archivos"
        '
        'Menu_ConfigurarProcesos
        '
        Me.Menu_ConfigurarProcesos.Image = CType(resources.GetObject("Menu_ConfigurarProcesos.Image"), System.Drawing.Image)
        Me.Menu_ConfigurarProcesos.Name = "Menu_ConfigurarProcesos"
        Me.Menu_ConfigurarProcesos.Size = New System.Drawing.Size(181, 22)
        Me.Menu_ConfigurarProcesos.Text = "Configurar &Procesos"
        '
        'Menu_Importar
        '
        Me.Menu_Importar.Image = CType(resources.GetObject("Menu_Importar.Image"), System.Drawing.Image)
        Me.Menu_Importar.Name = "Menu_Importar"
        Me.Menu_Importar.Size = New System.Drawing.Size(181, 22)
        Me.Menu_Importar.Text = "&Importar Tablas"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(178, 6)
        '
        'Menu_Salir
        '
        Me.Menu_Salir.Image = CType(resources.GetObject("Menu_Salir.Image"), System.Drawing.Image)
        Me.Menu_Salir.Name = "Menu_Salir"
        Me.Menu_Salir.Size = New System.Drawing.Size(181, 22)
        Me.Menu_Salir.Text = "&Salir"
        '
        'Panel_Trabajo
        '
        Me.Panel_Trabajo.AutoScroll = True
        Me.Panel_Trabajo.AutoSize = True
        Me.Panel_Trabajo.BackColor = System.Drawing.Color.White
        Me.Panel_Trabajo.Controls.Add(Me.TabControl_Importa)
        Me.Panel_Trabajo.Controls.Add(Me.TabControl_Campos)
        Me.Panel_Trabajo.Controls.Add(Me.DataGrid2)
        Me.Panel_Trabajo.Location = New System.Drawing.Point(296, 58)
        Me.Panel_Trabajo.Name = "Panel_Trabajo"
        Me.Panel_Trabajo.Size = New System.Drawing.Size(986, 1037)
        Me.Panel_Trabajo.TabIndex = 9
        '
        'TabControl_Importa
        '
        Me.TabControl_Importa.Controls.Add(Me.TabPage_Importa)
        Me.TabControl_Importa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl_Importa.ImageList = Me.ImageList1
        Me.TabControl_Importa.ItemSize = New System.Drawing.Size(112, 27)
        Me.TabControl_Importa.Location = New System.Drawing.Point(12, 175)
        Me.TabControl_Importa.Name = "TabControl_Importa"
        Me.TabControl_Importa.SelectedIndex = 0
        Me.TabControl_Importa.Size = New System.Drawing.Size(971, 508)
        Me.TabControl_Importa.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.TabControl_Importa.TabIndex = 12
        Me.TabControl_Importa.Visible = False
        '
        'TabPage_Importa
        '
        Me.TabPage_Importa.AutoScroll = True
        Me.TabPage_Importa.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage_Importa.Controls.Add(Me.ComboBox_TipoMenu)
        Me.TabPage_Importa.Controls.Add(Me.Boton_Aceptar)
        Me.TabPage_Importa.Controls.Add(Me.ComboBox_Datasource)
        Me.TabPage_Importa.Controls.Add(Me.Label_SelectProviderCon)
        Me.TabPage_Importa.Controls.Add(Me.TituloVerTabla)
        Me.TabPage_Importa.Controls.Add(Me.TituloTablas)
        Me.TabPage_Importa.Controls.Add(Me.Boton_cerrar_datagrid2)
        Me.TabPage_Importa.Controls.Add(Me.Boton_verdata)
        Me.TabPage_Importa.Controls.Add(Me.TextBox_Tablaimporta)
        Me.TabPage_Importa.Controls.Add(Me.TextBox_Strincon)
        Me.TabPage_Importa.Controls.Add(Me.TextBox_destabla)
        Me.TabPage_Importa.Controls.Add(Me.ListBox1)
        Me.TabPage_Importa.Controls.Add(Me.Label_selectabla)
        Me.TabPage_Importa.Controls.Add(Me.Boton_Testcon)
        Me.TabPage_Importa.Controls.Add(Me.Label_Textconect)
        Me.TabPage_Importa.Controls.Add(Me.Button_Explora)
        Me.TabPage_Importa.Controls.Add(Me.DataGrid_Estructura)
        Me.TabPage_Importa.Controls.Add(Me.Label_tabla)
        Me.TabPage_Importa.Controls.Add(Me.Label_Arbolmenu)
        Me.TabPage_Importa.Controls.Add(Me.Label_des)
        Me.TabPage_Importa.Controls.Add(Me.DataGrid_Datos)
        Me.TabPage_Importa.ImageIndex = 6
        Me.TabPage_Importa.Location = New System.Drawing.Point(4, 31)
        Me.TabPage_Importa.Name = "TabPage_Importa"
        Me.TabPage_Importa.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_Importa.Size = New System.Drawing.Size(963, 473)
        Me.TabPage_Importa.TabIndex = 0
        Me.TabPage_Importa.Text = "  Importar Tabla  "
        Me.TabPage_Importa.UseVisualStyleBackColor = True
        '
        'Boton_Aceptar
        '
        Me.Boton_Aceptar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Boton_Aceptar.Image = CType(resources.GetObject("Boton_Aceptar.Image"), System.Drawing.Image)
        Me.Boton_Aceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Boton_Aceptar.Location = New System.Drawing.Point(859, 343)
        Me.Boton_Aceptar.Name = "Boton_Aceptar"
        Me.Boton_Aceptar.Size = New System.Drawing.Size(78, 26)
        Me.Boton_Aceptar.TabIndex = 11
        Me.Boton_Aceptar.Text = "Aceptar"
        Me.Boton_Aceptar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Boton_Aceptar.UseVisualStyleBackColor = True
        Me.Boton_Aceptar.Visible = False
        '
        'ComboBox_Datasource
        '
        Me.ComboBox_Datasource.FormattingEnabled = True
        Me.ComboBox_Datasource.Location = New System.Drawing.Point(248, 95)
        Me.ComboBox_Datasource.Name = "ComboBox_Datasource"
        Me.ComboBox_Datasource.Size = New System.Drawing.Size(603, 24)
        Me.ComboBox_Datasource.TabIndex = 7
        '
        'Label_SelectProviderCon
        '
        Me.Label_SelectProviderCon.AutoSize = True
        Me.Label_SelectProviderCon.BackColor = System.Drawing.Color.Transparent
        Me.Label_SelectProviderCon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_SelectProviderCon.Location = New System.Drawing.Point(21, 95)
        Me.Label_SelectProviderCon.Name = "Label_SelectProviderCon"
        Me.Label_SelectProviderCon.Size = New System.Drawing.Size(140, 16)
        Me.Label_SelectProviderCon.TabIndex = 21
        Me.Label_SelectProviderCon.Text = "Utilizar un DataSource"
        '
        'TituloVerTabla
        '
        Me.TituloVerTabla.AutoSize = True
        Me.TituloVerTabla.BackColor = System.Drawing.Color.Transparent
        Me.TituloVerTabla.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TituloVerTabla.ForeColor = System.Drawing.Color.Blue
        Me.TituloVerTabla.Location = New System.Drawing.Point(10, 3)
        Me.TituloVerTabla.Name = "TituloVerTabla"
        Me.TituloVerTabla.Size = New System.Drawing.Size(103, 18)
        Me.TituloVerTabla.TabIndex = 20
        Me.TituloVerTabla.Text = "Titulo Ver Tabla"
        Me.TituloVerTabla.Visible = False
        '
        'TituloTablas
        '
        Me.TituloTablas.BackColor = System.Drawing.Color.SteelBlue
        Me.TituloTablas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TituloTablas.Controls.Add(Me.TextTituloTablas)
        Me.TituloTablas.Location = New System.Drawing.Point(21, 150)
        Me.TituloTablas.Name = "TituloTablas"
        Me.TituloTablas.Size = New System.Drawing.Size(214, 22)
        Me.TituloTablas.TabIndex = 19
        Me.TituloTablas.Visible = False
        '
        'TextTituloTablas
        '
        Me.TextTituloTablas.AutoSize = True
        Me.TextTituloTablas.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextTituloTablas.ForeColor = System.Drawing.Color.White
        Me.TextTituloTablas.Location = New System.Drawing.Point(-2, 2)
        Me.TextTituloTablas.Name = "TextTituloTablas"
        Me.TextTituloTablas.Size = New System.Drawing.Size(51, 16)
        Me.TextTituloTablas.TabIndex = 0
        Me.TextTituloTablas.Text = "Tablas"
        Me.TextTituloTablas.Visible = False
        '
        'Boton_cerrar_datagrid2
        '
        Me.Boton_cerrar_datagrid2.AutoSize = True
        Me.Boton_cerrar_datagrid2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Boton_cerrar_datagrid2.BackColor = System.Drawing.Color.White
        Me.Boton_cerrar_datagrid2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Boton_cerrar_datagrid2.Image = CType(resources.GetObject("Boton_cerrar_datagrid2.Image"), System.Drawing.Image)
        Me.Boton_cerrar_datagrid2.Location = New System.Drawing.Point(880, 1)
        Me.Boton_cerrar_datagrid2.Name = "Boton_cerrar_datagrid2"
        Me.Boton_cerrar_datagrid2.Size = New System.Drawing.Size(71, 25)
        Me.Boton_cerrar_datagrid2.TabIndex = 18
        Me.Boton_cerrar_datagrid2.Text = "Cerrar"
        Me.Boton_cerrar_datagrid2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Boton_cerrar_datagrid2.UseVisualStyleBackColor = False
        Me.Boton_cerrar_datagrid2.Visible = False
        '
        'Boton_verdata
        '
        Me.Boton_verdata.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Boton_verdata.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Boton_verdata.Image = CType(resources.GetObject("Boton_verdata.Image"), System.Drawing.Image)
        Me.Boton_verdata.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Boton_verdata.Location = New System.Drawing.Point(246, 125)
        Me.Boton_verdata.Name = "Boton_verdata"
        Me.Boton_verdata.Size = New System.Drawing.Size(84, 24)
        Me.Boton_verdata.TabIndex = 17
        Me.Boton_verdata.Text = " Ver Datos"
        Me.Boton_verdata.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Boton_verdata.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Boton_verdata.UseVisualStyleBackColor = True
        Me.Boton_verdata.Visible = False
        '
        'TextBox_Tablaimporta
        '
        Me.TextBox_Tablaimporta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Tablaimporta.Location = New System.Drawing.Point(248, 26)
        Me.TextBox_Tablaimporta.Name = "TextBox_Tablaimporta"
        Me.TextBox_Tablaimporta.Size = New System.Drawing.Size(604, 21)
        Me.TextBox_Tablaimporta.TabIndex = 3
        '
        'TextBox_Strincon
        '
        Me.TextBox_Strincon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Strincon.Location = New System.Drawing.Point(249, 53)
        Me.TextBox_Strincon.Multiline = True
        Me.TextBox_Strincon.Name = "TextBox_Strincon"
        Me.TextBox_Strincon.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_Strincon.Size = New System.Drawing.Size(604, 36)
        Me.TextBox_Strincon.TabIndex = 5
        '
        'TextBox_destabla
        '
        Me.TextBox_destabla.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_destabla.Location = New System.Drawing.Point(761, 169)
        Me.TextBox_destabla.Name = "TextBox_destabla"
        Me.TextBox_destabla.Size = New System.Drawing.Size(176, 21)
        Me.TextBox_destabla.TabIndex = 9
        Me.TextBox_destabla.Visible = False
        '
        'ListBox1
        '
        Me.ListBox1.BackColor = System.Drawing.Color.White
        Me.ListBox1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.ForeColor = System.Drawing.Color.Black
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.HorizontalScrollbar = True
        Me.ListBox1.ItemHeight = 18
        Me.ListBox1.Location = New System.Drawing.Point(21, 173)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(214, 256)
        Me.ListBox1.TabIndex = 9
        Me.ListBox1.Visible = False
        '
        'Label_selectabla
        '
        Me.Label_selectabla.AutoSize = True
        Me.Label_selectabla.BackColor = System.Drawing.Color.Transparent
        Me.Label_selectabla.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_selectabla.Location = New System.Drawing.Point(21, 129)
        Me.Label_selectabla.Name = "Label_selectabla"
        Me.Label_selectabla.Size = New System.Drawing.Size(181, 15)
        Me.Label_selectabla.TabIndex = 14
        Me.Label_selectabla.Text = "Selecciona una Tabla de la lista"
        Me.Label_selectabla.Visible = False
        '
        'Boton_Testcon
        '
        Me.Boton_Testcon.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Boton_Testcon.Enabled = False
        Me.Boton_Testcon.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Boton_Testcon.Image = CType(resources.GetObject("Boton_Testcon.Image"), System.Drawing.Image)
        Me.Boton_Testcon.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Boton_Testcon.Location = New System.Drawing.Point(865, 58)
        Me.Boton_Testcon.Name = "Boton_Testcon"
        Me.Boton_Testcon.Size = New System.Drawing.Size(77, 23)
        Me.Boton_Testcon.TabIndex = 6
        Me.Boton_Testcon.Text = "Test"
        Me.Boton_Testcon.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Boton_Testcon.UseVisualStyleBackColor = True
        '
        'Label_Textconect
        '
        Me.Label_Textconect.AutoSize = True
        Me.Label_Textconect.BackColor = System.Drawing.Color.Transparent
        Me.Label_Textconect.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Textconect.Location = New System.Drawing.Point(21, 62)
        Me.Label_Textconect.Name = "Label_Textconect"
        Me.Label_Textconect.Size = New System.Drawing.Size(131, 16)
        Me.Label_Textconect.TabIndex = 10
        Me.Label_Textconect.Text = "Probar una conexión"
        '
        'Button_Explora
        '
        Me.Button_Explora.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Explora.Image = CType(resources.GetObject("Button_Explora.Image"), System.Drawing.Image)
        Me.Button_Explora.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_Explora.Location = New System.Drawing.Point(866, 28)
        Me.Button_Explora.Name = "Button_Explora"
        Me.Button_Explora.Size = New System.Drawing.Size(76, 24)
        Me.Button_Explora.TabIndex = 4
        Me.Button_Explora.Text = "Abrir"
        Me.Button_Explora.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Explora.UseVisualStyleBackColor = True
        '
        'DataGrid_Estructura
        '
        Me.DataGrid_Estructura.AllowUserToAddRows = False
        Me.DataGrid_Estructura.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.LightBlue
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DataGrid_Estructura.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.SkyBlue
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGrid_Estructura.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.DataGrid_Estructura.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.GradientActiveCaption
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGrid_Estructura.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGrid_Estructura.Location = New System.Drawing.Point(245, 150)
        Me.DataGrid_Estructura.Name = "DataGrid_Estructura"
        Me.DataGrid_Estructura.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.ActiveCaption
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGrid_Estructura.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGrid_Estructura.RowHeadersVisible = False
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGrid_Estructura.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGrid_Estructura.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGrid_Estructura.Size = New System.Drawing.Size(502, 277)
        Me.DataGrid_Estructura.TabIndex = 11
        Me.DataGrid_Estructura.Visible = False
        '
        'Label_tabla
        '
        Me.Label_tabla.AutoSize = True
        Me.Label_tabla.BackColor = System.Drawing.Color.Transparent
        Me.Label_tabla.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_tabla.Location = New System.Drawing.Point(21, 28)
        Me.Label_tabla.Name = "Label_tabla"
        Me.Label_tabla.Size = New System.Drawing.Size(187, 16)
        Me.Label_tabla.TabIndex = 0
        Me.Label_tabla.Text = "Seleccionar la Base de Datos"
        '
        'Label_Arbolmenu
        '
        Me.Label_Arbolmenu.AutoSize = True
        Me.Label_Arbolmenu.BackColor = System.Drawing.Color.Transparent
        Me.Label_Arbolmenu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Arbolmenu.ForeColor = System.Drawing.Color.Navy
        Me.Label_Arbolmenu.Location = New System.Drawing.Point(762, 205)
        Me.Label_Arbolmenu.Name = "Label_Arbolmenu"
        Me.Label_Arbolmenu.Size = New System.Drawing.Size(132, 16)
        Me.Label_Arbolmenu.TabIndex = 2
        Me.Label_Arbolmenu.Text = "Nivel Arbol del Menu"
        Me.Label_Arbolmenu.Visible = False
        '
        'Label_des
        '
        Me.Label_des.AutoSize = True
        Me.Label_des.BackColor = System.Drawing.Color.Transparent
        Me.Label_des.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_des.ForeColor = System.Drawing.Color.Navy
        Me.Label_des.Location = New System.Drawing.Point(762, 151)
        Me.Label_des.Name = "Label_des"
        Me.Label_des.Size = New System.Drawing.Size(116, 16)
        Me.Label_des.TabIndex = 1
        Me.Label_des.Text = "Descripción Menu"
        Me.Label_des.Visible = False
        '
        'DataGrid_Datos
        '
        Me.DataGrid_Datos.AllowUserToAddRows = False
        Me.DataGrid_Datos.AllowUserToDeleteRows = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.SandyBrown
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGrid_Datos.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.DataGrid_Datos.BackgroundColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.ControlLight
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.LightGray
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGrid_Datos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.LightGray
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGrid_Datos.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGrid_Datos.Location = New System.Drawing.Point(9, 126)
        Me.DataGrid_Datos.Name = "DataGrid_Datos"
        Me.DataGrid_Datos.RowHeadersWidth = 20
        Me.DataGrid_Datos.Size = New System.Drawing.Size(940, 440)
        Me.DataGrid_Datos.TabIndex = 15
        Me.DataGrid_Datos.Visible = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Object-View.png")
        Me.ImageList1.Images.SetKeyName(1, "Application-run.ico")
        Me.ImageList1.Images.SetKeyName(2, "application.png")
        Me.ImageList1.Images.SetKeyName(3, "Write.png")
        Me.ImageList1.Images.SetKeyName(4, "Library-Folder-graphite.bmp")
        Me.ImageList1.Images.SetKeyName(5, "Border Trend Up.ico")
        Me.ImageList1.Images.SetKeyName(6, "TASKL.ICO")
        Me.ImageList1.Images.SetKeyName(7, "database_refresh.png")
        Me.ImageList1.Images.SetKeyName(8, "application_side_boxes.png")
        Me.ImageList1.Images.SetKeyName(9, "table_relationship.png")
        Me.ImageList1.Images.SetKeyName(10, "Treeview.gif")
        '
        'TabControl_Campos
        '
        Me.TabControl_Campos.Controls.Add(Me.Tab_infocampos)
        Me.TabControl_Campos.Controls.Add(Me.Tab_infodatacon)
        Me.TabControl_Campos.Controls.Add(Me.Tab_Related)
        Me.TabControl_Campos.Controls.Add(Me.Tab_MenuTreev)
        Me.TabControl_Campos.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl_Campos.ImageList = Me.ImageList1
        Me.TabControl_Campos.ItemSize = New System.Drawing.Size(106, 25)
        Me.TabControl_Campos.Location = New System.Drawing.Point(1, 2)
        Me.TabControl_Campos.Margin = New System.Windows.Forms.Padding(5)
        Me.TabControl_Campos.Name = "TabControl_Campos"
        Me.TabControl_Campos.SelectedIndex = 0
        Me.TabControl_Campos.Size = New System.Drawing.Size(903, 536)
        Me.TabControl_Campos.TabIndex = 10
        Me.TabControl_Campos.Visible = False
        '
        'Tab_infocampos
        '
        Me.Tab_infocampos.AutoScroll = True
        Me.Tab_infocampos.BackColor = System.Drawing.Color.White
        Me.Tab_infocampos.Controls.Add(Me.GroupBox2)
        Me.Tab_infocampos.Controls.Add(Me.GroupBox1)
        Me.Tab_infocampos.Controls.Add(Me.Label_nametabla)
        Me.Tab_infocampos.Controls.Add(Me.DataGridCampos)
        Me.Tab_infocampos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tab_infocampos.ImageIndex = 8
        Me.Tab_infocampos.Location = New System.Drawing.Point(4, 29)
        Me.Tab_infocampos.Name = "Tab_infocampos"
        Me.Tab_infocampos.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_infocampos.Size = New System.Drawing.Size(895, 503)
        Me.Tab_infocampos.TabIndex = 0
        Me.Tab_infocampos.Text = "  Atributos de Campos "
        Me.Tab_infocampos.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox2.Controls.Add(Me.ComboBox_NivelUser)
        Me.GroupBox2.Controls.Add(Me.Label_acceso)
        Me.GroupBox2.Controls.Add(Me.CheckBox_consulta)
        Me.GroupBox2.Controls.Add(Me.Label_consulta)
        Me.GroupBox2.Controls.Add(Me.CheckBox_utilizar)
        Me.GroupBox2.Controls.Add(Me.Label_utilizar)
        Me.GroupBox2.Controls.Add(Me.CheckBox_mayus)
        Me.GroupBox2.Controls.Add(Me.Label_mayus)
        Me.GroupBox2.Controls.Add(Me.TextBox_origen)
        Me.GroupBox2.Controls.Add(Me.Label_Origen)
        Me.GroupBox2.Controls.Add(Me.ComboBox_Atributo)
        Me.GroupBox2.Controls.Add(Me.Label_atributo)
        Me.GroupBox2.Controls.Add(Me.ComboBox_Control)
        Me.GroupBox2.Controls.Add(Me.TextBox_Encabeza)
        Me.GroupBox2.Controls.Add(Me.Label_tipo)
        Me.GroupBox2.Controls.Add(Me.Label_encabeza)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GroupBox2.Location = New System.Drawing.Point(241, 31)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(447, 209)
        Me.GroupBox2.TabIndex = 46
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "      Propiedades Pantalla  "
        '
        'ComboBox_NivelUser
        '
        Me.ComboBox_NivelUser.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_NivelUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox_NivelUser.FormattingEnabled = True
        Me.ComboBox_NivelUser.ItemHeight = 15
        Me.ComboBox_NivelUser.Items.AddRange(New Object() {"1 ", "2", "3", "4", "5", "6"})
        Me.ComboBox_NivelUser.Location = New System.Drawing.Point(137, 165)
        Me.ComboBox_NivelUser.Margin = New System.Windows.Forms.Padding(1)
        Me.ComboBox_NivelUser.Name = "ComboBox_NivelUser"
        Me.ComboBox_NivelUser.Size = New System.Drawing.Size(56, 23)
        Me.ComboBox_NivelUser.TabIndex = 38
        '
        'Label_acceso
        '
        Me.Label_acceso.AutoSize = True
        Me.Label_acceso.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_acceso.ForeColor = System.Drawing.Color.Black
        Me.Label_acceso.Location = New System.Drawing.Point(8, 167)
        Me.Label_acceso.Name = "Label_acceso"
        Me.Label_acceso.Size = New System.Drawing.Size(92, 15)
        Me.Label_acceso.TabIndex = 37
        Me.Label_acceso.Text = "Acceso Usuario"
        '
        'CheckBox_consulta
        '
        Me.CheckBox_consulta.AutoSize = True
        Me.CheckBox_consulta.Location = New System.Drawing.Point(415, 69)
        Me.CheckBox_consulta.Name = "CheckBox_consulta"
        Me.CheckBox_consulta.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_consulta.TabIndex = 36
        Me.CheckBox_consulta.UseVisualStyleBackColor = True
        '
        'Label_consulta
        '
        Me.Label_consulta.AutoSize = True
        Me.Label_consulta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_consulta.ForeColor = System.Drawing.Color.Black
        Me.Label_consulta.Location = New System.Drawing.Point(358, 66)
        Me.Label_consulta.Name = "Label_consulta"
        Me.Label_consulta.Size = New System.Drawing.Size(55, 15)
        Me.Label_consulta.TabIndex = 35
        Me.Label_consulta.Text = "Consulta"
        '
        'CheckBox_utilizar
        '
        Me.CheckBox_utilizar.AutoSize = True
        Me.CheckBox_utilizar.Location = New System.Drawing.Point(345, 69)
        Me.CheckBox_utilizar.Name = "CheckBox_utilizar"
        Me.CheckBox_utilizar.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_utilizar.TabIndex = 34
        Me.CheckBox_utilizar.UseMnemonic = False
        Me.CheckBox_utilizar.UseVisualStyleBackColor = True
        '
        'Label_utilizar
        '
        Me.Label_utilizar.AutoSize = True
        Me.Label_utilizar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_utilizar.ForeColor = System.Drawing.Color.Black
        Me.Label_utilizar.Location = New System.Drawing.Point(299, 66)
        Me.Label_utilizar.Name = "Label_utilizar"
        Me.Label_utilizar.Size = New System.Drawing.Size(45, 15)
        Me.Label_utilizar.TabIndex = 33
        Me.Label_utilizar.Text = "Utilizar"
        '
        'CheckBox_mayus
        '
        Me.CheckBox_mayus.AutoSize = True
        Me.CheckBox_mayus.Location = New System.Drawing.Point(282, 69)
        Me.CheckBox_mayus.Name = "CheckBox_mayus"
        Me.CheckBox_mayus.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_mayus.TabIndex = 32
        Me.CheckBox_mayus.UseVisualStyleBackColor = True
        '
        'Label_mayus
        '
        Me.Label_mayus.AutoSize = True
        Me.Label_mayus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_mayus.ForeColor = System.Drawing.Color.Black
        Me.Label_mayus.Location = New System.Drawing.Point(214, 66)
        Me.Label_mayus.Name = "Label_mayus"
        Me.Label_mayus.Size = New System.Drawing.Size(66, 15)
        Me.Label_mayus.TabIndex = 31
        Me.Label_mayus.Text = "Mayúscula"
        '
        'TextBox_origen
        '
        Me.TextBox_origen.AcceptsTab = True
        Me.TextBox_origen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_origen.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox_origen.Location = New System.Drawing.Point(137, 96)
        Me.TextBox_origen.MaxLength = 190
        Me.TextBox_origen.Name = "TextBox_origen"
        Me.TextBox_origen.Size = New System.Drawing.Size(216, 21)
        Me.TextBox_origen.TabIndex = 29
        '
        'Label_Origen
        '
        Me.Label_Origen.AutoSize = True
        Me.Label_Origen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Origen.ForeColor = System.Drawing.Color.Black
        Me.Label_Origen.Location = New System.Drawing.Point(9, 98)
        Me.Label_Origen.Name = "Label_Origen"
        Me.Label_Origen.Size = New System.Drawing.Size(44, 15)
        Me.Label_Origen.TabIndex = 28
        Me.Label_Origen.Text = "Origen"
        '
        'ComboBox_Atributo
        '
        Me.ComboBox_Atributo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_Atributo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox_Atributo.FormattingEnabled = True
        Me.ComboBox_Atributo.ItemHeight = 15
        Me.ComboBox_Atributo.Items.AddRange(New Object() {"PM", "SWRM"})
        Me.ComboBox_Atributo.Location = New System.Drawing.Point(137, 128)
        Me.ComboBox_Atributo.Margin = New System.Windows.Forms.Padding(1)
        Me.ComboBox_Atributo.Name = "ComboBox_Atributo"
        Me.ComboBox_Atributo.Size = New System.Drawing.Size(90, 23)
        Me.ComboBox_Atributo.TabIndex = 27
        '
        'Label_atributo
        '
        Me.Label_atributo.AutoSize = True
        Me.Label_atributo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_atributo.ForeColor = System.Drawing.Color.Black
        Me.Label_atributo.Location = New System.Drawing.Point(8, 130)
        Me.Label_atributo.Name = "Label_atributo"
        Me.Label_atributo.Size = New System.Drawing.Size(92, 15)
        Me.Label_atributo.TabIndex = 26
        Me.Label_atributo.Text = "Atributo Lectura"
        '
        'ComboBox_Control
        '
        Me.ComboBox_Control.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_Control.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox_Control.FormattingEnabled = True
        Me.ComboBox_Control.ItemHeight = 15
        Me.ComboBox_Control.Items.AddRange(New Object() {"TextBox", "ComboBox", "ListBox", "File", "Imagen", "Boolean"})
        Me.ComboBox_Control.Location = New System.Drawing.Point(137, 64)
        Me.ComboBox_Control.Margin = New System.Windows.Forms.Padding(1)
        Me.ComboBox_Control.Name = "ComboBox_Control"
        Me.ComboBox_Control.Size = New System.Drawing.Size(68, 23)
        Me.ComboBox_Control.TabIndex = 25
        '
        'TextBox_Encabeza
        '
        Me.TextBox_Encabeza.AcceptsTab = True
        Me.TextBox_Encabeza.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Encabeza.Location = New System.Drawing.Point(137, 31)
        Me.TextBox_Encabeza.MaxLength = 25
        Me.TextBox_Encabeza.Name = "TextBox_Encabeza"
        Me.TextBox_Encabeza.Size = New System.Drawing.Size(226, 21)
        Me.TextBox_Encabeza.TabIndex = 24
        '
        'Label_tipo
        '
        Me.Label_tipo.AutoSize = True
        Me.Label_tipo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_tipo.ForeColor = System.Drawing.Color.Black
        Me.Label_tipo.Location = New System.Drawing.Point(8, 65)
        Me.Label_tipo.Name = "Label_tipo"
        Me.Label_tipo.Size = New System.Drawing.Size(90, 15)
        Me.Label_tipo.TabIndex = 23
        Me.Label_tipo.Text = "Tipo de Control"
        '
        'Label_encabeza
        '
        Me.Label_encabeza.AutoSize = True
        Me.Label_encabeza.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_encabeza.ForeColor = System.Drawing.Color.Black
        Me.Label_encabeza.Location = New System.Drawing.Point(8, 31)
        Me.Label_encabeza.Name = "Label_encabeza"
        Me.Label_encabeza.Size = New System.Drawing.Size(76, 15)
        Me.Label_encabeza.TabIndex = 22
        Me.Label_encabeza.Text = "Encabezado"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox1.Controls.Add(Me.Textbox_indice)
        Me.GroupBox1.Controls.Add(Me.CheckBox_clave)
        Me.GroupBox1.Controls.Add(Me.PictureBox4)
        Me.GroupBox1.Controls.Add(Me.CheckBox_redondear)
        Me.GroupBox1.Controls.Add(Me.Label_redondear)
        Me.GroupBox1.Controls.Add(Me.TextBox_decimal)
        Me.GroupBox1.Controls.Add(Me.ComboBox_format)
        Me.GroupBox1.Controls.Add(Me.TextBox_longuitud)
        Me.GroupBox1.Controls.Add(Me.TextBox_campo)
        Me.GroupBox1.Controls.Add(Me.Label_decimal)
        Me.GroupBox1.Controls.Add(Me.Label_format)
        Me.GroupBox1.Controls.Add(Me.Label_long)
        Me.GroupBox1.Controls.Add(Me.Label_campo)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GroupBox1.Location = New System.Drawing.Point(241, 259)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(450, 198)
        Me.GroupBox1.TabIndex = 45
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "    Atributos de los Campos   "
        '
        'Textbox_indice
        '
        Me.Textbox_indice.Location = New System.Drawing.Point(638, 35)
        Me.Textbox_indice.MaxLength = 1
        Me.Textbox_indice.Name = "Textbox_indice"
        Me.Textbox_indice.Size = New System.Drawing.Size(16, 21)
        Me.Textbox_indice.TabIndex = 44
        '
        'CheckBox_clave
        '
        Me.CheckBox_clave.AutoSize = True
        Me.CheckBox_clave.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_clave.Location = New System.Drawing.Point(388, 34)
        Me.CheckBox_clave.Name = "CheckBox_clave"
        Me.CheckBox_clave.Size = New System.Drawing.Size(59, 17)
        Me.CheckBox_clave.TabIndex = 41
        Me.CheckBox_clave.Text = "Clave"
        Me.CheckBox_clave.UseVisualStyleBackColor = True
        '
        'PictureBox4
        '
        Me.PictureBox4.BackgroundImage = CType(resources.GetObject("PictureBox4.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox4.Location = New System.Drawing.Point(66, 32)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(18, 16)
        Me.PictureBox4.TabIndex = 12
        Me.PictureBox4.TabStop = False
        '
        'CheckBox_redondear
        '
        Me.CheckBox_redondear.AutoSize = True
        Me.CheckBox_redondear.Location = New System.Drawing.Point(137, 164)
        Me.CheckBox_redondear.Name = "CheckBox_redondear"
        Me.CheckBox_redondear.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_redondear.TabIndex = 9
        Me.CheckBox_redondear.UseVisualStyleBackColor = True
        '
        'Label_redondear
        '
        Me.Label_redondear.AutoSize = True
        Me.Label_redondear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_redondear.ForeColor = System.Drawing.Color.Black
        Me.Label_redondear.Location = New System.Drawing.Point(8, 159)
        Me.Label_redondear.Name = "Label_redondear"
        Me.Label_redondear.Size = New System.Drawing.Size(69, 15)
        Me.Label_redondear.TabIndex = 8
        Me.Label_redondear.Text = "Redondear"
        '
        'TextBox_decimal
        '
        Me.TextBox_decimal.AcceptsTab = True
        Me.TextBox_decimal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_decimal.Location = New System.Drawing.Point(137, 128)
        Me.TextBox_decimal.Name = "TextBox_decimal"
        Me.TextBox_decimal.Size = New System.Drawing.Size(56, 21)
        Me.TextBox_decimal.TabIndex = 7
        '
        'ComboBox_format
        '
        Me.ComboBox_format.BackColor = System.Drawing.Color.White
        Me.ComboBox_format.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_format.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox_format.FormattingEnabled = True
        Me.ComboBox_format.ItemHeight = 15
        Me.ComboBox_format.Items.AddRange(New Object() {"NUME", "CHAR", "MEMO", "DATE", "BYTE"})
        Me.ComboBox_format.Location = New System.Drawing.Point(137, 93)
        Me.ComboBox_format.Margin = New System.Windows.Forms.Padding(1)
        Me.ComboBox_format.Name = "ComboBox_format"
        Me.ComboBox_format.Size = New System.Drawing.Size(85, 23)
        Me.ComboBox_format.TabIndex = 5
        '
        'TextBox_longuitud
        '
        Me.TextBox_longuitud.AcceptsTab = True
        Me.TextBox_longuitud.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_longuitud.Location = New System.Drawing.Point(137, 60)
        Me.TextBox_longuitud.Name = "TextBox_longuitud"
        Me.TextBox_longuitud.Size = New System.Drawing.Size(56, 21)
        Me.TextBox_longuitud.TabIndex = 3
        '
        'TextBox_campo
        '
        Me.TextBox_campo.AcceptsTab = True
        Me.TextBox_campo.BackColor = System.Drawing.Color.White
        Me.TextBox_campo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_campo.Location = New System.Drawing.Point(137, 32)
        Me.TextBox_campo.MaxLength = 50
        Me.TextBox_campo.Name = "TextBox_campo"
        Me.TextBox_campo.ReadOnly = True
        Me.TextBox_campo.Size = New System.Drawing.Size(247, 21)
        Me.TextBox_campo.TabIndex = 2
        '
        'Label_decimal
        '
        Me.Label_decimal.AutoSize = True
        Me.Label_decimal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_decimal.ForeColor = System.Drawing.Color.Black
        Me.Label_decimal.Location = New System.Drawing.Point(8, 128)
        Me.Label_decimal.Name = "Label_decimal"
        Me.Label_decimal.Size = New System.Drawing.Size(66, 15)
        Me.Label_decimal.TabIndex = 6
        Me.Label_decimal.Text = "Decimales"
        '
        'Label_format
        '
        Me.Label_format.AutoSize = True
        Me.Label_format.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_format.ForeColor = System.Drawing.Color.Black
        Me.Label_format.Location = New System.Drawing.Point(8, 94)
        Me.Label_format.Name = "Label_format"
        Me.Label_format.Size = New System.Drawing.Size(53, 15)
        Me.Label_format.TabIndex = 4
        Me.Label_format.Text = "Formato"
        '
        'Label_long
        '
        Me.Label_long.AutoSize = True
        Me.Label_long.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_long.ForeColor = System.Drawing.Color.Black
        Me.Label_long.Location = New System.Drawing.Point(8, 61)
        Me.Label_long.Name = "Label_long"
        Me.Label_long.Size = New System.Drawing.Size(62, 15)
        Me.Label_long.TabIndex = 1
        Me.Label_long.Text = "Longuitud"
        '
        'Label_campo
        '
        Me.Label_campo.AutoSize = True
        Me.Label_campo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_campo.ForeColor = System.Drawing.Color.Black
        Me.Label_campo.Location = New System.Drawing.Point(8, 32)
        Me.Label_campo.Name = "Label_campo"
        Me.Label_campo.Size = New System.Drawing.Size(47, 15)
        Me.Label_campo.TabIndex = 0
        Me.Label_campo.Text = "Campo"
        '
        'Label_nametabla
        '
        Me.Label_nametabla.AutoSize = True
        Me.Label_nametabla.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_nametabla.ForeColor = System.Drawing.Color.Navy
        Me.Label_nametabla.Location = New System.Drawing.Point(10, 10)
        Me.Label_nametabla.Name = "Label_nametabla"
        Me.Label_nametabla.Size = New System.Drawing.Size(110, 15)
        Me.Label_nametabla.TabIndex = 43
        Me.Label_nametabla.Text = "nombre de la tabla"
        '
        'DataGridCampos
        '
        Me.DataGridCampos.AllowUserToAddRows = False
        Me.DataGridCampos.AllowUserToDeleteRows = False
        Me.DataGridCampos.AllowUserToResizeColumns = False
        Me.DataGridCampos.AllowUserToResizeRows = False
        Me.DataGridCampos.BackgroundColor = System.Drawing.Color.White
        Me.DataGridCampos.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.InactiveCaptionText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridCampos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridCampos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.GradientActiveCaption
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridCampos.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridCampos.EnableHeadersVisualStyles = False
        Me.DataGridCampos.Location = New System.Drawing.Point(7, 28)
        Me.DataGridCampos.MultiSelect = False
        Me.DataGridCampos.Name = "DataGridCampos"
        Me.DataGridCampos.ReadOnly = True
        Me.DataGridCampos.RowHeadersVisible = False
        Me.DataGridCampos.RowHeadersWidth = 10
        Me.DataGridCampos.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DataGridCampos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridCampos.ShowCellErrors = False
        Me.DataGridCampos.ShowCellToolTips = False
        Me.DataGridCampos.ShowEditingIcon = False
        Me.DataGridCampos.ShowRowErrors = False
        Me.DataGridCampos.Size = New System.Drawing.Size(224, 536)
        Me.DataGridCampos.TabIndex = 47
        '
        'Tab_infodatacon
        '
        Me.Tab_infodatacon.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Tab_infodatacon.Controls.Add(Me.GroupBox3)
        Me.Tab_infodatacon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tab_infodatacon.ImageIndex = 7
        Me.Tab_infodatacon.Location = New System.Drawing.Point(4, 29)
        Me.Tab_infodatacon.Name = "Tab_infodatacon"
        Me.Tab_infodatacon.Size = New System.Drawing.Size(895, 503)
        Me.Tab_infodatacon.TabIndex = 3
        Me.Tab_infodatacon.Text = "Tipo de Conexión a la BBDD"
        Me.Tab_infodatacon.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.TextBox_ubica)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.Label_Conorigen)
        Me.GroupBox3.Controls.Add(Me.ComboBox_conname)
        Me.GroupBox3.Controls.Add(Me.Label_nametabla2)
        Me.GroupBox3.Controls.Add(Me.TextBox_Conorigen)
        Me.GroupBox3.Controls.Add(Me.Label_conname)
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GroupBox3.Location = New System.Drawing.Point(16, 21)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(606, 278)
        Me.GroupBox3.TabIndex = 56
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Atributos de Conexión "
        '
        'TextBox_ubica
        '
        Me.TextBox_ubica.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_ubica.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox_ubica.Location = New System.Drawing.Point(21, 123)
        Me.TextBox_ubica.Multiline = True
        Me.TextBox_ubica.Name = "TextBox_ubica"
        Me.TextBox_ubica.Size = New System.Drawing.Size(543, 121)
        Me.TextBox_ubica.TabIndex = 54
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(20, 102)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(69, 16)
        Me.Label19.TabIndex = 55
        Me.Label19.Text = "Ubicación"
        '
        'Label_Conorigen
        '
        Me.Label_Conorigen.AutoSize = True
        Me.Label_Conorigen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Conorigen.Location = New System.Drawing.Point(20, 69)
        Me.Label_Conorigen.Name = "Label_Conorigen"
        Me.Label_Conorigen.Size = New System.Drawing.Size(101, 16)
        Me.Label_Conorigen.TabIndex = 49
        Me.Label_Conorigen.Text = "String Conexión"
        '
        'ComboBox_conname
        '
        Me.ComboBox_conname.BackColor = System.Drawing.Color.White
        Me.ComboBox_conname.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_conname.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox_conname.FormattingEnabled = True
        Me.ComboBox_conname.ItemHeight = 15
        Me.ComboBox_conname.Items.AddRange(New Object() {"FOXPRO", "ACCESS", "SQL35COMP", "SQLCLIENT", "ORACLE", "DB2"})
        Me.ComboBox_conname.Location = New System.Drawing.Point(166, 33)
        Me.ComboBox_conname.Margin = New System.Windows.Forms.Padding(1)
        Me.ComboBox_conname.Name = "ComboBox_conname"
        Me.ComboBox_conname.Size = New System.Drawing.Size(155, 23)
        Me.ComboBox_conname.TabIndex = 48
        '
        'Label_nametabla2
        '
        Me.Label_nametabla2.AutoSize = True
        Me.Label_nametabla2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_nametabla2.ForeColor = System.Drawing.Color.Navy
        Me.Label_nametabla2.Location = New System.Drawing.Point(157, -2)
        Me.Label_nametabla2.Name = "Label_nametabla2"
        Me.Label_nametabla2.Size = New System.Drawing.Size(128, 15)
        Me.Label_nametabla2.TabIndex = 47
        Me.Label_nametabla2.Text = "nombre de la tabla"
        Me.Label_nametabla2.Visible = False
        '
        'TextBox_Conorigen
        '
        Me.TextBox_Conorigen.AcceptsTab = True
        Me.TextBox_Conorigen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Conorigen.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox_Conorigen.Location = New System.Drawing.Point(166, 69)
        Me.TextBox_Conorigen.MaxLength = 50
        Me.TextBox_Conorigen.Name = "TextBox_Conorigen"
        Me.TextBox_Conorigen.Size = New System.Drawing.Size(398, 21)
        Me.TextBox_Conorigen.TabIndex = 49
        '
        'Label_conname
        '
        Me.Label_conname.AutoSize = True
        Me.Label_conname.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_conname.Location = New System.Drawing.Point(19, 33)
        Me.Label_conname.Name = "Label_conname"
        Me.Label_conname.Size = New System.Drawing.Size(96, 16)
        Me.Label_conname.TabIndex = 44
        Me.Label_conname.Text = "Base de datos"
        '
        'Tab_Related
        '
        Me.Tab_Related.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Tab_Related.Controls.Add(Me.GroupBox5)
        Me.Tab_Related.ImageIndex = 9
        Me.Tab_Related.Location = New System.Drawing.Point(4, 29)
        Me.Tab_Related.Name = "Tab_Related"
        Me.Tab_Related.Size = New System.Drawing.Size(895, 503)
        Me.Tab_Related.TabIndex = 5
        Me.Tab_Related.Text = "Relaciones Padre-Hijo(s)"
        Me.Tab_Related.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.TextBox_dicchijo)
        Me.GroupBox5.Controls.Add(Me.Label_related_dicchijo)
        Me.GroupBox5.Controls.Add(Me.TextBox_titulohijo)
        Me.GroupBox5.Controls.Add(Me.TextBox_clavehijo)
        Me.GroupBox5.Controls.Add(Me.TextBox_tablahijo)
        Me.GroupBox5.Controls.Add(Me.TextBox_clavepadre)
        Me.GroupBox5.Controls.Add(Me.Label_related_titulohijo)
        Me.GroupBox5.Controls.Add(Me.Label_related_Clavehijo)
        Me.GroupBox5.Controls.Add(Me.Label_Related_Tablahijo)
        Me.GroupBox5.Controls.Add(Me.Label_Related_clavePadre)
        Me.GroupBox5.Controls.Add(Me.Label_related_Tablapadre)
        Me.GroupBox5.Controls.Add(Me.ComboBox_related_procesos)
        Me.GroupBox5.Controls.Add(Me.TextBox_tablapadre)
        Me.GroupBox5.Controls.Add(Me.Label_Relate_proceso)
        Me.GroupBox5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GroupBox5.Location = New System.Drawing.Point(19, 21)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(598, 395)
        Me.GroupBox5.TabIndex = 57
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "  Relaciones Padre-Hijo(s)  "
        '
        'TextBox_dicchijo
        '
        Me.TextBox_dicchijo.AcceptsTab = True
        Me.TextBox_dicchijo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_dicchijo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_dicchijo.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox_dicchijo.Location = New System.Drawing.Point(157, 221)
        Me.TextBox_dicchijo.MaxLength = 50
        Me.TextBox_dicchijo.Name = "TextBox_dicchijo"
        Me.TextBox_dicchijo.Size = New System.Drawing.Size(383, 21)
        Me.TextBox_dicchijo.TabIndex = 64
        '
        'Label_related_dicchijo
        '
        Me.Label_related_dicchijo.AutoSize = True
        Me.Label_related_dicchijo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_related_dicchijo.Location = New System.Drawing.Point(27, 221)
        Me.Label_related_dicchijo.Name = "Label_related_dicchijo"
        Me.Label_related_dicchijo.Size = New System.Drawing.Size(76, 16)
        Me.Label_related_dicchijo.TabIndex = 63
        Me.Label_related_dicchijo.Text = "Diccionario"
        '
        'TextBox_titulohijo
        '
        Me.TextBox_titulohijo.AcceptsTab = True
        Me.TextBox_titulohijo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_titulohijo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_titulohijo.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox_titulohijo.Location = New System.Drawing.Point(157, 254)
        Me.TextBox_titulohijo.MaxLength = 50
        Me.TextBox_titulohijo.Name = "TextBox_titulohijo"
        Me.TextBox_titulohijo.Size = New System.Drawing.Size(383, 21)
        Me.TextBox_titulohijo.TabIndex = 62
        '
        'TextBox_clavehijo
        '
        Me.TextBox_clavehijo.AcceptsTab = True
        Me.TextBox_clavehijo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_clavehijo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_clavehijo.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox_clavehijo.Location = New System.Drawing.Point(157, 187)
        Me.TextBox_clavehijo.MaxLength = 50
        Me.TextBox_clavehijo.Name = "TextBox_clavehijo"
        Me.TextBox_clavehijo.Size = New System.Drawing.Size(383, 21)
        Me.TextBox_clavehijo.TabIndex = 61
        '
        'TextBox_tablahijo
        '
        Me.TextBox_tablahijo.AcceptsTab = True
        Me.TextBox_tablahijo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_tablahijo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_tablahijo.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox_tablahijo.Location = New System.Drawing.Point(157, 150)
        Me.TextBox_tablahijo.MaxLength = 50
        Me.TextBox_tablahijo.Name = "TextBox_tablahijo"
        Me.TextBox_tablahijo.Size = New System.Drawing.Size(383, 21)
        Me.TextBox_tablahijo.TabIndex = 60
        '
        'TextBox_clavepadre
        '
        Me.TextBox_clavepadre.AcceptsTab = True
        Me.TextBox_clavepadre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_clavepadre.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_clavepadre.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox_clavepadre.Location = New System.Drawing.Point(157, 117)
        Me.TextBox_clavepadre.MaxLength = 50
        Me.TextBox_clavepadre.Name = "TextBox_clavepadre"
        Me.TextBox_clavepadre.Size = New System.Drawing.Size(383, 21)
        Me.TextBox_clavepadre.TabIndex = 59
        '
        'Label_related_titulohijo
        '
        Me.Label_related_titulohijo.AutoSize = True
        Me.Label_related_titulohijo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_related_titulohijo.Location = New System.Drawing.Point(27, 254)
        Me.Label_related_titulohijo.Name = "Label_related_titulohijo"
        Me.Label_related_titulohijo.Size = New System.Drawing.Size(107, 16)
        Me.Label_related_titulohijo.TabIndex = 58
        Me.Label_related_titulohijo.Text = "Titulo Tabla Hijo"
        '
        'Label_related_Clavehijo
        '
        Me.Label_related_Clavehijo.AutoSize = True
        Me.Label_related_Clavehijo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_related_Clavehijo.Location = New System.Drawing.Point(27, 187)
        Me.Label_related_Clavehijo.Name = "Label_related_Clavehijo"
        Me.Label_related_Clavehijo.Size = New System.Drawing.Size(43, 16)
        Me.Label_related_Clavehijo.TabIndex = 57
        Me.Label_related_Clavehijo.Text = "Clave"
        '
        'Label_Related_Tablahijo
        '
        Me.Label_Related_Tablahijo.AutoSize = True
        Me.Label_Related_Tablahijo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Related_Tablahijo.Location = New System.Drawing.Point(27, 152)
        Me.Label_Related_Tablahijo.Name = "Label_Related_Tablahijo"
        Me.Label_Related_Tablahijo.Size = New System.Drawing.Size(71, 16)
        Me.Label_Related_Tablahijo.TabIndex = 56
        Me.Label_Related_Tablahijo.Text = "Tabla Hijo"
        '
        'Label_Related_clavePadre
        '
        Me.Label_Related_clavePadre.AutoSize = True
        Me.Label_Related_clavePadre.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Related_clavePadre.Location = New System.Drawing.Point(27, 117)
        Me.Label_Related_clavePadre.Name = "Label_Related_clavePadre"
        Me.Label_Related_clavePadre.Size = New System.Drawing.Size(43, 16)
        Me.Label_Related_clavePadre.TabIndex = 55
        Me.Label_Related_clavePadre.Text = "Clave"
        '
        'Label_related_Tablapadre
        '
        Me.Label_related_Tablapadre.AutoSize = True
        Me.Label_related_Tablapadre.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_related_Tablapadre.Location = New System.Drawing.Point(27, 84)
        Me.Label_related_Tablapadre.Name = "Label_related_Tablapadre"
        Me.Label_related_Tablapadre.Size = New System.Drawing.Size(84, 16)
        Me.Label_related_Tablapadre.TabIndex = 49
        Me.Label_related_Tablapadre.Text = "Tabla Padre"
        '
        'ComboBox_related_procesos
        '
        Me.ComboBox_related_procesos.BackColor = System.Drawing.Color.White
        Me.ComboBox_related_procesos.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_related_procesos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox_related_procesos.FormattingEnabled = True
        Me.ComboBox_related_procesos.ItemHeight = 15
        Me.ComboBox_related_procesos.Items.AddRange(New Object() {"FOXPRO", "ACCESS", "SQL35COMP", "SQLCLIENT", "ORACLE", "DB2"})
        Me.ComboBox_related_procesos.Location = New System.Drawing.Point(157, 48)
        Me.ComboBox_related_procesos.Margin = New System.Windows.Forms.Padding(1)
        Me.ComboBox_related_procesos.Name = "ComboBox_related_procesos"
        Me.ComboBox_related_procesos.Size = New System.Drawing.Size(383, 23)
        Me.ComboBox_related_procesos.TabIndex = 48
        '
        'TextBox_tablapadre
        '
        Me.TextBox_tablapadre.AcceptsTab = True
        Me.TextBox_tablapadre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_tablapadre.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_tablapadre.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox_tablapadre.Location = New System.Drawing.Point(157, 84)
        Me.TextBox_tablapadre.MaxLength = 50
        Me.TextBox_tablapadre.Name = "TextBox_tablapadre"
        Me.TextBox_tablapadre.Size = New System.Drawing.Size(383, 21)
        Me.TextBox_tablapadre.TabIndex = 49
        '
        'Label_Relate_proceso
        '
        Me.Label_Relate_proceso.AutoSize = True
        Me.Label_Relate_proceso.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Relate_proceso.Location = New System.Drawing.Point(27, 48)
        Me.Label_Relate_proceso.Name = "Label_Relate_proceso"
        Me.Label_Relate_proceso.Size = New System.Drawing.Size(120, 16)
        Me.Label_Relate_proceso.TabIndex = 44
        Me.Label_Relate_proceso.Text = "Proceso Asociado"
        '
        'Tab_MenuTreev
        '
        Me.Tab_MenuTreev.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Tab_MenuTreev.Controls.Add(Me.GroupBox4)
        Me.Tab_MenuTreev.ForeColor = System.Drawing.Color.Black
        Me.Tab_MenuTreev.ImageIndex = 2
        Me.Tab_MenuTreev.Location = New System.Drawing.Point(4, 29)
        Me.Tab_MenuTreev.Name = "Tab_MenuTreev"
        Me.Tab_MenuTreev.Size = New System.Drawing.Size(895, 503)
        Me.Tab_MenuTreev.TabIndex = 4
        Me.Tab_MenuTreev.Text = "Configuración menu arbol"
        Me.Tab_MenuTreev.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.ComboBox_Keyitem)
        Me.GroupBox4.Controls.Add(Me.Label_keyitem)
        Me.GroupBox4.Controls.Add(Me.ComboBox_Parentitem)
        Me.GroupBox4.Controls.Add(Me.Label_parentitem)
        Me.GroupBox4.Controls.Add(Me.Label_Textoitem)
        Me.GroupBox4.Controls.Add(Me.TextBox_Textoitem)
        Me.GroupBox4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GroupBox4.Location = New System.Drawing.Point(21, 24)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(489, 188)
        Me.GroupBox4.TabIndex = 60
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Menu Arbol"
        '
        'ComboBox_Keyitem
        '
        Me.ComboBox_Keyitem.BackColor = System.Drawing.Color.White
        Me.ComboBox_Keyitem.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_Keyitem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox_Keyitem.FormattingEnabled = True
        Me.ComboBox_Keyitem.ItemHeight = 15
        Me.ComboBox_Keyitem.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.ComboBox_Keyitem.Location = New System.Drawing.Point(151, 33)
        Me.ComboBox_Keyitem.Margin = New System.Windows.Forms.Padding(1)
        Me.ComboBox_Keyitem.Name = "ComboBox_Keyitem"
        Me.ComboBox_Keyitem.Size = New System.Drawing.Size(44, 23)
        Me.ComboBox_Keyitem.TabIndex = 50
        '
        'Label_keyitem
        '
        Me.Label_keyitem.AutoSize = True
        Me.Label_keyitem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_keyitem.Location = New System.Drawing.Point(22, 33)
        Me.Label_keyitem.Name = "Label_keyitem"
        Me.Label_keyitem.Size = New System.Drawing.Size(79, 16)
        Me.Label_keyitem.TabIndex = 56
        Me.Label_keyitem.Text = "Nivel Padre"
        '
        'ComboBox_Parentitem
        '
        Me.ComboBox_Parentitem.BackColor = System.Drawing.Color.White
        Me.ComboBox_Parentitem.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_Parentitem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox_Parentitem.FormattingEnabled = True
        Me.ComboBox_Parentitem.ItemHeight = 15
        Me.ComboBox_Parentitem.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20"})
        Me.ComboBox_Parentitem.Location = New System.Drawing.Point(151, 70)
        Me.ComboBox_Parentitem.Margin = New System.Windows.Forms.Padding(1)
        Me.ComboBox_Parentitem.Name = "ComboBox_Parentitem"
        Me.ComboBox_Parentitem.Size = New System.Drawing.Size(44, 23)
        Me.ComboBox_Parentitem.TabIndex = 55
        '
        'Label_parentitem
        '
        Me.Label_parentitem.AutoSize = True
        Me.Label_parentitem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_parentitem.Location = New System.Drawing.Point(22, 70)
        Me.Label_parentitem.Name = "Label_parentitem"
        Me.Label_parentitem.Size = New System.Drawing.Size(73, 16)
        Me.Label_parentitem.TabIndex = 54
        Me.Label_parentitem.Text = "Nivel Hijos"
        '
        'Label_Textoitem
        '
        Me.Label_Textoitem.AutoSize = True
        Me.Label_Textoitem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Textoitem.Location = New System.Drawing.Point(22, 105)
        Me.Label_Textoitem.Name = "Label_Textoitem"
        Me.Label_Textoitem.Size = New System.Drawing.Size(92, 16)
        Me.Label_Textoitem.TabIndex = 51
        Me.Label_Textoitem.Text = "Texto del Item"
        '
        'TextBox_Textoitem
        '
        Me.TextBox_Textoitem.AcceptsTab = True
        Me.TextBox_Textoitem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Textoitem.Location = New System.Drawing.Point(151, 105)
        Me.TextBox_Textoitem.MaxLength = 50
        Me.TextBox_Textoitem.Name = "TextBox_Textoitem"
        Me.TextBox_Textoitem.Size = New System.Drawing.Size(269, 21)
        Me.TextBox_Textoitem.TabIndex = 57
        '
        'DataGrid2
        '
        Me.DataGrid2.AllowUserToAddRows = False
        Me.DataGrid2.AllowUserToDeleteRows = False
        Me.DataGrid2.AllowUserToOrderColumns = True
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DataGrid2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle10
        Me.DataGrid2.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.DataGrid2.Dock = System.Windows.Forms.DockStyle.Top
        Me.DataGrid2.Location = New System.Drawing.Point(0, 0)
        Me.DataGrid2.Name = "DataGrid2"
        Me.DataGrid2.ReadOnly = True
        Me.DataGrid2.RowHeadersWidth = 15
        Me.DataGrid2.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGrid2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGrid2.ShowEditingIcon = False
        Me.DataGrid2.Size = New System.Drawing.Size(986, 525)
        Me.DataGrid2.TabIndex = 9
        Me.DataGrid2.Visible = False
        '
        'TreeView1
        '
        Me.TreeView1.BackColor = System.Drawing.Color.White
        Me.TreeView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeView1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeView1.FullRowSelect = True
        Me.TreeView1.ImageIndex = 0
        Me.TreeView1.ImageList = Me.ImageList1
        Me.TreeView1.Location = New System.Drawing.Point(3, 60)
        Me.TreeView1.Margin = New System.Windows.Forms.Padding(3, 8, 3, 3)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.SelectedImageIndex = 1
        Me.TreeView1.ShowLines = False
        Me.TreeView1.Size = New System.Drawing.Size(292, 538)
        Me.TreeView1.TabIndex = 42
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "MsAccess (*.mdb  *.ldb  *.accdb) |*.mdb;*.ldb;*.accdb|Excel (*.xls *.xlsx *.xlsb  *" & _
            ".xlsm) |*.xl*;|Foxpro (*.dbf *.dbc) |*.dbf;*.dbc| SQL (*.mdf *.sdf )|*.sdf;*.mdf|" & _
            " Todos (*.*)|*.*"
        Me.OpenFileDialog1.Title = "Seleccione una Tabla para Importar"
        '
        'Textobarratop
        '
        Me.Textobarratop.AutoSize = False
        Me.Textobarratop.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Textobarratop.GripMargin = New System.Windows.Forms.Padding(0)
        Me.Textobarratop.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.Reposi_Colapse, Me.Reposi_Expande, Me.Boton_Salir, Me.Boton_regresar, Me.ToolStripSeparator4, Me.Boton_Importar, Me.Boton_Save, Me.Boton_Del, Me.ToolStripSeparator3, Me.Boton_primero, Me.Boton_Antes, Me.Boton_next, Me.Boton_ultimo, Me.ToolStripSeparator5, Me.Boton_Dic, Me.ToolStripSeparator14, Me.Proceso_Activo})
        Me.Textobarratop.Location = New System.Drawing.Point(0, 24)
        Me.Textobarratop.Name = "Textobarratop"
        Me.Textobarratop.Size = New System.Drawing.Size(1256, 35)
        Me.Textobarratop.TabIndex = 43
        Me.Textobarratop.Text = "ToolStrip3"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ToolStripLabel1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(35, 32)
        Me.ToolStripLabel1.Text = " Selec"
        Me.ToolStripLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Reposi_Colapse
        '
        Me.Reposi_Colapse.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Reposi_Colapse.Image = CType(resources.GetObject("Reposi_Colapse.Image"), System.Drawing.Image)
        Me.Reposi_Colapse.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Reposi_Colapse.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Reposi_Colapse.Margin = New System.Windows.Forms.Padding(1, 1, 0, 2)
        Me.Reposi_Colapse.Name = "Reposi_Colapse"
        Me.Reposi_Colapse.Size = New System.Drawing.Size(23, 32)
        Me.Reposi_Colapse.Text = "Colapse"
        '
        'Reposi_Expande
        '
        Me.Reposi_Expande.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Reposi_Expande.Image = CType(resources.GetObject("Reposi_Expande.Image"), System.Drawing.Image)
        Me.Reposi_Expande.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Reposi_Expande.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Reposi_Expande.Margin = New System.Windows.Forms.Padding(3, 1, 0, 2)
        Me.Reposi_Expande.Name = "Reposi_Expande"
        Me.Reposi_Expande.Size = New System.Drawing.Size(23, 32)
        Me.Reposi_Expande.Text = "Expand"
        '
        'Boton_Salir
        '
        Me.Boton_Salir.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Boton_Salir.Image = CType(resources.GetObject("Boton_Salir.Image"), System.Drawing.Image)
        Me.Boton_Salir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Boton_Salir.Margin = New System.Windows.Forms.Padding(0, 1, 15, 2)
        Me.Boton_Salir.Name = "Boton_Salir"
        Me.Boton_Salir.Size = New System.Drawing.Size(49, 32)
        Me.Boton_Salir.Text = "Salir"
        '
        'Boton_regresar
        '
        Me.Boton_regresar.Enabled = False
        Me.Boton_regresar.Image = CType(resources.GetObject("Boton_regresar.Image"), System.Drawing.Image)
        Me.Boton_regresar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Boton_regresar.Margin = New System.Windows.Forms.Padding(16, 1, 0, 2)
        Me.Boton_regresar.Name = "Boton_regresar"
        Me.Boton_regresar.Size = New System.Drawing.Size(54, 32)
        Me.Boton_regresar.Text = "Atrás"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 35)
        '
        'Boton_Importar
        '
        Me.Boton_Importar.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Boton_Importar.Image = CType(resources.GetObject("Boton_Importar.Image"), System.Drawing.Image)
        Me.Boton_Importar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Boton_Importar.Margin = New System.Windows.Forms.Padding(5, 1, 0, 2)
        Me.Boton_Importar.Name = "Boton_Importar"
        Me.Boton_Importar.Size = New System.Drawing.Size(71, 32)
        Me.Boton_Importar.Text = "Importar"
        Me.Boton_Importar.ToolTipText = "Explorar Unidades para Buscar Base de Datos"
        '
        'Boton_Save
        '
        Me.Boton_Save.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Boton_Save.Enabled = False
        Me.Boton_Save.Image = CType(resources.GetObject("Boton_Save.Image"), System.Drawing.Image)
        Me.Boton_Save.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Boton_Save.Margin = New System.Windows.Forms.Padding(5, 1, 0, 2)
        Me.Boton_Save.Name = "Boton_Save"
        Me.Boton_Save.Size = New System.Drawing.Size(23, 32)
        Me.Boton_Save.Text = "Guardar"
        '
        'Boton_Del
        '
        Me.Boton_Del.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Boton_Del.Enabled = False
        Me.Boton_Del.Image = CType(resources.GetObject("Boton_Del.Image"), System.Drawing.Image)
        Me.Boton_Del.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Boton_Del.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Boton_Del.Margin = New System.Windows.Forms.Padding(3, 1, 0, 2)
        Me.Boton_Del.Name = "Boton_Del"
        Me.Boton_Del.Size = New System.Drawing.Size(23, 32)
        Me.Boton_Del.Text = "Eliminar"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 35)
        '
        'Boton_primero
        '
        Me.Boton_primero.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Boton_primero.Enabled = False
        Me.Boton_primero.Image = CType(resources.GetObject("Boton_primero.Image"), System.Drawing.Image)
        Me.Boton_primero.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Boton_primero.Name = "Boton_primero"
        Me.Boton_primero.Size = New System.Drawing.Size(27, 32)
        Me.Boton_primero.Text = "<<"
        '
        'Boton_Antes
        '
        Me.Boton_Antes.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Boton_Antes.Enabled = False
        Me.Boton_Antes.Image = CType(resources.GetObject("Boton_Antes.Image"), System.Drawing.Image)
        Me.Boton_Antes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Boton_Antes.Name = "Boton_Antes"
        Me.Boton_Antes.Size = New System.Drawing.Size(23, 32)
        Me.Boton_Antes.Text = "ToolStripButton1"
        '
        'Boton_next
        '
        Me.Boton_next.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Boton_next.Enabled = False
        Me.Boton_next.Image = CType(resources.GetObject("Boton_next.Image"), System.Drawing.Image)
        Me.Boton_next.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Boton_next.Name = "Boton_next"
        Me.Boton_next.Size = New System.Drawing.Size(23, 32)
        Me.Boton_next.Text = "ToolStripButton1"
        '
        'Boton_ultimo
        '
        Me.Boton_ultimo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Boton_ultimo.Enabled = False
        Me.Boton_ultimo.Image = CType(resources.GetObject("Boton_ultimo.Image"), System.Drawing.Image)
        Me.Boton_ultimo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Boton_ultimo.Name = "Boton_ultimo"
        Me.Boton_ultimo.Size = New System.Drawing.Size(27, 32)
        Me.Boton_ultimo.Text = ">>"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 35)
        '
        'Boton_Dic
        '
        Me.Boton_Dic.Enabled = False
        Me.Boton_Dic.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Boton_Dic.Image = CType(resources.GetObject("Boton_Dic.Image"), System.Drawing.Image)
        Me.Boton_Dic.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Boton_Dic.Margin = New System.Windows.Forms.Padding(2, 1, 0, 2)
        Me.Boton_Dic.Name = "Boton_Dic"
        Me.Boton_Dic.Size = New System.Drawing.Size(85, 32)
        Me.Boton_Dic.Text = "Diccionario"
        Me.Boton_Dic.ToolTipText = "Probar una nueva cadena de Conexión"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 35)
        '
        'Proceso_Activo
        '
        Me.Proceso_Activo.BackColor = System.Drawing.Color.Transparent
        Me.Proceso_Activo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Proceso_Activo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Proceso_Activo.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Proceso_Activo.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Proceso_Activo.Margin = New System.Windows.Forms.Padding(10, 1, 4, 2)
        Me.Proceso_Activo.Name = "Proceso_Activo"
        Me.Proceso_Activo.Size = New System.Drawing.Size(60, 32)
        Me.Proceso_Activo.Text = "Clientes"
        Me.Proceso_Activo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Proceso_Activo.Visible = False
        '
        'ComboBox_TipoMenu
        '
        Me.ComboBox_TipoMenu.FormattingEnabled = True
        Me.ComboBox_TipoMenu.ItemHeight = 16
        Me.ComboBox_TipoMenu.Items.AddRange(New Object() {"Procesos", "Tablas Libres", "General", "Administrador Sistema", "No Incluir en el Menu"})
        Me.ComboBox_TipoMenu.Location = New System.Drawing.Point(765, 227)
        Me.ComboBox_TipoMenu.Name = "ComboBox_TipoMenu"
        Me.ComboBox_TipoMenu.Size = New System.Drawing.Size(174, 100)
        Me.ComboBox_TipoMenu.TabIndex = 22
        Me.ComboBox_TipoMenu.Visible = False
        '
        'FormSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1256, 739)
        Me.Controls.Add(Me.Panel_Trabajo)
        Me.Controls.Add(Me.Textobarratop)
        Me.Controls.Add(Me.TreeView1)
        Me.Controls.Add(Me.TextoConf_Barra)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "FormSetup"
        Me.Text = " DBM4  Wizard for Developers"
        Me.TopMost = True
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TextoConf_Barra.ResumeLayout(False)
        Me.TextoConf_Barra.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel_Trabajo.ResumeLayout(False)
        Me.TabControl_Importa.ResumeLayout(False)
        Me.TabPage_Importa.ResumeLayout(False)
        Me.TabPage_Importa.PerformLayout()
        Me.TituloTablas.ResumeLayout(False)
        Me.TituloTablas.PerformLayout()
        CType(Me.DataGrid_Estructura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid_Datos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl_Campos.ResumeLayout(False)
        Me.Tab_infocampos.ResumeLayout(False)
        Me.Tab_infocampos.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridCampos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_infodatacon.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Tab_Related.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.Tab_MenuTreev.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.DataGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Textobarratop.ResumeLayout(False)
        Me.Textobarratop.PerformLayout()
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

    Friend WithEvents TextoConf_Barra As System.Windows.Forms.StatusStrip
    Friend WithEvents ProgressBarSetup As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ArchivosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_ConfigurarProcesos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Importar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_Salir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label_SelectProviderCon As System.Windows.Forms.Label
    Friend WithEvents TituloVerTabla As System.Windows.Forms.Label
    Friend WithEvents Label_Textconect As System.Windows.Forms.Label
    Friend WithEvents Button_Explora As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Tab_infocampos As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox_NivelUser As System.Windows.Forms.ComboBox
    Friend WithEvents Label_acceso As System.Windows.Forms.Label
    Friend WithEvents CheckBox_consulta As System.Windows.Forms.CheckBox
    Friend WithEvents Label_consulta As System.Windows.Forms.Label
    Friend WithEvents CheckBox_utilizar As System.Windows.Forms.CheckBox
    Friend WithEvents Label_utilizar As System.Windows.Forms.Label
    Friend WithEvents CheckBox_mayus As System.Windows.Forms.CheckBox
    Friend WithEvents Label_mayus As System.Windows.Forms.Label
    Friend WithEvents TextBox_origen As System.Windows.Forms.TextBox
    Friend WithEvents Label_Origen As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Atributo As System.Windows.Forms.ComboBox
    Friend WithEvents Label_atributo As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Control As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox_Encabeza As System.Windows.Forms.TextBox
    Friend WithEvents Label_tipo As System.Windows.Forms.Label
    Friend WithEvents Label_encabeza As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox_redondear As System.Windows.Forms.CheckBox
    Friend WithEvents Label_redondear As System.Windows.Forms.Label
    Friend WithEvents TextBox_decimal As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox_format As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox_longuitud As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_campo As System.Windows.Forms.TextBox
    Friend WithEvents Label_decimal As System.Windows.Forms.Label
    Friend WithEvents Label_format As System.Windows.Forms.Label
    Friend WithEvents Label_long As System.Windows.Forms.Label
    Friend WithEvents Label_campo As System.Windows.Forms.Label
    Friend WithEvents Label_nametabla As System.Windows.Forms.Label
    Friend WithEvents Tab_infodatacon As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox_ubica As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label_Conorigen As System.Windows.Forms.Label
    Friend WithEvents ComboBox_conname As System.Windows.Forms.ComboBox
    Friend WithEvents Label_nametabla2 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Conorigen As System.Windows.Forms.TextBox
    Friend WithEvents Label_conname As System.Windows.Forms.Label
    Friend WithEvents Tab_Related As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox_dicchijo As System.Windows.Forms.TextBox
    Friend WithEvents Label_related_dicchijo As System.Windows.Forms.Label
    Friend WithEvents TextBox_titulohijo As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_clavehijo As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_tablahijo As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_clavepadre As System.Windows.Forms.TextBox
    Friend WithEvents Label_related_titulohijo As System.Windows.Forms.Label
    Friend WithEvents Label_related_Clavehijo As System.Windows.Forms.Label
    Friend WithEvents Label_Related_Tablahijo As System.Windows.Forms.Label
    Friend WithEvents Label_Related_clavePadre As System.Windows.Forms.Label
    Friend WithEvents Label_related_Tablapadre As System.Windows.Forms.Label
    Friend WithEvents ComboBox_related_procesos As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox_tablapadre As System.Windows.Forms.TextBox
    Friend WithEvents Label_Relate_proceso As System.Windows.Forms.Label
    Friend WithEvents Tab_MenuTreev As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox_Keyitem As System.Windows.Forms.ComboBox
    Friend WithEvents Label_keyitem As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Parentitem As System.Windows.Forms.ComboBox
    Friend WithEvents Label_parentitem As System.Windows.Forms.Label
    Friend WithEvents Label_Textoitem As System.Windows.Forms.Label
    Friend WithEvents TextBox_Textoitem As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Textobarratop As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
End Class
