' Translates the user interface by reading a translation table from an Excel workbook and writing
' each translated string into controls and module-level message variables. Idiomas opens the
' workbook with the Jet OLE DB provider, picks a zero-based language column from Pidioma, then
' makes one forward pass over the rows. Each row is tested against every If block in the loop.
' Rows that match a block are sent to a control on a default form instance (Form1, FormQReport,
' Form3, FormSetup, FormGenReport) or to a msg_ variable. Texts therefore land only on those
' default instances, and a later row with the same target overwrites an earlier one.
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.Common
Imports System.Data.SqlClient

Partial Module Modulo_Opciones_Iconos

    ''' <summary>
    ''' Column layout expected in each data row: column 0 is the block tag (compared after RTrim and
    ''' ToUpper, so case does not matter), column 1 is the exact section name (case-sensitive, only
    ''' trailing spaces removed), column 2 is the control or message key, and column pCols holds the
    ''' text for the chosen language. Pidioma must be set before calling, and pCols is left holding
    ''' the chosen index afterwards.
    ''' </summary>
    Public Sub Idiomas()

        ' Any failure outside the per-row Try blocks, such as a missing workbook or sheet, ends
        ' the whole method at the outer Catch. In that case none of the remaining rows are
        ' applied.
        Try


            'lee desde el menu principal
            Dim direccion_menu As String
            Dim excel_c As String

            ' The path is relative, so it resolves against the process's current directory rather
            ' than the executable's folder. Excel 8.0 means the older binary .xls format. HDR=Yes
            ' treats the sheet's first row as column headers, so data starts on the second row.
            ' IMEX=1 makes columns with mixed content come back as text.
            direccion_menu = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=SETDBF\Tabla_de_Mensajes.xls;Extended Properties=""Excel 8.0;HDR=Yes;IMEX=1"" "


            Dim conMenu As New OleDb.OleDbConnection(direccion_menu)
            Dim comMenu As OleDb.OleDbCommand

            ' Every row and column of the sheet named Hoja1 is read. Columns are used below by
            ' ordinal position, so the header names themselves don't matter, but inserting or
            ' reordering columns in the sheet shifts every index.
            excel_c = "SELECT * FROM [Hoja1$]"
            comMenu = New OleDb.OleDbCommand(excel_c, conMenu)

            conMenu.Open()
            Dim drLeer As OleDb.OleDbDataReader

            ' A forward-only reader allows the loop below a single pass in sheet order.
            drLeer = comMenu.ExecuteReader()


            ' The comparison is case-sensitive. Example: Pidioma "EN" gives pCols = 4, the fifth
            ' column, while "en" or any unlisted code falls through to the Else branch.
            If Pidioma = "ES" Then
                pCols = 3

            ElseIf Pidioma = "EN" Then
                pCols = 4

            ElseIf Pidioma = "GE" Then
                pCols = 5
            ElseIf Pidioma = "IT" Then
                pCols = 6

            ElseIf Pidioma = "CA" Then
                pCols = 7

            ElseIf Pidioma = "FR" Then
                pCols = 8

            Else
                ' The fallback uses the same column as "ES", so an unknown language code shows the
                ' Spanish-column texts rather than failing.
                pCols = 3

            End If

            ' There is no ElseIf chain between the blocks, so every row is checked against all of
            ' them. A row whose tag and section match no block is skipped without notice.
            While drLeer.Read

                ' Worked example with pCols = 4: a row "menua | Menu Principal Office | X | ... |
                ' File" passes here because the tag is upper-cased, and the top-level item named X
                ' on Form1.Menutop gets the text "File".
                If RTrim(drLeer.GetValue(0)).ToUpper() = "MENUA" And RTrim(drLeer.GetValue(1)) = "Menu Principal Office" Then

                    Try

                        ' ToolStripItemCollection lookup by string matches the item's Name without
                        ' regard to case and returns Nothing when absent. An unknown name
                        ' therefore raises a NullReferenceException that the empty Catch discards,
                        ' so the row is silently ignored.
                        Form1.Menutop.Items.Item(RTrim(drLeer.GetValue(2))).Text = RTrim(drLeer.GetValue(pCols))

                    Catch ex As Exception

                    End Try

                End If

                ' MENUB rows address second-level items that are not reachable through the
                ' top-level Items key lookup, so the code walks the menus instead.
                If RTrim(drLeer.GetValue(0)).ToUpper() = "MENUB" And RTrim(drLeer.GetValue(1)) = "Menu Principal Office" Then
                    Try
                        Dim item As ToolStripMenuItem

                        Dim nombre As String = Trim(drLeer.GetValue(2))
                        ' Each top-level entry is treated as a ToolStripMenuItem, and only its
                        ' direct DropDownItems are searched. Items nested one level deeper are
                        ' never reached by a MENUB row.
                        For Each item In Form1.Menutop.Items
                            For Each key As Object In item.DropDownItems
                                ' key is typed Object, so Name is resolved late-bound at run time.
                                ' The match is case-sensitive here, unlike the keyed lookups
                                ' elsewhere. Every drop-down item with that name under any top
                                ' menu is renamed, and the search does not stop at the first hit.
                                If key.Name = nombre Then
                                    CType(key, ToolStripMenuItem).Text = Trim(drLeer.GetValue(pCols))
                                End If
                            Next
                        Next


                    Catch ex As Exception

                    End Try
                End If

                ' BOTONICON and TOOLTIPSICONP both target Menubotones on Form1: the first sets the
                ' visible caption and the second sets the hover text of the same item. One key can
                ' have both rows.
                If RTrim(drLeer.GetValue(0)).ToUpper() = "BOTONICON" And RTrim(drLeer.GetValue(1)) = "Menu Principal Office" Then
                    Try

                        Form1.Menubotones.Items.Item(Trim(drLeer.GetValue(2)).ToString()).Text = Trim(drLeer.GetValue(pCols))
                    Catch ex As Exception

                    End Try
                End If

                If RTrim(drLeer.GetValue(0)).ToUpper() = "TOOLTIPSICONP" And RTrim(drLeer.GetValue(1)) = "Menu Principal Office" Then
                    Try

                        Form1.Menubotones.Items.Item(Trim(drLeer.GetValue(2)).ToString()).ToolTipText = Trim(drLeer.GetValue(pCols))
                    Catch ex As Exception

                    End Try
                End If

                ' On Form1 the BOTONTREE/TOOLTIPSTREE pair targets Textobarratop. In the Q-Report
                ' section the same tags target different strips, so the meaning of a tag depends
                ' on column 1.
                If RTrim(drLeer.GetValue(0)).ToUpper() = "BOTONTREE" And RTrim(drLeer.GetValue(1)) = "Menu Principal Office" Then
                    Try
                        Form1.Textobarratop.Items.Item(Trim(drLeer.GetValue(2)).ToString()).Text = Trim(drLeer.GetValue(pCols))
                    Catch ex As Exception

                    End Try
                End If

                If RTrim(drLeer.GetValue(0)).ToUpper() = "TOOLTIPSTREE" And RTrim(drLeer.GetValue(1)) = "Menu Principal Office" Then
                    Try
                        Form1.Textobarratop.Items.Item(Trim(drLeer.GetValue(2)).ToString()).ToolTipText = Trim(drLeer.GetValue(pCols))
                    Catch ex As Exception

                    End Try

                End If

                '************************************** FORMQREPORT *********************

                If RTrim(drLeer.GetValue(0)).ToUpper() = "MENUA" And RTrim(drLeer.GetValue(1)) = "Menu Q-Report" Then

                    Try

                        ' Same keyed lookup as the Form1 menu, but applied to
                        ' FormQReport.MenuStrip1. A missing name is again dropped without a
                        ' message.
                        FormQReport.MenuStrip1.Items.Item(RTrim(drLeer.GetValue(2))).Text = RTrim(drLeer.GetValue(pCols))

                    Catch ex As Exception

                    End Try

                End If

                ' Same two-level drop-down search as the Form1 MENUB block, here over
                ' FormQReport.MenuStrip1.
                If RTrim(drLeer.GetValue(0)).ToUpper() = "MENUB" And RTrim(drLeer.GetValue(1)) = "Menu Q-Report" Then
                    Try
                        Dim item As ToolStripMenuItem

                        Dim nombre As String = Trim(drLeer.GetValue(2))
                        For Each item In FormQReport.MenuStrip1.Items
                            For Each key As Object In item.DropDownItems
                                If key.Name = nombre Then
                                    CType(key, ToolStripMenuItem).Text = Trim(drLeer.GetValue(pCols))
                                End If
                            Next
                        Next

                    Catch ex As Exception

                    End Try
                End If


                If RTrim(drLeer.GetValue(0)).ToUpper() = "BOTONICON" And RTrim(drLeer.GetValue(1)) = "Menu Q-Report" Then
                    Try

                        ' The cell value is assigned without Trim here, so any leading or trailing
                        ' spaces stored in the sheet reach the caption. The value is converted to
                        ' String late-bound, and a conversion failure is swallowed like a missing
                        ' name.
                        FormQReport.Textobarratop.Items.Item(Trim(drLeer.GetValue(2)).ToString()).Text = drLeer.GetValue(pCols)
                    Catch ex As Exception

                    End Try
                End If

                If RTrim(drLeer.GetValue(0)).ToUpper() = "BOTONICON_ASISTE" And RTrim(drLeer.GetValue(1)) = "Menu Q-Report" Then
                    Try

                        FormQReport.Barra_iconos_execreport.Items.Item(Trim(drLeer.GetValue(2)).ToString()).Text = Trim(drLeer.GetValue(pCols))
                    Catch ex As Exception

                    End Try
                End If

                If RTrim(drLeer.GetValue(0)).ToUpper() = "BOTONICON_LISTBOX3" And RTrim(drLeer.GetValue(1)) = "Menu Q-Report" Then
                    Try

                        FormQReport.ToolStrip4.Items.Item(Trim(drLeer.GetValue(2)).ToString()).Text = Trim(drLeer.GetValue(pCols))
                    Catch ex As Exception

                    End Try
                End If

                If RTrim(drLeer.GetValue(0)).ToUpper() = "TOOLTIPSICONP" And RTrim(drLeer.GetValue(1)) = "Menu Q-Report" Then
                    Try

                        FormQReport.Textobarratop.Items.Item(Trim(drLeer.GetValue(2)).ToString()).ToolTipText = Trim(drLeer.GetValue(pCols))
                    Catch ex As Exception

                    End Try
                End If

                If RTrim(drLeer.GetValue(0)).ToUpper() = "BOTONTREE" And RTrim(drLeer.GetValue(1)) = "Menu Q-Report" Then
                    Try
                        ' On FormQReport both BOTONTREE and TOOLSTRIP3/TOOLTIPSTREE rows write to
                        ' ToolStrip3. The first sets captions, and the other two set tooltips on
                        ' the same strip.
                        FormQReport.ToolStrip3.Items.Item(Trim(drLeer.GetValue(2)).ToString()).Text = drLeer.GetValue(pCols)
                    Catch ex As Exception

                    End Try
                End If

                If RTrim(drLeer.GetValue(0)).ToUpper() = "BOTONQUERY" And RTrim(drLeer.GetValue(1)) = "Menu Q-Report" Then
                    Try
                        FormQReport.ToolStrip2.Items.Item(Trim(drLeer.GetValue(2)).ToString()).Text = Trim(drLeer.GetValue(pCols))
                    Catch ex As Exception

                    End Try
                End If

                If RTrim(drLeer.GetValue(0)).ToUpper() = "TOOLTIPSTREE" And RTrim(drLeer.GetValue(1)) = "Menu Q-Report" Then
                    Try
                        FormQReport.ToolStrip3.Items.Item(Trim(drLeer.GetValue(2)).ToString()).ToolTipText = Trim(drLeer.GetValue(pCols))
                    Catch ex As Exception

                    End Try

                End If

                If RTrim(drLeer.GetValue(0)).ToUpper() = "TOOLSTRIP1" And RTrim(drLeer.GetValue(1)) = "Menu Q-Report" Then
                    Try
                        FormQReport.ToolStrip1.Items.Item(Trim(drLeer.GetValue(2)).ToString()).ToolTipText = Trim(drLeer.GetValue(pCols))
                    Catch ex As Exception

                    End Try

                End If

                If RTrim(drLeer.GetValue(0)).ToUpper() = "TOOLSTRIP3" And RTrim(drLeer.GetValue(1)) = "Menu Q-Report" Then
                    Try
                        FormQReport.ToolStrip3.Items.Item(Trim(drLeer.GetValue(2)).ToString()).ToolTipText = Trim(drLeer.GetValue(pCols))
                    Catch ex As Exception

                    End Try

                End If

                If RTrim(drLeer.GetValue(0)).ToUpper() = "TEXTLISTBOX2" And RTrim(drLeer.GetValue(1)) = "Menu Q-Report" Then
                    Try
                        Dim uucontrol As New Label
                        ' Control.ControlCollection lookup by key searches only the direct
                        ' children of the container, ignoring case. A control nested inside
                        ' another panel or group box inside TituloCampos is not found, and the row
                        ' is ignored.
                        FormQReport.TituloCampos.Controls.Item((Trim(drLeer.GetValue(2)).ToString())).Text = Trim(drLeer.GetValue(pCols))
                    Catch ex As Exception

                    End Try

                End If


                If RTrim(drLeer.GetValue(0)).ToUpper() = "TABPAGE1TEXT" And RTrim(drLeer.GetValue(1)) = "Menu Q-Report" Then
                    Try

                        ' Each TABPAGE*TEXT or panel tag maps to one fixed container on
                        ' FormQReport. To translate a control in a new container, a new tag and
                        ' block are needed, because column 1 cannot choose the container.
                        FormQReport.TabPage1.Controls.Item(Trim(drLeer.GetValue(2)).ToString()).Text = Trim(drLeer.GetValue(pCols))

                    Catch ex As Exception

                    End Try
                End If

                If RTrim(drLeer.GetValue(0)).ToUpper() = "TABPAGE6TEXT" And RTrim(drLeer.GetValue(1)) = "Menu Q-Report" Then
                    Try
                        FormQReport.TabPage6.Controls.Item(Trim(drLeer.GetValue(2)).ToString()).Text = Trim(drLeer.GetValue(pCols))


                    Catch ex As Exception

                    End Try
                End If

                If RTrim(drLeer.GetValue(0)).ToUpper() = "TABPAGE7TEXT" And RTrim(drLeer.GetValue(1)) = "Menu Q-Report" Then
                    Try
                        FormQReport.TabPage7.Controls.Item(Trim(drLeer.GetValue(2)).ToString()).Text = Trim(drLeer.GetValue(pCols))


                    Catch ex As Exception

                    End Try
                End If


                If RTrim(drLeer.GetValue(0)).ToUpper() = "TABPAGE5TEXT" And RTrim(drLeer.GetValue(1)) = "Menu Q-Report" Then
                    Try
                        FormQReport.TabPage5.Controls.Item(Trim(drLeer.GetValue(2)).ToString()).Text = Trim(drLeer.GetValue(pCols))


                    Catch ex As Exception

                    End Try
                End If


                If RTrim(drLeer.GetValue(0)).ToUpper() = "PANELTRABAJOPAGE" And RTrim(drLeer.GetValue(1)) = "Menu Q-Report" Then
                    Try
                        FormQReport.Panel_Trabajo.Controls.Item(Trim(drLeer.GetValue(2)).ToString()).Text = Trim(drLeer.GetValue(pCols))


                    Catch ex As Exception

                    End Try
                End If

                If RTrim(drLeer.GetValue(0)).ToUpper() = "TABPAGE_BDCONECTED" And RTrim(drLeer.GetValue(1)) = "Menu Q-Report" Then
                    Try
                        ' This block and the following container blocks assign the raw cell value
                        ' without Trim, keeping stored padding, unlike the TABPAGE*TEXT blocks
                        ' above.
                        FormQReport.TabPage_BDconected.Controls.Item(Trim(drLeer.GetValue(2)).ToString()).Text = drLeer.GetValue(pCols)


                    Catch ex As Exception

                    End Try
                End If


                If RTrim(drLeer.GetValue(0)).ToUpper() = "TABPAGEREPORT" And RTrim(drLeer.GetValue(1)) = "Menu Q-Report" Then
                    Try
                        FormQReport.TabPageReport.Controls.Item(Trim(drLeer.GetValue(2)).ToString()).Text = drLeer.GetValue(pCols)


                    Catch ex As Exception

                    End Try
                End If

                If RTrim(drLeer.GetValue(0)).ToUpper() = "PANEL_FUNCIONES_REPORT" And RTrim(drLeer.GetValue(1)) = "Menu Q-Report" Then
                    Try
                        FormQReport.Panel_Funciones_Report.Controls.Item(Trim(drLeer.GetValue(2)).ToString()).Text = drLeer.GetValue(pCols)


                    Catch ex As Exception

                    End Try
                End If

                If RTrim(drLeer.GetValue(0)).ToUpper() = "GROUPBOX_LAYOUT" And RTrim(drLeer.GetValue(1)) = "Menu Q-Report" Then
                    Try
                        FormQReport.GroupBox_Layout.Controls.Item(Trim(drLeer.GetValue(2)).ToString()).Text = drLeer.GetValue(pCols)


                    Catch ex As Exception

                    End Try
                End If


                If RTrim(drLeer.GetValue(0)).ToUpper() = "PANEL_TABLAS" And RTrim(drLeer.GetValue(1)) = "Menu Q-Report" Then
                    Try
                        FormQReport.Panel_Tablas.Controls.Item(Trim(drLeer.GetValue(2)).ToString()).Text = drLeer.GetValue(pCols)


                    Catch ex As Exception

                    End Try
                End If

                If RTrim(drLeer.GetValue(0)).ToUpper() = "PANEL1" And RTrim(drLeer.GetValue(1)) = "Menu Q-Report" Then
                    Try
                        FormQReport.Panel1.Controls.Item(Trim(drLeer.GetValue(2)).ToString()).Text = drLeer.GetValue(pCols)


                    Catch ex As Exception

                    End Try
                End If

                If RTrim(drLeer.GetValue(0)).ToUpper() = "GROUPBOX1" And RTrim(drLeer.GetValue(1)) = "Menu Q-Report" Then
                    Try
                        FormQReport.GroupBox1.Controls.Item(Trim(drLeer.GetValue(2)).ToString()).Text = drLeer.GetValue(pCols)


                    Catch ex As Exception

                    End Try
                End If

                If RTrim(drLeer.GetValue(0)).ToUpper() = "TABPAGE8" And RTrim(drLeer.GetValue(1)) = "Menu Q-Report" Then
                    Try
                        FormQReport.TabPage8.Controls.Item(Trim(drLeer.GetValue(2)).ToString()).Text = drLeer.GetValue(pCols)


                    Catch ex As Exception

                    End Try
                End If

                '************************************** FORMMAIL *********************

                If RTrim(drLeer.GetValue(0)).ToUpper() = "BOTONICON" And RTrim(drLeer.GetValue(1)) = "Form3" Then
                    ' Form3 only takes captions and tooltips for Textobarratop. Other tags with
                    ' section "Form3" match no block and are skipped.
                    Try

                        Form3.Textobarratop.Items.Item(Trim(drLeer.GetValue(2)).ToString()).Text = Trim(drLeer.GetValue(pCols))
                    Catch ex As Exception

                    End Try
                End If

                If RTrim(drLeer.GetValue(0)).ToUpper() = "TOOLTIPSICONP" And RTrim(drLeer.GetValue(1)) = "Form3" Then
                    Try

                        Form3.Textobarratop.Items.Item(Trim(drLeer.GetValue(2)).ToString()).ToolTipText = Trim(drLeer.GetValue(pCols))
                    Catch ex As Exception

                    End Try
                End If


                '************************************** FORMSETUP *********************

                If RTrim(drLeer.GetValue(0)).ToUpper() = "BOTONTREE" And RTrim(drLeer.GetValue(1)) = "FormSetup" Then
                    Try
                        ' For FormSetup the BOTONTREE tag targets Textobarratop, the same strip as
                        ' its tooltip rows, not a separate tree strip.
                        FormSetup.Textobarratop.Items.Item(Trim(drLeer.GetValue(2)).ToString()).Text = drLeer.GetValue(pCols)
                    Catch ex As Exception

                    End Try
                End If


                If RTrim(drLeer.GetValue(0)).ToUpper() = "TOOLTIPSICONP" And RTrim(drLeer.GetValue(1)) = "FormSetup" Then
                    Try
                        FormSetup.Textobarratop.Items.Item(Trim(drLeer.GetValue(2)).ToString()).ToolTipText = Trim(drLeer.GetValue(pCols))
                    Catch ex As Exception

                    End Try
                End If


                If RTrim(drLeer.GetValue(0)).ToUpper() = "MENUA" And RTrim(drLeer.GetValue(1)) = "FormSetup" Then

                    Try

                        FormSetup.MenuStrip1.Items.Item(RTrim(drLeer.GetValue(2))).Text = RTrim(drLeer.GetValue(pCols))


                    Catch ex As Exception

                    End Try

                End If

                If RTrim(drLeer.GetValue(0)).ToUpper() = "MENUB" And RTrim(drLeer.GetValue(1)) = "FormSetup" Then
                    Try
                        Dim item As ToolStripMenuItem

                        Dim nombre As String = Trim(drLeer.GetValue(2))
                        For Each item In FormSetup.MenuStrip1.Items
                            For Each key As Object In item.DropDownItems
                                If key.Name = nombre Then
                                    CType(key, ToolStripMenuItem).Text = Trim(drLeer.GetValue(pCols))
                                End If
                            Next
                        Next

                    Catch ex As Exception

                    End Try
                End If


                If RTrim(drLeer.GetValue(0)).ToUpper() = "PANELTRABAJOPAGE" And RTrim(drLeer.GetValue(1)) = "FormSetup" Then
                    Try
                        ' Here the key names a tab page directly inside TabControl_Importa, so the
                        ' tab's own caption changes rather than a control on the page.
                        FormSetup.TabControl_Importa.Controls.Item(Trim(drLeer.GetValue(2)).ToString()).Text = drLeer.GetValue(pCols)
                    Catch ex As Exception
                        ' This is the only control block that reports a failed lookup: an unknown
                        ' key under this tag shows the full exception text and then the loop
                        ' continues with the next row.
                        MsgBox(ex.ToString)
                    End Try
                End If

                If RTrim(drLeer.GetValue(0)).ToUpper() = "TABPAGE_IMPORTA" And RTrim(drLeer.GetValue(1)) = "FormSetup" Then
                    Try
                        FormSetup.TabPage_Importa.Controls.Item(Trim(drLeer.GetValue(2)).ToString()).Text = Trim(drLeer.GetValue(pCols))


                    Catch ex As Exception

                    End Try
                End If

                If RTrim(drLeer.GetValue(0)).ToUpper() = "TITULOTABLAS" And RTrim(drLeer.GetValue(1)) = "FormSetup" Then
                    Try
                        FormSetup.TituloTablas.Controls.Item(Trim(drLeer.GetValue(2)).ToString()).Text = Trim(drLeer.GetValue(pCols))


                    Catch ex As Exception

                    End Try
                End If

                If RTrim(drLeer.GetValue(0)).ToUpper() = "TABCONTROL_CAMPOS" And RTrim(drLeer.GetValue(1)) = "FormSetup" Then
                    Try
                        FormSetup.TabControl_Campos.Controls.Item(Trim(drLeer.GetValue(2)).ToString()).Text = Trim(drLeer.GetValue(pCols))


                    Catch ex As Exception

                    End Try
                End If


                If RTrim(drLeer.GetValue(0)).ToUpper() = "TABINFOCAMPOS" And RTrim(drLeer.GetValue(1)) = "FormSetup" Then
                    Try
                        FormSetup.Tab_infocampos.Controls.Item(Trim(drLeer.GetValue(2)).ToString()).Text = Trim(drLeer.GetValue(pCols))


                    Catch ex As Exception

                    End Try
                End If

                If RTrim(drLeer.GetValue(0)).ToUpper() = "TAB_INFODATACON" And RTrim(drLeer.GetValue(1)) = "FormSetup" Then
                    Try
                        FormSetup.Tab_infodatacon.Controls.Item(Trim(drLeer.GetValue(2)).ToString()).Text = Trim(drLeer.GetValue(pCols))


                    Catch ex As Exception

                    End Try
                End If

                If RTrim(drLeer.GetValue(0)).ToUpper() = "TAB_MENUTREEV" And RTrim(drLeer.GetValue(1)) = "FormSetup" Then
                    Try
                        FormSetup.Tab_MenuTreev.Controls.Item(Trim(drLeer.GetValue(2)).ToString()).Text = Trim(drLeer.GetValue(pCols))


                    Catch ex As Exception

                    End Try
                End If

                If RTrim(drLeer.GetValue(0)).ToUpper() = "GROUPBOX1" And RTrim(drLeer.GetValue(1)) = "FormSetup" Then
                    Try
                        FormSetup.GroupBox1.Controls.Item(Trim(drLeer.GetValue(2)).ToString()).Text = Trim(drLeer.GetValue(pCols))


                    Catch ex As Exception

                    End Try
                End If

                If RTrim(drLeer.GetValue(0)).ToUpper() = "GROUPBOX2" And RTrim(drLeer.GetValue(1)) = "FormSetup" Then
                    Try
                        FormSetup.GroupBox2.Controls.Item(Trim(drLeer.GetValue(2)).ToString()).Text = Trim(drLeer.GetValue(pCols))


                    Catch ex As Exception

                    End Try
                End If

                If RTrim(drLeer.GetValue(0)).ToUpper() = "GROUPBOX3" And RTrim(drLeer.GetValue(1)) = "FormSetup" Then
                    Try
                        FormSetup.GroupBox3.Controls.Item(Trim(drLeer.GetValue(2)).ToString()).Text = Trim(drLeer.GetValue(pCols))


                    Catch ex As Exception

                    End Try
                End If

                If RTrim(drLeer.GetValue(0)).ToUpper() = "GROUPBOX4" And RTrim(drLeer.GetValue(1)) = "FormSetup" Then
                    Try
                        FormSetup.GroupBox4.Controls.Item(Trim(drLeer.GetValue(2)).ToString()).Text = Trim(drLeer.GetValue(pCols))


                    Catch ex As Exception

                    End Try
                End If

                '***************************** COSAS DE LA FORMA GENERADORA DE REPORTES *******************

                If RTrim(drLeer.GetValue(0)).ToUpper() = "RADIOBUTTONGEN" And RTrim(drLeer.GetValue(1)) = "FormGenReport" Then
                    Try
                        ' FormGenReport rows set a fixed radio button for each tag, so column 2 is
                        ' not read in these blocks.
                        FormGenReport.RadioButtonGen.Text = Trim(drLeer.GetValue(pCols))
                    Catch ex As Exception

                    End Try
                End If

                If RTrim(drLeer.GetValue(0)).ToUpper() = "RADIOBUTTONUSE" And RTrim(drLeer.GetValue(1)) = "FormGenReport" Then
                    Try
                        FormGenReport.RadioButtonUse.Text = Trim(drLeer.GetValue(pCols))
                    Catch ex As Exception

                    End Try
                End If

                If RTrim(drLeer.GetValue(0)).ToUpper() = "RADIOBUTTONLEFT" And RTrim(drLeer.GetValue(1)) = "FormGenReport" Then
                    Try
                        FormGenReport.RadioButtonLeft.Text = Trim(drLeer.GetValue(pCols))
                    Catch ex As Exception

                    End Try
                End If
                If RTrim(drLeer.GetValue(0)).ToUpper() = "RADIOBUTTONCENTER" And RTrim(drLeer.GetValue(1)) = "FormGenReport" Then
                    Try
                        FormGenReport.RadioButtonCenter.Text = Trim(drLeer.GetValue(pCols))
                    Catch ex As Exception

                    End Try
                End If


                '***************************** MENSAJES ******************************************

                If RTrim(drLeer.GetValue(0)).ToUpper() = "VARIABLES_MENSAJES" Then
                    ' The message block does not check column 1, so a VARIABLES_MENSAJES row is
                    ' applied whatever section name it carries. The values go into module-level
                    ' strings that other code can show later, so those strings stay unchanged
                    ' until a matching row is read.
                    Try
                        ' Keys are compared case-sensitively after Trim. The assignments are split
                        ' over two If/ElseIf chains, and both chains are evaluated for each row,
                        ' so a key matches in at most one of them. A key in neither chain is
                        ' ignored, and adding a message means adding a variable and a branch here.
                        If Trim(drLeer.GetValue(2)).ToString() = "msg_salir" Then
                            ' Unlike the control blocks, ToString is applied before Trim, so the
                            ' cell is turned into text first and surrounding spaces are removed.
                            msg_salir = Trim(drLeer.GetValue(pCols).ToString())
                        ElseIf Trim(drLeer.GetValue(2)).ToString() = "msg_mod" Then

                            msg_mod = Trim(drLeer.GetValue(pCols).ToString())

                        ElseIf Trim(drLeer.GetValue(2)).ToString() = "msg_notrec" Then

                            msg_notrec = Trim(drLeer.GetValue(pCols).ToString())

                        ElseIf Trim(drLeer.GetValue(2)).ToString() = "msg_selectable" Then

                            msg_selectable = Trim(drLeer.GetValue(pCols).ToString())

                        ElseIf Trim(drLeer.GetValue(2)).ToString() = "msg_erroropen" Then

                            msg_erroropen = Trim(drLeer.GetValue(pCols).ToString())

                        ElseIf Trim(drLeer.GetValue(2)).ToString() = "msg_notdic" Then

                            msg_notdic = Trim(drLeer.GetValue(pCols).ToString())

                        ElseIf Trim(drLeer.GetValue(2)).ToString() = "msg_notdicopen" Then

                            msg_notdicopen = Trim(drLeer.GetValue(pCols).ToString())

                        ElseIf Trim(drLeer.GetValue(2)).ToString() = "msg_notdelexcel" Then

                            msg_notdelexcel = Trim(drLeer.GetValue(pCols).ToString())

                        ElseIf Trim(drLeer.GetValue(2)).ToString() = "msg_errordel" Then

                            msg_errordel = Trim(drLeer.GetValue(pCols).ToString())

                        ElseIf Trim(drLeer.GetValue(2)).ToString() = "msg_selecfila" Then

                            msg_selecfila = Trim(drLeer.GetValue(pCols).ToString())

                        ElseIf Trim(drLeer.GetValue(2)).ToString() = "msg_erroradd" Then

                            msg_erroradd = Trim(drLeer.GetValue(pCols).ToString())

                        ElseIf Trim(drLeer.GetValue(2)).ToString() = "msg_erroropenexcel" Then

                            msg_erroropenexcel = Trim(drLeer.GetValue(pCols).ToString())


                        ElseIf Trim(drLeer.GetValue(2)).ToString() = "msg_errorcreahtml" Then

                            msg_errorcreahtml = Trim(drLeer.GetValue(pCols).ToString())

                        ElseIf Trim(drLeer.GetValue(2)).ToString() = "msg_timedelay" Then

                            msg_timedelay = Trim(drLeer.GetValue(pCols).ToString())

                        End If

                        'hasta aqui llega el mensaje
                        If Trim(drLeer.GetValue(2)).ToString() = "msg_opercan" Then

                            msg_opercan = Trim(drLeer.GetValue(pCols).ToString())

                        ElseIf Trim(drLeer.GetValue(2)).ToString() = "msg_opergood" Then

                            msg_opergood = Trim(drLeer.GetValue(pCols).ToString())

                        ElseIf Trim(drLeer.GetValue(2)).ToString() = "msg_espere" Then

                            msg_espere = Trim(drLeer.GetValue(pCols).ToString())

                        ElseIf Trim(drLeer.GetValue(2)).ToString() = "msg_sortby" Then

                            msg_sortby = Trim(drLeer.GetValue(pCols).ToString())

                        ElseIf Trim(drLeer.GetValue(2)).ToString() = "msg_noupdate" Then

                            msg_noupdate = Trim(drLeer.GetValue(pCols).ToString())

                        ElseIf Trim(drLeer.GetValue(2)).ToString() = "msg_error" Then

                            msg_error = Trim(drLeer.GetValue(pCols).ToString())

                        ElseIf Trim(drLeer.GetValue(2)).ToString() = "msg_errorbd" Then

                            msg_errorbd = Trim(drLeer.GetValue(pCols).ToString())

                        ElseIf Trim(drLeer.GetValue(2)).ToString() = "msg_selecttype" Then

                            msg_selecttype = Trim(drLeer.GetValue(pCols).ToString())

                        ElseIf Trim(drLeer.GetValue(2)).ToString() = "msg_savenewcon" Then

                            msg_savenewcon = Trim(drLeer.GetValue(pCols).ToString())

                        ElseIf Trim(drLeer.GetValue(2)).ToString() = "msg_blankfield" Then

                            msg_blankfield = Trim(drLeer.GetValue(pCols).ToString())

                        ElseIf Trim(drLeer.GetValue(2)).ToString() = "msg_selectfield" Then

                            msg_selectfield = Trim(drLeer.GetValue(pCols).ToString())

                        ElseIf Trim(drLeer.GetValue(2)).ToString() = "msg_selectview" Then

                            msg_selectview = Trim(drLeer.GetValue(pCols).ToString())

                        ElseIf Trim(drLeer.GetValue(2)).ToString() = "msg_confirmoper" Then

                            msg_confirmoper = Trim(drLeer.GetValue(pCols).ToString())

                        ElseIf Trim(drLeer.GetValue(2)).ToString() = "msg_operdel" Then

                            msg_operdel = Trim(drLeer.GetValue(pCols).ToString())

                        ElseIf Trim(drLeer.GetValue(2)).ToString() = "msg_savebefore" Then

                            msg_savebefore = Trim(drLeer.GetValue(pCols).ToString())

                        ElseIf Trim(drLeer.GetValue(2)).ToString() = "msg_selectclick" Then

                            msg_selectclick = Trim(drLeer.GetValue(pCols).ToString())

                        ElseIf Trim(drLeer.GetValue(2)).ToString() = "msg_selectextension" Then

                            msg_selectextension = Trim(drLeer.GetValue(pCols).ToString())

                        ElseIf Trim(drLeer.GetValue(2)).ToString() = "msg_presstest" Then

                            msg_presstest = Trim(drLeer.GetValue(pCols).ToString())

                        ElseIf Trim(drLeer.GetValue(2)).ToString() = "msg_requiereexit" Then

                            msg_requiereexit = Trim(drLeer.GetValue(pCols).ToString())

                        ElseIf Trim(drLeer.GetValue(2)).ToString() = "msg_addkey" Then

                            msg_addkey = Trim(drLeer.GetValue(pCols).ToString())

                        End If
                    Catch ex As Exception
                        ' A failure in a message row shows only the exception message, then
                        ' processing continues with the next row. Control blocks, by contrast,
                        ' stay silent.
                        MsgBox(ex.Message)
                    End Try

                End If

            End While

            ' The connection is closed only after the last row has been read. Because of that,
            ' every variable and control assignment above happens while the workbook connection is
            ' open.
            conMenu.Close()

        Catch ex As Exception
            ' Reached for errors outside the per-row blocks, such as opening the workbook or
            ' reading a row. The full exception text is shown, and rows after the failure are not
            ' processed.
            MsgBox(ex.ToString)
        End Try

    End Sub

End Module
