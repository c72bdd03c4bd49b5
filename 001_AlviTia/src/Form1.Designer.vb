<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Menutop As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintPreviewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UndoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomizeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IndexToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SearchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Barrainferior As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Treev1 As System.Windows.Forms.TreeView
    Friend WithEvents NewToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents OpenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrintToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PasteToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents FileToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintPreviewToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UndoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CutToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectAllToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomizeToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContentsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IndexToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SearchToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Nuevo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Abrir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_Guardar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_Vistaprev As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_Salir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Herra As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Asiste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Opt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Ayuda As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ayudaMenuop1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AyudaMenuop2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CustomersBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents NewToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents OpenToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrintToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CutToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents CopyToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PasteToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGridView
    Friend WithEvents toolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Nuevo As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator24 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Abrir As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator25 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrintToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator26 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Maximizar As System.Windows.Forms.ToolStripButton
    Friend WithEvents Textobarrainferior As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ComboMenu As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents MenuBotonright_Datagrid As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents opcopiar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopiarSoloDatos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EliminarRegistrosSeleccionados As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeleccionarTodosLosRegistros As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeshacerSeleccion As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeshacerCambios As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuBotonR_Form1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents FondoColor_Form1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FondoImagen_Form1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Form1_Buscar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Form1_Expandir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Form1_Centrar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Form1_Normal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents ToolStripComboBox1 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents usuarioconectado As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents QuitarImagenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menubotones As System.Windows.Forms.ToolStrip
    Friend WithEvents ComboMenu2 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents Botondescartar As System.Windows.Forms.ToolStripButton
    Friend WithEvents BotonNuevo As System.Windows.Forms.ToolStripButton
    Friend WithEvents BotonGrabar As System.Windows.Forms.ToolStripButton
    Friend WithEvents BotonAbrir As System.Windows.Forms.ToolStripButton
    Friend WithEvents BotonBuscar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator28 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BotonModificar As System.Windows.Forms.ToolStripButton
    Friend WithEvents Botonaceptar As System.Windows.Forms.ToolStripButton
    Friend WithEvents Botondelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents Separa1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Botonprimero As System.Windows.Forms.ToolStripButton
    Friend WithEvents Botonanterior As System.Windows.Forms.ToolStripButton
    Friend WithEvents Botonsiguiente As System.Windows.Forms.ToolStripButton
    Friend WithEvents Botonultimo As System.Windows.Forms.ToolStripButton
    Friend WithEvents Botonexcel As System.Windows.Forms.ToolStripButton
    Friend WithEvents Botonpreview As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator30 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Colores As System.Windows.Forms.ToolStripButton
    Friend WithEvents Letramas As System.Windows.Forms.ToolStripButton
    Friend WithEvents Letramenos As System.Windows.Forms.ToolStripButton
    Friend WithEvents Fuentes As System.Windows.Forms.ToolStripButton
    Friend WithEvents GridCentrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents Agrandar_Area As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator27 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BotonUser As System.Windows.Forms.ToolStripButton
    Friend WithEvents OracleCommandBuilder1 As System.Data.OracleClient.OracleCommandBuilder

    Friend WithEvents TabControlMulti As System.Windows.Forms.TabControl
    Friend WithEvents TabPageMulti1 As System.Windows.Forms.TabPage
    Friend WithEvents DataGrid2 As System.Windows.Forms.DataGridView
    Friend WithEvents MenuBotones_Grid2 As System.Windows.Forms.ToolStrip
    Friend WithEvents RegresaGrid2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents AddGrid2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveGrid2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ModGrid2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator33 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DelGrid2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator29 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrimeroGrid2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrevGrid2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents NextGrid2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator35 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MaxHijos As System.Windows.Forms.ToolStripButton
    Friend WithEvents UltimoGrid2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator36 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Hijos1Screen As System.Windows.Forms.ToolStripButton
    Friend WithEvents Hijos1Datagrid As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator37 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TabPageMulti2 As System.Windows.Forms.TabPage
    Friend WithEvents MenuBotones_Grid3 As System.Windows.Forms.ToolStrip
    Friend WithEvents RegresaGrid3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents NuevoGrid3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveGrid3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ModGrid3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator38 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DelGrid3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator39 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrimeroGrid3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrevGrid3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents NextGrid3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator40 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MaxHijos2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents UltimoGrid3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator41 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Hijos2Screen As System.Windows.Forms.ToolStripButton
    Friend WithEvents Hijos2Datagrid As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator42 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_Buscar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Regresar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Eliminar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Textobarratop As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator34 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton14 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton13 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ImagenUser As System.Windows.Forms.ToolStripButton
    Friend WithEvents Boton_ColorTree As System.Windows.Forms.ToolStripButton
    Friend WithEvents Save_Report As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents Report_HTML As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Report_Excel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Report_texto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Report_PDF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Boton_QReport As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator43 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents QReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VisorWebDocumentosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Report_Word As System.Windows.Forms.ToolStripMenuItem


    Friend WithEvents Titulo_Set As System.Windows.Forms.Label
    Friend WithEvents Titulo_Registro As System.Windows.Forms.Label
    Friend WithEvents Titulo_Hijo As System.Windows.Forms.Label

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

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Menutop = New System.Windows.Forms.MenuStrip()
        Me.Menu_Herra = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Asiste = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Opt = New System.Windows.Forms.ToolStripMenuItem()
        Me.QReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VisorWebDocumentosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menubotones = New System.Windows.Forms.ToolStrip()
        Me.ComboMenu2 = New System.Windows.Forms.ToolStripComboBox()
        Me.BotonAbrir = New System.Windows.Forms.ToolStripButton()
        Me.BotonBuscar = New System.Windows.Forms.ToolStripButton()
        Me.BotonNuevo = New System.Windows.Forms.ToolStripButton()
        Me.BotonModificar = New System.Windows.Forms.ToolStripButton()
        Me.Botonaceptar = New System.Windows.Forms.ToolStripButton()
        Me.Botondelete = New System.Windows.Forms.ToolStripButton()
        Me.Botondescartar = New System.Windows.Forms.ToolStripButton()
        Me.Separa1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Botonprimero = New System.Windows.Forms.ToolStripButton()
        Me.Botonanterior = New System.Windows.Forms.ToolStripButton()
        Me.Botonsiguiente = New System.Windows.Forms.ToolStripButton()
        Me.Botonultimo = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator()
        Me.Save_Report = New System.Windows.Forms.ToolStripSplitButton()
        Me.Report_HTML = New System.Windows.Forms.ToolStripMenuItem()
        Me.Report_Excel = New System.Windows.Forms.ToolStripMenuItem()
        Me.Report_texto = New System.Windows.Forms.ToolStripMenuItem()
        Me.Report_PDF = New System.Windows.Forms.ToolStripMenuItem()
        Me.Colores = New System.Windows.Forms.ToolStripButton()
        Me.Letramas = New System.Windows.Forms.ToolStripButton()
        Me.Letramenos = New System.Windows.Forms.ToolStripButton()
        Me.Fuentes = New System.Windows.Forms.ToolStripButton()
        Me.GridCentrar = New System.Windows.Forms.ToolStripButton()
        Me.Agrandar_Area = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator()
        Me.ImagenUser = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.Barrainferior = New System.Windows.Forms.StatusStrip()
        Me.Textobarrainferior = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.usuarioconectado = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Treev1 = New System.Windows.Forms.TreeView()
        Me.Textobarratop = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton14 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton13 = New System.Windows.Forms.ToolStripButton()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Titulo_Set = New System.Windows.Forms.Label()
        Me.Titulo_Registro = New System.Windows.Forms.Label()
        Me.DataGrid1 = New System.Windows.Forms.DataGridView()
        Me.TabControlMulti = New System.Windows.Forms.TabControl()
        Me.TabPageMulti1 = New System.Windows.Forms.TabPage()
        Me.MenuBotones_Grid2 = New System.Windows.Forms.ToolStrip()
        Me.RegresaGrid2 = New System.Windows.Forms.ToolStripButton()
        Me.ModGrid2 = New System.Windows.Forms.ToolStripButton()
        Me.AddGrid2 = New System.Windows.Forms.ToolStripButton()
        Me.SaveGrid2 = New System.Windows.Forms.ToolStripButton()
        Me.DelGrid2 = New System.Windows.Forms.ToolStripButton()
        Me.PrimeroGrid2 = New System.Windows.Forms.ToolStripButton()
        Me.PrevGrid2 = New System.Windows.Forms.ToolStripButton()
        Me.NextGrid2 = New System.Windows.Forms.ToolStripButton()
        Me.UltimoGrid2 = New System.Windows.Forms.ToolStripButton()
        Me.DataGrid2 = New System.Windows.Forms.DataGridView()
        Me.Titulo_Hijo = New System.Windows.Forms.Label()
        Me.MenuBotonright_Datagrid = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.opcopiar = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopiarSoloDatos = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeleccionarTodosLosRegistros = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeshacerSeleccion = New System.Windows.Forms.ToolStripMenuItem()
        Me.EliminarRegistrosSeleccionados = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeshacerCambios = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuBotonR_Form1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.FondoColor_Form1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FondoImagen_Form1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Form1_Buscar = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Form1_Expandir = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Form1_Centrar = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Form1_Normal = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuitarImagenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Menutop.SuspendLayout()
        Me.Menubotones.SuspendLayout()
        Me.Barrainferior.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabControlMulti.SuspendLayout()
        Me.TabPageMulti1.SuspendLayout()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Menutop
        '
        Me.Menutop.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Herra})
        Me.Menutop.Name = "Menutop"
        Me.Menu_Herra.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Asiste, Me.Menu_Opt, Me.QReportToolStripMenuItem, Me.VisorWebDocumentosToolStripMenuItem})
        Me.Menu_Herra.Name = "Menu_Herra"
        Me.Menu_Herra.Text = "Herramientas"
        Me.Menu_Asiste.Name = "Menu_Asiste"
        Me.Menu_Asiste.Text = "Asistente de configuracion"
        Me.Menu_Opt.Name = "Menu_Opt"
        Me.Menu_Opt.Text = "Opciones"
        Me.QReportToolStripMenuItem.Name = "QReportToolStripMenuItem"
        Me.QReportToolStripMenuItem.Text = "Consultas e informes"
        Me.VisorWebDocumentosToolStripMenuItem.Name = "VisorWebDocumentosToolStripMenuItem"
        Me.VisorWebDocumentosToolStripMenuItem.Text = "Visor web de documentos"
        '
        'Menubotones
        '
        Me.Menubotones.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ComboMenu2, Me.BotonAbrir, Me.BotonBuscar, Me.BotonNuevo, Me.BotonModificar, Me.Botonaceptar, Me.Botondelete, Me.Botondescartar, Me.Separa1, Me.Botonprimero, Me.Botonanterior, Me.Botonsiguiente, Me.Botonultimo, Me.ToolStripSeparator30, Me.Save_Report, Me.Colores, Me.Letramas, Me.Letramenos, Me.Fuentes, Me.GridCentrar, Me.Agrandar_Area, Me.ToolStripSeparator27, Me.ImagenUser, Me.ToolStripButton3})
        Me.Menubotones.Name = "Menubotones"
        Me.ComboMenu2.Name = "ComboMenu2"
        Me.ComboMenu2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboMenu2.Size = New System.Drawing.Size(200, 25)
        Me.BotonAbrir.Name = "BotonAbrir"
        Me.BotonAbrir.Text = "Abrir"
        Me.BotonBuscar.Name = "BotonBuscar"
        Me.BotonBuscar.Text = "Buscar"
        Me.BotonNuevo.Name = "BotonNuevo"
        Me.BotonNuevo.Text = "Nuevo"
        Me.BotonNuevo.Enabled = False
        Me.BotonModificar.Name = "BotonModificar"
        Me.BotonModificar.Text = "Modificar"
        Me.BotonModificar.Enabled = False
        Me.Botonaceptar.Name = "Botonaceptar"
        Me.Botonaceptar.Text = "Aceptar"
        Me.Botonaceptar.Enabled = False
        Me.Botondelete.Name = "Botondelete"
        Me.Botondelete.Text = "Eliminar"
        Me.Botondelete.Enabled = False
        Me.Botondescartar.Name = "Botondescartar"
        Me.Botondescartar.Text = "Descartar"
        Me.Botondescartar.Enabled = False
        Me.Botonprimero.Name = "Botonprimero"
        Me.Botonprimero.Text = "|<"
        Me.Botonprimero.Enabled = False
        Me.Botonanterior.Name = "Botonanterior"
        Me.Botonanterior.Text = "<"
        Me.Botonanterior.Enabled = False
        Me.Botonsiguiente.Name = "Botonsiguiente"
        Me.Botonsiguiente.Text = ">"
        Me.Botonsiguiente.Enabled = False
        Me.Botonultimo.Name = "Botonultimo"
        Me.Botonultimo.Text = ">|"
        Me.Botonultimo.Enabled = False
        Me.Save_Report.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Report_HTML, Me.Report_Excel, Me.Report_texto, Me.Report_PDF})
        Me.Save_Report.Name = "Save_Report"
        Me.Save_Report.Text = "Informes"
        Me.Save_Report.Enabled = False
        Me.Report_HTML.Name = "Report_HTML"
        Me.Report_HTML.Text = "HTML"
        Me.Report_Excel.Name = "Report_Excel"
        Me.Report_Excel.Text = "Excel"
        Me.Report_texto.Name = "Report_texto"
        Me.Report_texto.Text = "Texto"
        Me.Report_PDF.Name = "Report_PDF"
        Me.Report_PDF.Text = "PDF"
        Me.Colores.Name = "Colores"
        Me.Colores.Text = "Colores"
        Me.Letramas.Name = "Letramas"
        Me.Letramas.Text = "A+"
        Me.Letramas.Enabled = False
        Me.Letramenos.Name = "Letramenos"
        Me.Letramenos.Text = "A-"
        Me.Letramenos.Enabled = False
        Me.Fuentes.Name = "Fuentes"
        Me.Fuentes.Text = "Fuentes"
        Me.Fuentes.Enabled = False
        Me.GridCentrar.Name = "GridCentrar"
        Me.GridCentrar.Text = "Seleccion"
        Me.GridCentrar.Enabled = False
        Me.Agrandar_Area.Name = "Agrandar_Area"
        Me.Agrandar_Area.Text = "Area"
        Me.Agrandar_Area.Enabled = False
        Me.ImagenUser.Name = "ImagenUser"
        Me.ImagenUser.Text = "Usuario"
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Text = "Cerrar"
        '
        'Barrainferior
        '
        Me.Barrainferior.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Textobarrainferior, Me.ProgressBar1, Me.usuarioconectado})
        Me.Barrainferior.Name = "Barrainferior"
        Me.Textobarrainferior.Name = "Textobarrainferior"
        Me.Textobarrainferior.Spring = True
        Me.Textobarrainferior.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ProgressBar1.Maximum = 150
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Visible = False
        Me.usuarioconectado.Name = "usuarioconectado"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Treev1)
        Me.Panel1.Controls.Add(Me.Textobarratop)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Width = 250
        Me.Treev1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Treev1.Name = "Treev1"
        Me.Textobarratop.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton14, Me.ToolStripButton13})
        Me.Textobarratop.Name = "Textobarratop"
        Me.ToolStripButton14.Name = "ToolStripButton14"
        Me.ToolStripButton14.Text = "-"
        Me.ToolStripButton13.Name = "ToolStripButton13"
        Me.ToolStripButton13.Text = "+"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Location = New System.Drawing.Point(256, 56)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(760, 590)
        Me.TabControl1.Visible = False
        Me.TabPage1.Controls.Add(Me.Titulo_Set)
        Me.TabPage1.Controls.Add(Me.Titulo_Registro)
        Me.TabPage1.Controls.Add(Me.DataGrid1)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Text = " "
        Me.Titulo_Set.AutoSize = True
        Me.Titulo_Set.Location = New System.Drawing.Point(8, 8)
        Me.Titulo_Set.Name = "Titulo_Set"
        Me.Titulo_Registro.AutoSize = True
        Me.Titulo_Registro.Location = New System.Drawing.Point(8, 30)
        Me.Titulo_Registro.Name = "Titulo_Registro"
        Me.DataGrid1.AllowUserToAddRows = False
        Me.DataGrid1.ContextMenuStrip = Me.MenuBotonright_Datagrid
        Me.DataGrid1.Location = New System.Drawing.Point(3, 3)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.ReadOnly = True
        Me.DataGrid1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGrid1.Size = New System.Drawing.Size(740, 520)
        Me.DataGrid1.Visible = False
        '
        'TabControlMulti
        '
        Me.TabControlMulti.Controls.Add(Me.TabPageMulti1)
        Me.TabControlMulti.Location = New System.Drawing.Point(256, 360)
        Me.TabControlMulti.Name = "TabControlMulti"
        Me.TabControlMulti.Size = New System.Drawing.Size(760, 290)
        Me.TabControlMulti.Visible = False
        Me.TabPageMulti1.Controls.Add(Me.MenuBotones_Grid2)
        Me.TabPageMulti1.Controls.Add(Me.DataGrid2)
        Me.TabPageMulti1.Controls.Add(Me.Titulo_Hijo)
        Me.TabPageMulti1.Name = "TabPageMulti1"
        Me.TabPageMulti1.Text = " "
        Me.MenuBotones_Grid2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RegresaGrid2, Me.ModGrid2, Me.AddGrid2, Me.SaveGrid2, Me.DelGrid2, Me.PrimeroGrid2, Me.PrevGrid2, Me.NextGrid2, Me.UltimoGrid2})
        Me.MenuBotones_Grid2.Name = "MenuBotones_Grid2"
        Me.RegresaGrid2.Name = "RegresaGrid2"
        Me.RegresaGrid2.Text = "Regresar"
        Me.RegresaGrid2.Enabled = False
        Me.ModGrid2.Name = "ModGrid2"
        Me.ModGrid2.Text = "Modificar"
        Me.AddGrid2.Name = "AddGrid2"
        Me.AddGrid2.Text = "Nuevo"
        Me.AddGrid2.Enabled = False
        Me.SaveGrid2.Name = "SaveGrid2"
        Me.SaveGrid2.Text = "Guardar"
        Me.SaveGrid2.Enabled = False
        Me.DelGrid2.Name = "DelGrid2"
        Me.DelGrid2.Text = "Eliminar"
        Me.PrimeroGrid2.Name = "PrimeroGrid2"
        Me.PrimeroGrid2.Text = "|<"
        Me.PrevGrid2.Name = "PrevGrid2"
        Me.PrevGrid2.Text = "<"
        Me.NextGrid2.Name = "NextGrid2"
        Me.NextGrid2.Text = ">"
        Me.UltimoGrid2.Name = "UltimoGrid2"
        Me.UltimoGrid2.Text = ">|"
        Me.DataGrid2.AllowUserToAddRows = False
        Me.DataGrid2.Location = New System.Drawing.Point(3, 28)
        Me.DataGrid2.Name = "DataGrid2"
        Me.DataGrid2.ReadOnly = True
        Me.DataGrid2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGrid2.Size = New System.Drawing.Size(740, 230)
        Me.Titulo_Hijo.AutoSize = True
        Me.Titulo_Hijo.Location = New System.Drawing.Point(8, 40)
        Me.Titulo_Hijo.Name = "Titulo_Hijo"
        '
        'MenuBotonright_Datagrid
        '
        Me.MenuBotonright_Datagrid.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.opcopiar, Me.CopiarSoloDatos, Me.SeleccionarTodosLosRegistros, Me.DeshacerSeleccion, Me.EliminarRegistrosSeleccionados, Me.DeshacerCambios})
        Me.MenuBotonright_Datagrid.Name = "MenuBotonright_Datagrid"
        Me.opcopiar.Name = "opcopiar"
        Me.opcopiar.Text = "Copiar con encabezados"
        Me.CopiarSoloDatos.Name = "CopiarSoloDatos"
        Me.CopiarSoloDatos.Text = "Copiar solo datos"
        Me.SeleccionarTodosLosRegistros.Name = "SeleccionarTodosLosRegistros"
        Me.SeleccionarTodosLosRegistros.Text = "Seleccionar todos"
        Me.DeshacerSeleccion.Name = "DeshacerSeleccion"
        Me.DeshacerSeleccion.Text = "Deshacer seleccion"
        Me.EliminarRegistrosSeleccionados.Enabled = False
        Me.EliminarRegistrosSeleccionados.Name = "EliminarRegistrosSeleccionados"
        Me.EliminarRegistrosSeleccionados.Text = "Eliminar seleccionados"
        Me.DeshacerCambios.Name = "DeshacerCambios"
        Me.DeshacerCambios.Text = "Deshacer cambios"
        Me.DeshacerCambios.Enabled = False
        '
        'MenuBotonR_Form1
        '
        Me.MenuBotonR_Form1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FondoColor_Form1, Me.FondoImagen_Form1})
        Me.MenuBotonR_Form1.Name = "MenuBotonR_Form1"
        Me.FondoColor_Form1.Name = "FondoColor_Form1"
        Me.FondoColor_Form1.Text = "Color de fondo"
        Me.FondoImagen_Form1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Form1_Buscar, Me.Menu_Form1_Expandir, Me.Menu_Form1_Centrar, Me.Menu_Form1_Normal, Me.QuitarImagenToolStripMenuItem})
        Me.FondoImagen_Form1.Name = "FondoImagen_Form1"
        Me.FondoImagen_Form1.Text = "Imagen de fondo"
        Me.Menu_Form1_Buscar.Name = "Menu_Form1_Buscar"
        Me.Menu_Form1_Buscar.Text = "Buscar imagen"
        Me.Menu_Form1_Expandir.Name = "Menu_Form1_Expandir"
        Me.Menu_Form1_Expandir.Text = "Expandir"
        Me.Menu_Form1_Centrar.Name = "Menu_Form1_Centrar"
        Me.Menu_Form1_Centrar.Text = "Centrar"
        Me.Menu_Form1_Normal.Name = "Menu_Form1_Normal"
        Me.Menu_Form1_Normal.Text = "Normal"
        Me.QuitarImagenToolStripMenuItem.Name = "QuitarImagenToolStripMenuItem"
        Me.QuitarImagenToolStripMenuItem.Text = "Quitar imagen"
        '
        'Form1
        '
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Controls.Add(Me.TabControlMulti)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Menubotones)
        Me.Controls.Add(Me.Menutop)
        Me.Controls.Add(Me.Barrainferior)
        Me.ContextMenuStrip = Me.MenuBotonR_Form1
        Me.MainMenuStrip = Me.Menutop
        Me.Name = "Form1"
        Me.Text = "AlviTia"
        Me.Menutop.ResumeLayout(False)
        Me.Menubotones.ResumeLayout(False)
        Me.Barrainferior.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabControlMulti.ResumeLayout(False)
        Me.TabPageMulti1.ResumeLayout(False)
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
