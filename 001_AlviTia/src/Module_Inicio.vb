' Holds the program's shared state in module-level fields that any form can read and write, plus a
' few helpers that work on them. Abresetdbf reads the menu table from a Visual FoxPro database
' through the vfpoledb provider. It fills the main tree, the setup tree and the main menu combo,
' and it leaves the last roots in n and n2 and the last row's values in pnode, pnode2 and ptexto.
' Each change of BSrc's current item moves the detail source back to its first row. Enlaza binds
' controls to data, and Lee_Diccionario loads a dictionary table from a second FoxPro database.
Imports System.Data.OleDb

Module Module_Inicio
    ' -- Variable que define cuando permitimos añadir un reg ----------------------------
    Public pADD As Boolean
    ' -- Variable que define cuando permitimos modificar un reg ------------------------- 
    Public pMOD As Boolean
    ' -- Variable que define cuando permitimos borrar un reg ------------------------- 
    Public pDEL As Boolean
    Public pExporta As Boolean
    ''' <summary>
    ''' Declared WithEvents so that BSrc_CurrentChanged can handle its CurrentChanged event.
    ''' Assigning another BindingSource to this field moves that handler onto the new instance.
    ''' </summary>
    Public WithEvents BSrc As BindingSource = New BindingSource()
    Public BSrcConf As BindingSource = New BindingSource()
    Public BSrcConf2 As BindingSource = New BindingSource()
    Public BSrc1 As BindingSource = New BindingSource()
    Public BSrcDetails1 As BindingSource = New BindingSource()
    Public BSrcDetails2 As BindingSource = New BindingSource()
    Public ds As DataSet = New DataSet()
    Public dsConf As DataSet = New DataSet()
    Public dsConf2 As DataSet = New DataSet()
    Public dsConf3 As DataSet = New DataSet()
    Public dsrq As DataSet = New DataSet()
    Public dstabla As DataSet = New DataSet()
    Public vista As DataTable = New DataTable()
    Public dsview As DataView = New DataView()
    Public conjuntodatos As DataSet = New DataSet()
    Public pcommand As OleDbCommand = New OleDbCommand()
    Public comando As OleDbCommand = New OleDbCommand()
    Public cmd As OleDbCommand = New OleDbCommand()
    Public abreview As OleDbDataAdapter = New OleDbDataAdapter()
    Public abreview3 As OleDbDataAdapter = New OleDbDataAdapter()
    Public opendsn2 As New OleDbConnection()
    Public opendsn3 As New OleDbConnection()
    Public opendsnConf2 As New OleDbConnection()
    Public pTop As Integer
    Public pTabIndex As Integer
    Public pOrden As Integer
    Public pLonguitud As Integer
    Public pDecimal As Integer
    Public pAlto As Integer
    Public pAncho As Integer
    Public pMayuscula As Integer
    Public pRedondea As Integer
    Public pConsulta As Integer
    Public pCiclo As Integer
    Public pWindow As Integer
    Public ptsizegrid As Integer
    Public ptsizetab As Integer
    Public pUtiliza As Integer
    Public pIndice As String
    Public pEncabeza As String
    Public pNameobj As String
    Public pTipocampo As String
    Public pOrigen As String
    Public pTitulo As String
    Public pGet As String
    Public pCampo As String
    Public pFormato As String
    Public pAtributo As String
    Public pLayout As String
    Public pValor As String
    Public pusers As String
    Public pDepartament As String
    Public pimagendesk As String
    Public pletratab As String
    Public pletragrids As String
    Public pColor As System.Drawing.Color
    Public pcoloraltergrid As String
    Public pcolordesk As String
    Public pcolortab As String
    Public pcolortreeview As String
    Public pcorreo As String
    Public pexcelext As String
    Public pinforme As String
    Public pInmask As String
    Public pContramask As String
    Public pTipo As String
    Public ptexto As String
    Public pTabla As String
    Public vSet As String
    Public vSetConf As String
    Public hSet1 As String
    Public hSet2 As String
    Public hSet3 As String
    Public hSet4 As String
    Public hSet5 As String
    Public hSet6 As String
    Public hSet7 As String
    Public hSet8 As String
    Public hSet9 As String
    Public hSet10 As String
    Public pNamefile As String
    Public pTipoConnect As String
    Public pStringConnect As String
    Public pswidth As String
    Public palign As String
    Public paligntable As String
    Public paligntexto As String
    Public ptabla1 As String
    Public pcampo1 As String
    Public ptabla2 As String
    Public pcampo2 As String
    Public pTipoConnectM As String
    Public pStringConnectM As String
    Public pNamehijo As String
    Public pPathfileM As String
    Public xOpcion As String
    Public guardaopcion As String
    Public pcolname As String
    Public pTextBox As String
    Public pComboBox As String
    Public pPathFile As String
    Public pProceso As String
    Public pRelatename As String
    Public pHijosPantalla As String
    Public procesoConf As String
    Public pString2 As String
    Public pNoveces As Integer
    Public pnoveces2 As Integer
    Public pNoCampos As Integer
    Public pNoGrid As Integer
    Public pFila As Integer
    ''' <summary>
    ''' Abresetdbf leaves n and n2 holding the roots it last added to Form1's and FormSetup's trees.
    ''' Groups read later go under them, so if no root row has been read yet, they go under these
    ''' detached nodes.
    ''' </summary>
    Public n As TreeNode = New TreeNode()
    Public n2 As TreeNode = New TreeNode()
    Public n3 As TreeNode = New TreeNode()
    Public pdirectory As String
    Public pfrom2 As String
    ''' <summary>
    ''' These hold the Key and Parent of the last menutree row that Abresetdbf read, and they keep
    ''' those values after it returns.
    ''' </summary>
    Public pnode As Integer
    Public pnode2 As Integer
    Public psqlsentence As String
    Public pWhere As String
    Public pWhere2 As String
    Public pstringhijas As String
    Public pstring As String
    Public vtable As String
    Public vtable2 As String
    Public miextension As String
    Public tabladbf As String
    Public fuente As String
    Public tama As String
    Public pFuncion As String
    Public pHijos As Integer
    Public Pidioma As String
    Public pPlantilla As String

    ' -- Textos para los mensajes de las librerias ---------------------------------
    Public msg_salir As String
    Public msg_mod As String
    Public msg_notrec As String
    Public msg_selectable As String
    Public msg_erroropen As String
    Public msg_notdic As String
    Public msg_notdicopen As String
    Public msg_notdelexcel As String
    Public msg_errordel As String
    Public msg_selecfila As String
    Public msg_erroradd As String
    Public msg_erroropenexcel As String
    Public msg_errorcreahtml As String
    Public msg_opercan As String
    Public msg_opergood As String
    Public msg_espere As String
    Public msg_sortby As String
    Public msg_noupdate As String
    Public msg_error As String
    Public msg_errorbd As String
    Public msg_selecttype As String
    Public msg_savenewcon As String
    Public msg_blankfield As String
    Public msg_definecond As String
    Public msg_selectfield As String
    Public msg_selectview As String
    Public msg_confirmoper As String
    Public msg_operdel As String
    Public msg_savebefore As String
    Public msg_selectclick As String
    Public msg_selectextension As String
    Public msg_presstest As String
    Public msg_requiereexit As String
    Public msg_addkey As String
    Public msg_timedelay As String

    Public starttime As Long
    Public pPointer As Integer
    Public datacolumns() As DataTable
    Public pError As Integer
    Public pdatos As Integer
    Public pRelation As Integer
    Public pRelationconf As Integer
    Public tiposelect As Integer
    Public pcontadorrep As Integer
    Public plen As Integer
    Public ptotal As Double
    Public yaescribinuevacol As Integer
    Public pToplabel As Integer
    Public pleftlabel As Integer
    Public pTopfield As Integer
    Public pLeftfield As Integer
    Public pmaxwindow As Integer
    Public Pmaxpanel As Integer
    Public pCols As Integer
    Public pRows As Integer
    Public pletragrid As Integer
    Public pletracampo As Integer
    Public pletratitulo As Integer
    Public pletralabel As Integer
    Public pTemplateID As Integer
    Public pTopControl2 As Integer
    Public xAcceso As Integer
    Public img As System.Drawing.Image
    ''' <summary>
    ''' Builds Form1's and FormSetup's trees from menutree (the root, its groups, and the entries
    ''' under their group) and lists the entries in Form1.ComboMenu2.
    ''' </summary>
    Public Sub Abresetdbf()
        ' Exclusive=NO opens the FoxPro database in shared mode. The relative path is resolved
        ' against the process's current directory.
        Dim cn As New OleDbConnection("Provider=vfpoledb;Data Source=SETDBF\BDMENU.dbc;Exclusive=NO;NULL=NO")
        ' Sorting by Key and then Parent puts a group row (Parent 0) before the entries that share
        ' its Key. For example, rows (5,3,"Facturas") and (5,0,"Ventas") are read as Ventas first
        ' and then Facturas, which lands under it.
        Dim cm As New OleDbCommand("SELECT * FROM menutree ORDER BY Key, Parent", cn)
        ' Maps a group's Key to its pair of nodes. Index 0 is the node in Form1.Treev1 and index 1
        ' is the node in FormSetup.TreeView1, so each entry is added to both trees.
        Dim grupos As New Dictionary(Of Integer, TreeNode())
        cn.Open()
        Dim dr As OleDbDataReader = cm.ExecuteReader()
        ' Clearing both trees and the combo first lets a repeated call rebuild them instead of
        ' adding duplicates.
        Form1.Treev1.Nodes.Clear()
        FormSetup.TreeView1.Nodes.Clear()
        Form1.ComboMenu2.Items.Clear()
        While dr.Read()
            pnode = dr("Key")
            pnode2 = dr("Parent")
            ' Trim drops the spaces that pad fixed-width FoxPro character fields.
            ptexto = Trim(dr("Text"))
            ' A row with Key 0 and Parent 0 is a root. If there are several roots, each later
            ' group attaches to the most recent one.
            If pnode = 0 And pnode2 = 0 Then
                n = Form1.Treev1.Nodes.Add(ptexto)
                n2 = FormSetup.TreeView1.Nodes.Add(ptexto)
            ElseIf pnode2 = 0 Then
                ' If a second group has the same Key, it replaces the first one in the dictionary,
                ' so later entries with that Key go under the newer group.
                grupos(pnode) = New TreeNode() {n.Nodes.Add(ptexto), n2.Nodes.Add(ptexto)}
            ElseIf grupos.ContainsKey(pnode) Then
                grupos(pnode)(0).Nodes.Add(ptexto)
                grupos(pnode)(1).Nodes.Add(ptexto)
                ' Only entries reach ComboMenu2. The root and the groups appear only in the trees.
                Form1.ComboMenu2.Items.Add(ptexto)
            End If
        End While
        cn.Close()
    End Sub

    ''' <summary>Asks before closing the main window, which ends the program.</summary>
    Public Sub Salida()
        ' msg_salir must already hold the question text. Answering No leaves the window open and
        ' changes nothing.
        If MessageBox.Show(msg_salir, "Info DBM4", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Form1.Close()
        End If
    End Sub

    ''' <summary>The detail grid follows a new master record from its first row.</summary>
    Private Sub BSrc_CurrentChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BSrc.CurrentChanged
        BSrcDetails1.Position = 0
    End Sub

    ''' <summary>Closes the setup window; the menu opens it again.</summary>
    Public Sub Salida_Conf()
        ' Hide keeps the default FormSetup instance and its controls alive, so its trees and
        ' fields still hold their contents when it is shown again.
        FormSetup.Hide()
    End Sub

    ''' <summary>Binds a control's property to a column, written back as it changes.</summary>
    Public Sub Enlaza(ByVal control As Control, ByVal propiedad As String, ByVal origen As Object, ByVal columna As String)
        ' Clear removes every binding on the control, not only the one for this property. As a
        ' result, a control bound through Enlaza keeps only its latest binding.
        control.DataBindings.Clear()
        ' With formatting enabled, values are converted between the column type and the property
        ' type. OnPropertyChanged writes each change to the source at once instead of waiting for
        ' validation.
        control.DataBindings.Add(propiedad, origen, columna, True, DataSourceUpdateMode.OnPropertyChanged)
    End Sub

    ''' <summary>A set's dictionary, one row per field, in Orden.</summary>
    Public Function Lee_Diccionario(ByVal dic As String) As DataTable
        ' The table takes the dictionary's name, so a caller that adds it to a DataSet can look it
        ' up by that name.
        Dim tabla As New DataTable(dic)
        ' The adapter opens the new connection for Fill and closes it afterwards, because it
        ' starts out closed. dic goes directly into the query, so it must name a table in
        ' DATABASE\DBFOXPRO.dbc that has an Orden column.
        Dim da As New OleDbDataAdapter("SELECT * FROM " & dic & " ORDER BY Orden", New OleDbConnection("Provider=vfpoledb;Data Source=DATABASE\DBFOXPRO.dbc;Exclusive=NO;NULL=NO"))
        da.Fill(tabla)
        ' If the dictionary has no rows, Fill still creates its columns, so the caller gets an
        ' empty table with the full schema.
        Return tabla
    End Function
End Module
