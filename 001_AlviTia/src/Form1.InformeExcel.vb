' Exports the grid to an Excel file and opens it, driven by the report button's click. The current
' grid selection, or the whole grid when nothing is selected, is copied to the clipboard as HTML.
' That HTML is written into an .xls file under INFORMES, which is then opened as a late-bound
' workbook through GetObject. The workbook's header and body fonts are set, and columns are
' removed: the first column, columns whose grid column is not selected (matched by header text),
' and columns with blank headers. It saves and closes the workbook before the file is launched
' with its associated program. Form-level fields such as pNamefile, pCiclo, pCols, pcolname and
' tiposelect carry state between the steps.
Imports System.Data.SqlClient ' libreria de sql 2000 2005
Imports System.IO
Imports System.Text

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub Report_Excel_Multicols() Handles Report_Excel.Click
        Dim objExcel As Object

        ' The steps set the bar to fixed values from 10 up to 140, with at most one step per
        ' column in the matching loop, so a maximum of 150 is never passed.
        ProgressBar1.Maximum = 150
        pdirectory = My.Computer.FileSystem.CurrentDirectory
        Dim datacols As Integer = 0
        Dim pFile As String = pdirectory & "\INFORMES\" & RTrim(pNamefile) & "_Reporte.xls"

        ' An older report of the same name is removed first; if it cannot be deleted, the export
        ' stops with a message.
        If File.Exists(pFile) Then
            Try
                File.Delete(pFile)
            Catch ex As Exception
                MsgBox(msg_erroropenexcel, MsgBoxStyle.Information, "Info DBM4")
                ProgressBar1.Visible = False
                Textobarrainferior.Text = " "
                Application.DoEvents()
                Exit Sub
            End Try
        End If


        Textobarrainferior.Text = msg_espere
        ProgressBar1.Visible = True
        Application.DoEvents()
        ProgressBar1.Value = 10
        DataGrid1.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        ' With nothing selected, for example after an earlier report, the whole grid is copied.
        If DataGrid1.SelectedCells.Count = 0 Then DataGrid1.SelectAll()
        tiposelect = 2
        ' Passing True keeps the copied data on the clipboard after the application exits.
        Clipboard.SetDataObject(DataGrid1.GetClipboardContent, True)
        Dim fs As Stream
        ProgressBar1.Value = 20
        Try
            fs = File.Create(pFile)
        Catch ex As Exception
            MsgBox(msg_erroropenexcel, MsgBoxStyle.Information, "Info DBM4")
            ProgressBar1.Visible = False
            Textobarrainferior.Text = " "
            Application.DoEvents()
            Exit Sub
        End Try

        ' Setting NewLine to the HTML and calling WriteLine with no argument writes only that
        ' string, so the file holds exactly the clipboard's HTML text.
        Dim sw As New StreamWriter(fs, System.Text.Encoding.UTF8)
        Dim s As String = Clipboard.GetText(TextDataFormat.Html)
        ProgressBar1.Value = 30
        sw.NewLine = s
        sw.WriteLine()

        ' Escribo en el Flujo de datos y Cierro el archivo
        sw.Close()

        Try
            ' GetObject with a file path returns the workbook, and every later call on it is
            ' resolved at run time. The sheet is addressed by the file's base name.
            objExcel = GetObject(pFile)
            objExcel.Windows(RTrim(pNamefile) & "_Reporte.xls").Visible = True
            objExcel.Worksheets(RTrim(pNamefile) & "_Reporte").Range("A1:AZ1").HorizontalAlignment = 2
            objExcel.Worksheets(RTrim(pNamefile) & "_Reporte").Columns("A:Z").ColumnWidth = 200

        Catch ex As Exception
            MsgBox(ex.Message)
            ProgressBar1.Value = 100
            ProgressBar1.Visible = False

            If objExcel IsNot Nothing Then objExcel.Close()
            objExcel = Nothing
            Application.DoEvents()
            Exit Sub
        End Try
        ProgressBar1.Value = 55
        datacols = DataGrid1.ColumnCount
        pCiclo = 0
        pCols = 1

        Do While pCiclo < datacols
            ' Header cells start at column 2 because column A is still present here and is only
            ' deleted further down.
            With objExcel.Worksheets(RTrim(pNamefile) & "_Reporte").Cells(1, pCols + 1)
                .font.size = 10
                .font.name = "Verdana"
                .font.FontStyle = "Negrita"
            End With

            pCols = pCols + 1
            pCiclo = pCiclo + 1
        Loop

        With objExcel.Worksheets(RTrim(pNamefile) & "_Reporte").Range("A2:Z111")
            .font.size = 10
            .font.name = "Arial"
        End With

        ProgressBar1.Value = 75

        ' Deleting column A shifts every remaining column one place left. The matching below
        ' therefore compares grid headers with the shifted header row.
        objExcel.Worksheets(RTrim(pNamefile) & "_Reporte").Range("A:A").entirecolumn.delete
        objExcel.Worksheets(RTrim(pNamefile) & "_Reporte").Columns.AutoFit
        objExcel.Worksheets(RTrim(pNamefile) & "_Reporte").Rows.AutoFit

        Try
            objExcel.save()
        Catch ex As Exception
            MsgBox(ex.Message)
            ProgressBar1.Visible = False
            objExcel.Close()
            objExcel = Nothing
            Application.DoEvents()
            Exit Sub
        End Try

        Application.DoEvents()

        If tiposelect = 2 Then
            pCiclo = 0
            pCols = 1
            Dim codCol As Integer = 1
            Dim pExColname As String
            pcolname = ""
            Do While pCiclo < DataGrid1.ColumnCount
                If DataGrid1.Columns(pCiclo).Selected = False Then
                    pExColname = Trim(DataGrid1.Columns(pCiclo).HeaderText).ToUpper
                    ' Walks the header row from column 1 until the upper-cased, trimmed text
                    ' matches, or codCol passes ColumnCount + 1. Only a match within that bound
                    ' adds a range.
                    Do Until pExColname = Trim(objExcel.Worksheets(RTrim(pNamefile) & "_Reporte").Cells(1, codCol).value).ToUpper Or codCol > DataGrid1.ColumnCount + 1
                        codCol = codCol + 1
                    Loop
                    If codCol <= DataGrid1.ColumnCount + 1 Then
                        Dim addcol As String = objExcel.Worksheets(RTrim(pNamefile) & "_Reporte").Cells(1, codCol).address(False, False)
                        ' The row number is dropped from the address, so "C1" gives "C" and the
                        ' range "C:C", and "AB1" gives "AB:AB".
                        addcol = Mid(addcol, 1, Len(addcol) - 1)
                        addcol = addcol & ":" & addcol
                        If pcolname = "" Then
                            ' Addresses are joined with "," into one range so a single delete
                            ' removes them all.
                            pcolname = addcol
                        Else
                            pcolname = pcolname & "," & addcol
                        End If
                    End If
                End If
                pCiclo = pCiclo + 1
                pCols = pCols + 1
                codCol = 1
                If ProgressBar1.Value < 90 Then ProgressBar1.Value = ProgressBar1.Value + 1
            Loop

            ' After the loop pCiclo equals ColumnCount. For 3 grid columns it becomes 4, so column
            ' D is also added to the delete range.
            pCiclo = pCiclo + 1

            Dim addcolEx As String = objExcel.Worksheets(RTrim(pNamefile) & "_Reporte").Cells(1, pCiclo).address(False, False)
            addcolEx = Mid(addcolEx, 1, Len(addcolEx) - 1)
            If pcolname <> "" Then
                addcolEx = addcolEx & ":" & addcolEx
                pcolname = pcolname & "," & addcolEx
            Else
                pcolname = addcolEx & ":" & addcolEx
            End If

            Try
                ' A failed delete or save only shows the message; the method then continues with
                ' the blank-header pass.
                objExcel.Worksheets(RTrim(pNamefile) & "_Reporte").Range(pcolname).entirecolumn.delete
                objExcel.save()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

            pcolname = ""
            pCols = 0
            Do While pCols < DataGrid1.ColumnCount
                ' Columns whose header cell is empty after the deletion are gathered into the same
                ' kind of comma-joined range and removed in one delete.
                If Trim(objExcel.Worksheets(RTrim(pNamefile) & "_Reporte").Cells(1, pCols + 1).value) = "" Then

                    addcolEx = objExcel.Worksheets(RTrim(pNamefile) & "_Reporte").Cells(1, pCols + 1).address(False, False)
                    addcolEx = Mid(addcolEx, 1, Len(addcolEx) - 1)
                    If pcolname <> "" Then
                        addcolEx = addcolEx & ":" & addcolEx
                        pcolname = pcolname & "," & addcolEx
                    Else
                        pcolname = addcolEx & ":" & addcolEx
                    End If
                End If
                pCols = pCols + 1
            Loop

            If pcolname <> "" Then
                objExcel.Worksheets(RTrim(pNamefile) & "_Reporte").Range(pcolname).entirecolumn.delete
                objExcel.save()
            End If

        End If

        ProgressBar1.Value = 140
        Application.DoEvents()
        ' The workbook is closed before the file is launched, so the associated program opens the
        ' saved file rather than this instance.
        objExcel.Close()
        objExcel = Nothing
        ' Clearing the selection means the next export with no new selection copies the whole
        ' grid.
        DataGrid1.ClearSelection()
        Dim pProcess As New System.Diagnostics.Process()
        pProcess.StartInfo.FileName = pFile
        Textobarrainferior.Text = " "
        Try
            pProcess.Start()
            Textobarrainferior.Text = msg_opergood
        Catch ex As Exception
            MsgBox("(*) " & ex.Message)
            pProcess.Dispose()
            ProgressBar1.Value = 100
            ProgressBar1.Visible = False
        End Try
        ProgressBar1.Visible = False
        pProcess.Dispose()
        Application.DoEvents()

        DataGrid1.Visible = True
        Textobarrainferior.Text = " "
    End Sub
End Class
