' Event handlers for the generated field controls on Form1's data tabs. They pick files into text
' fields, preview images, launch files with their associated program, toggle picture sizes and
' reformat date pickers after their calendar closes. Each handler walks the Controls collection of
' TabPage1 when pRelation is 0, and of TabPageMulti1 otherwise, starting at index 3. It finds its
' partner controls by their position relative to the matching control, so the handlers depend on
' the order in which the controls were added. The browse handlers save the working directory in
' pdirectory on entry and put it back after the dialog.
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.IO
Partial Module Modulo_Opciones_Iconos

    ''' <summary>
    ''' Handles the image browse button. It finds the focused Button on the active tab and opens the
    ''' dialog in the folder named by the text box just before it. On OK it writes the chosen path
    ''' into that text box. Unless xOpcion is "ADD", it also shows the file in the PictureBox two
    ''' places after the button. A cancelled dialog changes no field.
    ''' </summary>
    Sub BotonImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Botonimage.Click
        pdirectory = My.Computer.FileSystem.CurrentDirectory
        Form1.OpenFileDialog1.Filter = "Imagenes (*.bmp  *.jpg  *.jpeg  *.gif) |*.bmp;*.jpg;*.jpeg;*.gif| Todos (*.*)|*.*"
        ' Controls before index 3 are never examined, so none of them can be taken for the clicked
        ' button.
        Dim i As Integer = 3
        If pRelation = 0 Then
            While i < Form1.TabPage1.Controls.Count
                ' Only the focused button matches, so this depends on the click having moved focus
                ' to the button that raised the event.
                If Form1.TabPage1.Controls(i).GetType.ToString = "System.Windows.Forms.Button" And Form1.TabPage1.Controls(i).Focused = True Then
                    Form1.OpenFileDialog1.InitialDirectory = Form1.TabPage1.Controls(i - 1).Text
                    If Form1.OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        Form1.TabPage1.Controls(i - 1).Text = Form1.OpenFileDialog1.FileName
                        Form1.TabPage1.Controls(i - 1).Focus()
                        If xOpcion <> "ADD" Then
                            Dim Mypicture As PictureBox
                            ' With the text box at k and this button at k+1, this reaches the
                            ' picture box at k+3, which BotonImage2_Click reaches as i + 1 from
                            ' its own button at k+2.
                            Mypicture = Form1.TabPage1.Controls(i + 2)
                            Mypicture.Focus()
                            Mypicture.SizeMode = PictureBoxSizeMode.Zoom
                            Mypicture.BorderStyle = BorderStyle.None
                            ' ImageLocation makes the picture box load the image from the chosen
                            ' path on disk.
                            Mypicture.ImageLocation = Form1.TabPage1.Controls(i - 1).Text
                            Mypicture.ResumeLayout()
                        End If
                        Ajustes_Pantalla()
                        Form1.TabPage1.Controls(i - 1).Focus()
                        ' Setting i to 1000 ends the scan after the first match, provided the tab
                        ' holds fewer than 1000 controls.
                        i = 1000
                    End If
                End If
                i = i + 1
            End While
        Else
            While i < Form1.TabPageMulti1.Controls.Count
                ' Same search and offsets as the single-record branch, applied to TabPageMulti1.
                If Form1.TabPageMulti1.Controls(i).GetType.ToString = "System.Windows.Forms.Button" And Form1.TabPageMulti1.Controls(i).Focused = True Then
                    Form1.OpenFileDialog1.InitialDirectory = Form1.TabPageMulti1.Controls(i - 1).Text
                    If Form1.OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        Form1.TabPageMulti1.Controls(i - 1).Text = Form1.OpenFileDialog1.FileName
                        Form1.TabPageMulti1.Controls(i - 1).Focus()
                        If xOpcion <> "ADD" Then
                            Dim Mypicture As PictureBox
                            Mypicture = Form1.TabPageMulti1.Controls(i + 2)
                            Mypicture.Focus()
                            Mypicture.SizeMode = PictureBoxSizeMode.Zoom
                            Mypicture.BorderStyle = BorderStyle.None
                            Mypicture.ImageLocation = Form1.TabPageMulti1.Controls(i - 1).Text
                            Mypicture.ResumeLayout()
                        End If
                        i = 1000
                    End If
                End If

                i = i + 1
            End While
            ' Here Ajustes_Pantalla runs after the loop whether or not a file was chosen, while
            ' the single-record branch calls it only after OK.
            Ajustes_Pantalla()

            'Esto en el caso de multiregistro
        End If
        ' The file dialog can move the process working directory. Restoring pdirectory keeps
        ' relative paths, such as Images\Prueba.jpeg below, resolving from the same folder.
        My.Computer.FileSystem.CurrentDirectory = pdirectory
    End Sub


    ''' <summary>
    ''' Handles the view button. It launches a file with Process.Start, taking the path from the
    ''' text box two controls before the focused button. For SYSBYTE fields on the single-record
    ''' tab, it instead launches a saved copy of the image held in the picture box right after the
    ''' button.
    ''' </summary>
    Sub BotonImage2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Botonimage2.Click
        pdirectory = My.Computer.FileSystem.CurrentDirectory
        Dim i As Integer = 3
        If pRelation = 0 Then
            While i < Form1.TabPage1.Controls.Count
                If Form1.TabPage1.Controls(i).GetType.ToString = "System.Windows.Forms.Button" And Form1.TabPage1.Controls(i).Focused = True Then

                    Dim proceso As New Process

                    ' Fields named with a SYSBYTE prefix keep the image in the picture box instead
                    ' of a path. The image is written to a file first so the default program has
                    ' something to open; a failure to write it is shown like a failure to open.
                    Try
                        If Form1.TabPage1.Controls(i + 1).Name.StartsWith("SYSBYTE") Then
                            Dim BitImage As PictureBox = Form1.TabPage1.Controls(i + 1)
                            Dim xImagen As Image = BitImage.Image
                            ' This relative path resolves against the current working directory,
                            ' and each view overwrites the same file. If it cannot be written, the
                            ' exception reaches the Catch below and its message is shown.
                            xImagen.Save("Images\Prueba.jpeg")
                            proceso.StartInfo.FileName = "Images\Prueba.jpeg"
                        Else
                            ' This is the same text box the browse button fills at its own i - 1.
                            proceso.StartInfo.FileName = Form1.TabPage1.Controls(i - 2).Text
                        End If
                        proceso.Start()
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    Finally
                        ' Dispose releases only this Process object; the launched program keeps
                        ' running.
                        proceso.Dispose()
                    End Try
                    i = 1000
                End If

                i = i + 1
            End While
        Else
            'Esto en el caso de multiregistro
            While i < Form1.TabPageMulti1.Controls.Count
                If Form1.TabPageMulti1.Controls(i).GetType.ToString = "System.Windows.Forms.Button" And Form1.TabPageMulti1.Controls(i).Focused = True Then
                    Dim proceso As New Process
                    ' The multi-record branch has no SYSBYTE case and always launches the text of
                    ' control i - 2.
                    proceso.StartInfo.FileName = Form1.TabPageMulti1.Controls(i - 2).Text
                    Try
                        proceso.Start()
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    Finally
                        proceso.Dispose()
                    End Try
                    i = 1000
                End If

                i = i + 1
            End While

        End If
        My.Computer.FileSystem.CurrentDirectory = pdirectory
    End Sub


    ''' <summary>
    ''' Launches the file named in the text box two places before the first Button named "File" on
    ''' the active tab. Focus is not checked, so if there are several such buttons, the first one in
    ''' control order is used.
    ''' </summary>
    Sub BotonFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotonFile.Click
        pdirectory = My.Computer.FileSystem.CurrentDirectory
        Dim i As Integer = 3
        If pRelation = 0 Then
            While i <> Form1.TabPage1.Controls.Count
                If Form1.TabPage1.Controls(i).GetType.ToString = "System.Windows.Forms.Button" And Form1.TabPage1.Controls(i).Name = "File" Then
                    Dim proceso As New Process
                    proceso.StartInfo.FileName = Form1.TabPage1.Controls(i - 2).Text
                    Try
                        proceso.Start()
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    Finally
                        proceso.Dispose()
                    End Try
                    ' Exit Sub skips the directory restore at the end of the method.
                    Exit Sub
                End If
                i = i + 1
            End While
        Else
            While i <> Form1.TabPageMulti1.Controls.Count
                If Form1.TabPageMulti1.Controls(i).GetType.ToString = "System.Windows.Forms.Button" And Form1.TabPageMulti1.Controls(i).Name = "File" Then
                    Dim proceso As New Process
                    proceso.StartInfo.FileName = Form1.TabPageMulti1.Controls(i - 2).Text
                    Try
                        proceso.Start()
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    Finally
                        proceso.Dispose()
                    End Try
                    Exit Sub
                End If
                i = i + 1
            End While
            'Esto en el caso de multiregistro
        End If
        My.Computer.FileSystem.CurrentDirectory = pdirectory
    End Sub
    ''' <summary>
    ''' Browse handler for the Button named "File2". It shows OpenFileDialog1 with whatever Filter
    ''' was last set on it and writes the chosen path into the control just before the button. Focus
    ''' returns to that control even when the dialog is cancelled.
    ''' </summary>
    Sub BotonFile2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotonFile2.Click
        pdirectory = My.Computer.FileSystem.CurrentDirectory
        Dim i As Integer = 3
        If pRelation = 0 Then
            While i <> Form1.TabPage1.Controls.Count
                If Form1.TabPage1.Controls(i).GetType.ToString = "System.Windows.Forms.Button" And Form1.TabPage1.Controls(i).Name = "File2" Then
                    If Form1.OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        Form1.TabPage1.Controls(i - 1).Text = Form1.OpenFileDialog1.FileName
                    End If
                    Form1.TabPage1.Controls(i - 1).Focus()
                    ' The directory is restored here because Exit Sub skips the restore at the end
                    ' of the method.
                    My.Computer.FileSystem.CurrentDirectory = pdirectory
                    Exit Sub
                End If
                i = i + 1
            End While
        Else
            While i <> Form1.TabPageMulti1.Controls.Count
                If Form1.TabPageMulti1.Controls(i).GetType.ToString = "System.Windows.Forms.Button" And Form1.TabPageMulti1.Controls(i).Name = "File2" Then
                    If Form1.OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        Form1.TabPageMulti1.Controls(i - 1).Text = Form1.OpenFileDialog1.FileName
                    End If

                    Form1.TabPageMulti1.Controls(i - 1).Focus()
                    My.Computer.FileSystem.CurrentDirectory = pdirectory
                    Exit Sub
                End If

                i = i + 1
            End While
        End If
        My.Computer.FileSystem.CurrentDirectory = pdirectory
    End Sub
    ''' <summary>
    ''' Toggles the size of every PictureBox on the active tab, not only the one clicked. Starting
    ''' from 200 by 150, three clicks give heights 250, 350 and 450, each adding 100 to both sides
    ''' and raising the box 20 pixels. The fourth click finds 450, which is not below 450, and
    ''' resets the box to 200 by 150.
    ''' </summary>
    Sub MyImage_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyImage.MouseClick
        Dim i As Integer = 3
        If pRelation = 0 Then
            While i <> Form1.TabPage1.Controls.Count
                If Form1.TabPage1.Controls(i).GetType.ToString = "System.Windows.Forms.PictureBox" Then
                    Dim Mypicture As PictureBox
                    Mypicture = Form1.TabPage1.Controls(i)
                    Mypicture.SizeMode = PictureBoxSizeMode.Zoom
                    If Form1.TabPage1.Controls(i).Height < 450 Then
                        'Agrandamos la foto y el contenedor
                        Form1.TabPage1.Controls(i).Height = Form1.TabPage1.Controls(i).Height + 100
                        Form1.TabPage1.Controls(i).Width = Form1.TabPage1.Controls(i).Width + 100
                        Form1.TabPage1.Controls(i).Top = Form1.TabPage1.Controls(i).Location.Y - 20
                    Else
                        Form1.TabPage1.Controls(i).Height = 150
                        Form1.TabPage1.Controls(i).Width = 200
                        ' Aligning with the top of the preceding control undoes the 20-pixel lifts
                        ' made by the enlarge steps.
                        Form1.TabPage1.Controls(i).Top = Form1.TabPage1.Controls(i - 1).Location.Y
                    End If
                End If
                i = i + 1
            End While
        Else
            While i <> Form1.TabPageMulti1.Controls.Count
                If Form1.TabPageMulti1.Controls(i).GetType.ToString = "System.Windows.Forms.PictureBox" Then
                    Dim Mypicture As PictureBox
                    Mypicture = Form1.TabPageMulti1.Controls(i)
                    Mypicture.SizeMode = PictureBoxSizeMode.Zoom
                    If Form1.TabPageMulti1.Controls(i).Height < 450 Then
                        Form1.TabPageMulti1.Controls(i).Height = Form1.TabPageMulti1.Controls(i).Height + 100
                        Form1.TabPageMulti1.Controls(i).Width = Form1.TabPageMulti1.Controls(i).Width + 100
                        Form1.TabPageMulti1.Controls(i).Top = Form1.TabPageMulti1.Controls(i).Location.Y - 20
                    Else
                        Form1.TabPageMulti1.Controls(i).Height = 150
                        Form1.TabPageMulti1.Controls(i).Width = 200
                        Form1.TabPageMulti1.Controls(i).Top = Form1.TabPageMulti1.Controls(i - 1).Location.Y
                    End If
                End If
                i = i + 1
            End While
        End If
    End Sub


    ''' <summary>
    ''' Runs after a date picker's calendar closes. It finds the DateTimePicker on the active tab
    ''' whose Name equals that of Form1.ActiveControl, switches it to the short date format and
    ''' writes its Text back to itself. It then pumps pending window messages with
    ''' Application.DoEvents.
    ''' </summary>
    Sub FechaCampo_closeup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fechacampo.CloseUp
        Dim i As Integer = 3
        If pRelation = 0 Then
            While i <> Form1.TabPage1.Controls.Count
                ' Only the picker whose name matches the form's active control is changed, and the
                ' loop stops at the first such match.
                If Form1.TabPage1.Controls(i).GetType.ToString = "System.Windows.Forms.DateTimePicker" And Form1.TabPage1.Controls(i).Name = Form1.ActiveControl.Name Then
                    Dim miFecha As DateTimePicker = Form1.TabPage1.Controls(i)
                    miFecha.Format = DateTimePickerFormat.Short
                    miFecha.Text = Form1.TabPage1.Controls(i).Text
                    Form1.TabPage1.Controls(i).Focus()
                    Application.DoEvents()
                    Exit While
                End If

                i = i + 1
            End While
        Else
            'Esto es del caso multiregistro
            While i <> Form1.TabPageMulti1.Controls.Count
                ' Unlike the single-record branch, this branch does not give the picker focus.
                If Form1.TabPageMulti1.Controls(i).GetType.ToString = "System.Windows.Forms.DateTimePicker" And Form1.TabPageMulti1.Controls(i).Name = Form1.ActiveControl.Name Then
                    Dim miFecha As DateTimePicker = Form1.TabPageMulti1.Controls(i)
                    miFecha.Format = DateTimePickerFormat.Short
                    miFecha.Text = Form1.TabPageMulti1.Controls(i).Text
                    Application.DoEvents()
                    Exit While
                End If
                i = i + 1
            End While
        End If
    End Sub


End Module
