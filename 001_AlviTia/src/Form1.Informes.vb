' Builds reports from the rows and columns of DataGrid1 and handles the main form's report and
' tool menu entries. The HTML export writes a styled table into the INFORMES folder, extracts any
' image cells as JPEG files into the Images folder, and shows the page in Form3's browser. The
' text export copies the grid selection through the clipboard into a UTF-16 .txt file and opens it
' in its associated program. Both exports select the whole grid when the user's selection is
' trivial. Both also share form-level state such as pdirectory, pNamefile, pCiclo and tiposelect
' with the rest of Form1. The remaining handlers check the access level in xAcceso, reset the
' toolbar and open the query report, setup, web viewer and login forms.
Imports System.Data.Oledb
Imports Microsoft.Win32
Imports System.Math
Imports System.IO
Imports System.Data.SqlClient
Imports System.Threading.Thread
Imports System.Drawing.Printing
Imports System.Text.Encoding
Imports System.Drawing.Drawing2D
Imports Word = Microsoft.Office.Interop.Word
Imports System.Data.OracleClient

Partial Public Class Form1

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Walks the grid once for widths, once for headers and once cell by cell for data, writing
    ''' HTML as it goes. While it runs the grid is hidden and a progress bar is shown.
    ''' </summary>
    Private Sub Report_HTML_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Report_HTML.Click
        DataGrid1.Visible = False
        Dim textoInforme, xvar, textoParametros As String
        Dim Longitud, archi, vsearch, formatted, xopcion_txt As String
        Dim NewBitmapImage As System.Drawing.Bitmap
        Dim rutaImagen As String
        Dim bytesImagen() As Byte
        ' The previous xOpcion is kept so it can be put back if the file cannot be created; on the
        ' other paths it stays "Principal".
        xopcion_txt = xOpcion
        xOpcion = "Principal"
        ' AllCells sizing makes each column's Width follow its content, and those widths become
        ' the pixel widths of the HTML cells.
        DataGrid1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        ProgressBar1.Maximum = 150
        pdirectory = My.Computer.FileSystem.CurrentDirectory

        archi = pdirectory + "\INFORMES\" + RTrim(pNamefile) + "_Reporte.html"

        If File.Exists(archi) = True Then
            Try
                File.Delete(archi)
            Catch ex As Exception
                ' When the old report is locked, a new name is used with the time of day as a
                ' suffix and an .htm extension, so the earlier file is left in place.
                archi = pdirectory + "\INFORMES\" + RTrim(pNamefile) + "_Reporte" + TimeOfDay.ToBinary.ToString + ".htm"
            End Try
        End If
        Textobarrainferior.Text = msg_espere
        ProgressBar1.Visible = True
        Application.DoEvents()
        ProgressBar1.Value = 10
        DataGrid1.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithAutoHeaderText
        ' A selection of zero or one cell, full-row selection mode, or exporting turned off all
        ' mean the whole grid is reported.
        If DataGrid1.SelectedCells.Count = 1 Or DataGrid1.SelectedCells.Count = 0 Or DataGrid1.SelectionMode = DataGridViewSelectionMode.FullRowSelect Or pExporta = False Then
            DataGrid1.SelectAll()
        End If
        ' tiposelect 1 means every column is exported; 2 means only columns marked Selected are
        ' exported. Later loops test Selected Or tiposelect = 1.
        If DataGrid1.AreAllCellsSelected(True) = True Then
            tiposelect = 1
        ElseIf DataGrid1.SelectedColumns.Count > 0 Then
            tiposelect = 2
        End If
        ProgressBar1.PerformStep()
        ' If the file cannot be created, xOpcion, the column sizing and the grid are restored
        ' before leaving.
        Dim fs As Stream
        Try
            fs = File.Create(archi)
        Catch Ex As Exception
            MsgBox(msg_mod, MsgBoxStyle.Information, "Info DBM4")
            xOpcion = xopcion_txt
            DataGrid1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            DataGrid1.Visible = True
            Exit Sub
        End Try

        Dim sw As New StreamWriter(fs, UTF8)      'Define sw as a StreamWriter
        Dim XTota As Integer
        XTota = 0
        pCiclo = 0
        Dim jpos, iposq As Integer
        iposq = 0
        jpos = 0
        ' Adds up the selected column widths plus 10 each. For example, widths 200, 300 and 150
        ' give 210 + 310 + 160 = 680. The image test reads row 0 of each column.
        While pCiclo < DataGrid1.ColumnCount
            If DataGrid1.Columns(pCiclo).CellType.Name = "DataGridViewImageCell" AndAlso
            DataGrid1.Item(pCiclo, jpos).ValueType.ToString.ToUpper = "SYSTEM.BYTE[]" Then
                iposq = 1
            End If
            If DataGrid1.Columns(pCiclo).Selected = True Or tiposelect = 1 Then
                XTota = XTota + DataGrid1.Columns(pCiclo).Width + 10
            End If
            pCiclo = pCiclo + 1
        End While
        ' Above 1000 pixels the report keeps its real width, is left-aligned and has no table
        ' borders, and Form3 may offer centering. Otherwise the width is fixed at 900, the report
        ' is centered and borders are 1, so 680 becomes 900.
        If XTota > 1000 Then
            Longitud = XTota.ToString
            xvar = "Left"
            Form3.Boton_Centrar_Html.Enabled = True
            iposq = 0
        Else
            Form3.Boton_Centrar_Html.Enabled = False
            XTota = 900
            Longitud = XTota.ToString
            xvar = "Center"
            iposq = 1

        End If

        ' Only "ES" gives Spanish labels; any other language code falls back to English.
        If Pidioma = "EN" Then
            textoInforme = "Report "
            textoParametros = "Parameters: "

        ElseIf Pidioma = "ES" Then
            textoInforme = "Informe "
            textoParametros = "Parametros: "
        Else
            textoInforme = "Report "
            textoParametros = "Parameters: "
        End If
        With sw
            .WriteLine("</head>")
            .WriteLine("<body leftmargin='3' rightmargin='3' topmargin='8'>")
            .WriteLine("<p><table border='0' cellspacing='0'cellpadding='3' align='" & xvar & "' height='10' width='" & Longitud & "'>")
            .WriteLine("<tbody><tr>")
            .WriteLine("<td bgcolor='#00699B' height='40' valign='center'>")
            ' The grid tab's caption is HTML-encoded into the blue title band.
            .WriteLine("<p>&nbsp; <font size='4'>&nbsp;<font color='#ffffff' face='Arial'><strong>" & textoInforme & System.Net.WebUtility.HtmlEncode(TabPage1.Text) & "</strong></font></font> </p></td></tr><strong></tbody></table>")
        End With
        If xvar = "Center" Then
            sw.WriteLine("</td></tr></tbody></table><HR SIZE=1 ALIGN=" & xvar & " WIDTH='" & Longitud & "'>")
        Else
            sw.WriteLine("</td></tr></tbody></table><BR clear='" & xvar & "'><HR SIZE=1 ALIGN=" & xvar & " WIDTH='" & Longitud & "'><p></p>")
        End If

        ' Centered layouts put the filter text in its own table of the same width. Left layouts
        ' write it as an indented paragraph. In both cases pWhere is encoded.
        If xvar.ToUpper = "CENTER" Then
            sw.WriteLine("<table border='0' cellspacing='0' cellpadding='2' width='" & Longitud & "' bgcolor=''")
            sw.WriteLine("align=center>")
            formatted = "<tr> <td <p class=MsoNormal><b><span style='font-size:10.0pt;font-family:""Calibri"";color:black'<p align='left'>&nbsp;" & textoParametros & System.Net.WebUtility.HtmlEncode(pWhere) & "</p></td></tr></table>"
            sw.WriteLine(formatted)
        Else
            formatted = "<p class=MsoNormal><b><span style='font-size:10.0pt;font-family:""Calibri"";color:black'<p align='" & xvar & "'>&nbsp;&nbsp;&nbsp;&nbsp; " & textoParametros & System.Net.WebUtility.HtmlEncode(pWhere) & "</p>"
            sw.WriteLine(formatted)
        End If
        With sw
            .WriteLine("<p>")
            ' iposq, set by the layout decision above, drives both border and cellspacing, so wide
            ' reports get a borderless grid.
            .WriteLine("<table border='" & iposq.ToString & "' cellspacing='" & iposq.ToString & "' cellpadding='2' width='" & Longitud & "' bgcolor='#F0F7D2'")
            .WriteLine("align='" & xvar & "'>")
            .WriteLine("  <tr>  ")
        End With
        jpos = 0
        pCiclo = 0
        While pCiclo < DataGrid1.ColumnCount
            If DataGrid1.Columns(pCiclo).Selected = True Or tiposelect = 1 Then
                ' The empty Then branch skips image columns whose row-0 value is not a byte array.
                ' Those columns get no header, matching the data loop, which writes nothing for
                ' them.
                If DataGrid1.Columns(pCiclo).CellType.Name = "DataGridViewImageCell" AndAlso
                DataGrid1.Item(pCiclo, jpos).ValueType.ToString.ToUpper <> "SYSTEM.BYTE[]" Then
                Else
                    With sw
                        .WriteLine("<td width='" & (DataGrid1.Columns(pCiclo).Width + 10).ToString & "' height='30' align='middle'><p align='left'><span")
                        .WriteLine("style = 'TEXT-ALIGN: left; FONT-FAMILY: arial; FONT-SIZE: 13px; FONT-WEIGHT: bold'")
                        .WriteLine(">" & System.Net.WebUtility.HtmlEncode(DataGrid1.Columns(pCiclo).HeaderText) & "</span></p></td>")
                    End With
                End If
            End If
            pCiclo = pCiclo + 1
            ProgressBar1.PerformStep()
        End While
        With sw
            .WriteLine("</tr>")
        End With
        jpos = 0
        pCiclo = 0
        vsearch = Trim(pNamefile).ToUpper
        ' A single loop visits cells row by row. pCiclo is the column and jpos the row, and the
        ' loop ends once jpos passes the last row.
        While jpos < DataGrid1.Rows.Count
            If DataGrid1.Columns(pCiclo).Selected = True Or tiposelect = 1 Then
                If DataGrid1.Columns(pCiclo).CellType.Name = "DataGridViewImageCell" And
                    DataGrid1.Item(pCiclo, jpos).ValueType.ToString.ToUpper = "SYSTEM.BYTE[]" Then
                    Dim oDrv As Object 'var for original data
                    oDrv = DataGrid1.Item(pCiclo, jpos).Value  'conversion of data
                    Try
                        ' A database null is treated as an empty array, so it falls into the
                        ' blank-cell branch below.
                        If oDrv IsNot DBNull.Value Then
                            bytesImagen = CType(oDrv, Byte())
                        Else
                            bytesImagen = New Byte() {}
                        End If
                        ' GetUpperBound(0) > 0 requires at least two bytes. An empty array gives
                        ' -1 and a single byte gives 0, and both produce a blank cell.
                        If bytesImagen.GetUpperBound(0) > 0 Then
                            Dim ms As New System.IO.MemoryStream(bytesImagen)
                            ' Bytes that are not a readable image throw here, and the Catch below
                            ' writes a blank cell instead.
                            NewBitmapImage = Image.FromStream(ms)
                            ' The file name is the upper-cased report name plus the row and column
                            ' index, for example CLIENTES3_7.jpeg for row 3, column 7. The page
                            ' refers to it as ..\Images\, which resolves from the INFORMES folder to
                            ' the sibling Images folder.
                            rutaImagen = pdirectory + "\Images\" + vsearch + jpos.ToString + "_" + pCiclo.ToString + ".jpeg"
                            NewBitmapImage.Save(rutaImagen, System.Drawing.Imaging.ImageFormat.Jpeg)
                            NewBitmapImage.Dispose()
                            ms.Dispose()
                            sw.WriteLine("<td bgcolor='#ffffff'")
                            sw.WriteLine(" height='2' valign='top' align='left'><p align='ABSMIDDLE'><img")
                            sw.WriteLine("style='WIDTH: 150px; HEIGHT: 160px'border=1 hspace=0 ")
                            ' Every picture is shown at a fixed 150×160 size, whatever its real
                            ' dimensions.
                            sw.WriteLine("src='..\Images\" + vsearch + jpos.ToString + "_" + pCiclo.ToString + ".jpeg'<img")
                            sw.WriteLine("</font></p></td>")
                        Else
                            NewBitmapImage = Nothing
                            sw.WriteLine("<td bgcolor='#ffffff'")
                            sw.WriteLine(" height='2' valign='top' align='left'><p align='rihgt'><font size='-1'")
                            sw.WriteLine("face=Arial>  </font></p></td>")
                        End If
                    Catch ex As Exception
                        NewBitmapImage = Nothing
                        sw.WriteLine("<td bgcolor='#ffffff'")
                        sw.WriteLine(" height='2' valign='top' align='left'><p align='rihgt'><font size='-1'")
                        sw.WriteLine("face=Arial>  </font></p></td>")
                    End Try
                End If
                ' Non-image columns are written as text; image columns were handled above.
                If DataGrid1.Columns(pCiclo).CellType.Name <> "DataGridViewImageCell" Then
                    If DataGrid1.Columns(pCiclo).Selected = True Or tiposelect = 1 Then
                        With sw
                            .WriteLine("<td width='" & DataGrid1.Columns(pCiclo).Width.ToString & "'" & "bgcolor='#ffffff'")
                            ' LSet pads or cuts the type name to 10 characters. For example,
                            ' SYSTEM.INT32 becomes SYSTEM.INT and SYSTEM.DECIMAL becomes
                            ' SYSTEM.DEC, while SYSTEM.STRING becomes SYSTEM.STR and does not
                            ' match. Numeric cells take the layout alignment (Center or Left); all
                            ' other cells are left-aligned.
                            If LSet(DataGrid1.Item(pCiclo, jpos).ValueType.ToString.ToUpper, 10) = "SYSTEM.INT" Or
                                LSet(DataGrid1.Item(pCiclo, jpos).ValueType.ToString.ToUpper, 10) = "SYSTEM.DEC" Or
                                LSet(DataGrid1.Item(pCiclo, jpos).ValueType.ToString.ToUpper, 10) = "SYSTEM.DOU" Or
                                LSet(DataGrid1.Item(pCiclo, jpos).ValueType.ToString.ToUpper, 10) = "SYSTEM.SIN" Then
                                .WriteLine(" height='2' valign='top' align='" & xvar & "'><p align='rihgt'><span")
                            Else
                                .WriteLine(" height='2' valign='top' align='left'><p align='left'><span")
                            End If
                            .WriteLine("style = 'TEXT-ALIGN: left; FONT-FAMILY: arial; FONT-SIZE: 13px; FONT-WEIGHT: normal'")
                            .WriteLine(">")
                        End With
                        Try
                            ' Blank or whitespace-only values are shown as a dash, and the jump
                            ' skips writing the value but still closes the cell.
                            If Len(Trim(DataGrid1.Item(pCiclo, jpos).FormattedValue.ToString)) = 0 Then
                                sw.WriteLine(" - ")
                                GoTo salte2
                            End If
                            sw.WriteLine(System.Net.WebUtility.HtmlEncode(DataGrid1.Item(pCiclo, jpos).FormattedValue.ToString))
                        Catch ex As Exception
                            sw.WriteLine(System.Net.WebUtility.HtmlEncode(DataGrid1.Item(pCiclo, jpos).FormattedValue.ToString))
                        End Try
salte2:
                        sw.WriteLine("</span></p></td>")
                    End If

                End If
            End If
            pCiclo = pCiclo + 1
            ' After the last column the row is closed, a new one is opened and the row index
            ' advances. The final empty row opened here is closed by the table end below.
            If pCiclo >= DataGrid1.Columns.Count Then
                pCiclo = 0
                sw.WriteLine("</tr>")
                sw.WriteLine("  <tr>  ")
                jpos = jpos + 1
            End If
        End While
        With sw
            .WriteLine("</tr></table></p></p><BR>")
            .WriteLine("</body>")
        End With

        sw.Close()
        ' pinforme keeps the path of the last generated report for other parts of the form.
        pinforme = archi
        ' The page is shown only while pError is zero. Otherwise pError is cleared and the grid is
        ' made visible again.
        If pError = 0 Then
            Dim uri As New Uri(archi)
            Form3.WebBrowser1.Url = uri
            Application.DoEvents()
            If DataGrid1.RowCount > 84 Then
                ' Page counts assume about 65 rows per page once there are more than 84 rows. For
                ' example, 200 rows gives 200 / 65 ≈ 3.08, which rounds to 3.
                Form3.Texto_Barra_info_Form3.Text = "Reporte Generado " & archi & "   No. de páginas aproximadas " & Math.Round(DataGrid1.RowCount / 65, 0).ToString
            Else
                Form3.Texto_Barra_info_Form3.Text = "Reporte Generado " & archi & "   No. de páginas 1"
            End If
            Form3.Combobox_report_web.Text = uri.ToString
            Form3.Combobox_report_web.ToolTipText = Form3.Combobox_report_web.Text
            ProgressBar1.Visible = False
            Form3.Show()
            Form3.WindowState = FormWindowState.Maximized
            ' The browser is sized from the maximized form, leaving 30 pixels horizontally and 90
            ' vertically for the form's own controls.
            Form3.WebBrowser1.Width = Form3.Width - 30
            Form3.WebBrowser1.Height = Form3.Height - 90
        Else
            pError = 0
            DataGrid1.Visible = True
        End If
        ' The working directory is set back to the folder captured at the start, so later relative
        ' paths resolve from the application folder.
        My.Computer.FileSystem.CurrentDirectory = pdirectory
        DataGrid1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        Textobarrainferior.Text = " "
    End Sub


    ''' <summary>
    ''' With exporting allowed this handler does nothing further; it only shows the restriction
    ''' message when export is off.
    ''' </summary>
    Private Sub Report_PDF_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Report_PDF.Click
        If pExporta = False Then
            MsgBox(msg_mod, MsgBoxStyle.Information, "Info DBM4")
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Produces a tab-separated text file from the grid selection by going through the clipboard
    ''' rather than walking the cells.
    ''' </summary>
    Private Sub Report_texto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Report_texto.Click
        If pExporta = False Then
            MsgBox(msg_mod, MsgBoxStyle.Information, "Info DBM4")
            Exit Sub
        End If
        DataGrid1.Visible = False
        ProgressBar1.Maximum = 150
        pdirectory = My.Computer.FileSystem.CurrentDirectory
        Dim xarchi As String
        xarchi = pdirectory + "\INFORMES\" + RTrim(pNamefile) + "_Reporte.txt"
        If File.Exists(xarchi) = True Then
            Try
                File.Delete(xarchi)
            Catch ex As Exception
                xarchi = pdirectory + "\INFORMES\" + RTrim(pNamefile) + "_Reporte" + TimeOfDay.ToBinary.ToString + ".txt"
            End Try
        End If
        Dim Opcionselect As Integer
        Textobarrainferior.Text = msg_espere
        ProgressBar1.Visible = True
        Application.DoEvents()
        ProgressBar1.Value = 10
        DataGrid1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGrid1.AlternatingRowsDefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
        DataGrid1.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithAutoHeaderText
        ' And binds tighter than Or here. The whole grid is selected when zero or one cell is
        ' selected, or when full-row mode has exactly one row's worth of cells selected.
        If DataGrid1.SelectedCells.Count = 1 Or DataGrid1.SelectedCells.Count = 0 Or DataGrid1.SelectedCells.Count = DataGrid1.ColumnCount And DataGrid1.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            DataGrid1.SelectAll()
        End If
        If DataGrid1.AreAllCellsSelected(True) = True Then
            Opcionselect = 1
        ElseIf DataGrid1.SelectedColumns.Count > 0 Then
            Opcionselect = 2
        End If
        ' With EnableWithAutoHeaderText the copied content includes column headers. The True
        ' argument keeps the data on the clipboard after the application exits.
        Clipboard.SetDataObject(DataGrid1.GetClipboardContent, True)
        ProgressBar1.Value = 20
        Dim fs As Stream
        Try
            fs = File.Create(xarchi)
        Catch Ex As Exception
            MsgBox(msg_erroropenexcel, MsgBoxStyle.Information, "Info DBM4")
            DataGrid1.Visible = True
            DataGrid1.Focus()
            Exit Sub
        End Try
        ' Unicode here is UTF-16 little-endian, so the file starts with the matching byte-order
        ' mark.
        Dim sw As New StreamWriter(fs, Unicode)      'Define sw as a StreamWriter
        Dim chain As String
        chain = Clipboard.GetText(TextDataFormat.UnicodeText)
        ProgressBar1.Value = 30
        ' The whole clipboard text is assigned as the writer's line terminator, so the single
        ' WriteLine call writes exactly that text.
        sw.NewLine = chain
        sw.WriteLine()
        sw.Close()
        ProgressBar1.Value = 140
        System.Windows.Forms.Application.DoEvents()
        DataGrid1.ClearSelection()
        Dim pProcess As Process
        pProcess = New Diagnostics.Process()
        pProcess.StartInfo.FileName = xarchi
        Textobarrainferior.Text = " "
        Try
            ' Starting a process with the .txt path as its file name opens it in whatever program
            ' the system associates with that extension.
            pProcess.Start()
            Textobarrainferior.Text = msg_opergood
        Catch ex As Exception
            MsgBox(ex.Message)
            pProcess.Dispose()
        End Try
        DataGrid1.Visible = True
        DataGrid1.Focus()
        ProgressBar1.Visible = False
        pProcess.Dispose()
        System.Windows.Forms.Application.DoEvents()
        Textobarrainferior.Text = " "
    End Sub


    Private Sub Save_Report_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Save_Report.ButtonClick
        ' Clicking the main part of the split button opens the same drop-down as its arrow, so
        ' both parts show the report choices.
        Save_Report.ShowDropDown()
    End Sub
    Private Sub QReportToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles QReportToolStripMenuItem.Click
        ' Any access level above 2 is refused.
        If xAcceso > 2 Then
            MsgBox(msg_mod, MsgBoxStyle.Information, "Info DBM4")
            Exit Sub
        End If
        Treev1.CollapseAll()
        ' Assumes the tree has a first root node with at least one child, which becomes the
        ' selected node.
        Treev1.SelectedNode = Treev1.Nodes(0).Nodes(0)
        ' When a table view is open it is closed. The toolbar is reset so only open and search
        ' stay enabled, and the record navigation and editing buttons are disabled.
        If TabControl1.Visible = True Then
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
            pWindow = 0   ' no se han abierto ventanas
        End If
        FormQReport.Show()

    End Sub
    ''' <summary>
    ''' Opens Form3 on a blank page so the user can type an address or browse for a saved report.
    ''' </summary>
    Private Sub VisorWebDocumentosToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VisorWebDocumentosToolStripMenuItem.Click
        ProgressBar1.Visible = False
        Dim uri As New Uri("about:blank")
        Form3.WebBrowser1.Url = uri
        Application.DoEvents()
        Form3.Texto_Barra_info_Form3.Text = "Escriba una direccion Web o utilice el icono Abrir para buscar un informe"
        Form3.Combobox_report_web.Focus()
        Form3.Show()
        Form3.WindowState = FormWindowState.Maximized
        Form3.WebBrowser1.Width = Form3.Width - 30
        Form3.WebBrowser1.Height = Form3.Height - 90
    End Sub
    Private Sub OptionsToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Menu_Opt.Click
        ' Only access level 1 passes this check.
        If xAcceso <> 1 Then
            MsgBox(msg_mod, MsgBoxStyle.Information, "Info DBM4")
            Exit Sub
        End If
    End Sub
    Private Sub QWizard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Menu_Asiste.Click
        ' Like the query report entry, but limited to access level 1; the same view reset is done
        ' before the setup form is shown.
        If xAcceso <> 1 Then
            MsgBox(msg_mod, MsgBoxStyle.Information, "Info DBM4")
            Exit Sub
        End If
        Treev1.CollapseAll()
        Treev1.SelectedNode = Treev1.Nodes(0).Nodes(0)
        If TabControl1.Visible = True Then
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
            pWindow = 0   ' no se han abierto ventanas
        End If
        ' Opacity is forced to 1 in case the setup form was left faded or hidden earlier.
        FormSetup.Opacity = 1
        FormSetup.Visible = True
        FormSetup.Show()
    End Sub
    Private Sub ImagenUser_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImagenUser.Click
        ' The shared pCiclo is set to 1 before the login form opens; the same field serves as the
        ' column index in the report exports.
        pCiclo = 1
        LoginForm1.Username.Text = ""
        LoginForm1.Password.Text = ""
        LoginForm1.Show()
        LoginForm1.Username.Focus()
    End Sub
    ''' <summary>
    ''' Handling DataError, even with an empty body, stops DataGrid2 from showing its default error
    ''' dialog, and bad cell values are dropped without notice.
    ''' </summary>
    Private Sub DataGrid2_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGrid2.DataError
    End Sub

End Class
