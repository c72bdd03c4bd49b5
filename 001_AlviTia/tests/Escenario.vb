Imports System.IO
Imports System.Threading
Imports Mono.Data.Sqlite

''' <summary>
''' Runs a test's steps as the program would: on a UI thread of their own (so the forms' default
''' instances are new), in a fresh copy of the working folder, answering the modal windows that
''' show on the way with the answers the test queued, and keeping the texts they showed.
''' </summary>
Friend Module Escenario
    Public ReadOnly Mensajes As New List(Of String)
    Private ReadOnly respuestas As New Queue(Of Object)

    Public ReadOnly Property Formas As AlviTia.My.MyProject.MyForms
        Get
            Return AlviTia.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Answers for the next modal windows: a DialogResult, or a file to choose in a file dialog.</summary>
    Public Sub Responder(ParamArray resultados() As Object)
        For Each r As Object In resultados
            respuestas.Enqueue(r)
        Next
    End Sub

    ''' <summary>Runs SQL on a database of the working folder, before or after the program uses it.</summary>
    Public Function Sql(ByVal base As String, ByVal texto As String) As Object
        Using cn As New SqliteConnection("Data Source=" & base & ";Journal Mode=WAL")
            Dim nueva As Boolean = Not File.Exists(base)
            cn.Open()
            If nueva Then
                Using script As New SqliteCommand(File.ReadAllText(base & ".sql"), cn)
                    script.ExecuteNonQuery()
                End Using
            End If
            Using cm As New SqliteCommand(texto, cn)
                Return cm.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>A start of the program; with otraVez the working folder of the previous one is kept.</summary>
    Public Sub Ejecuta(ByVal pasos As Action, Optional ByVal antes As Action = Nothing, Optional ByVal otraVez As Boolean = False)
        If Not otraVez Then
            Dim carpeta As String = Path.Combine(Path.GetTempPath(), "alvitia-" & Guid.NewGuid().ToString("N"))
            For Each sub_ As String In {"SETDBF", "DATABASE", "Iconos", "Images", "INFORMES"}
                Directory.CreateDirectory(Path.Combine(carpeta, sub_))
                For Each f As String In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, sub_))
                    If Not f.EndsWith(".dbc") Then File.Copy(f, Path.Combine(carpeta, sub_, Path.GetFileName(f)))
                Next
            Next
            Environment.CurrentDirectory = carpeta
        End If
        Mensajes.Clear()
        respuestas.Clear()
        If antes IsNot Nothing Then antes()
        Dim fallo As Exception = Nothing
        Dim hilo As New Thread(
            Sub()
                Dim reloj As New Windows.Forms.Timer With {.Interval = 50}
                AddHandler reloj.Tick, AddressOf Responde
                reloj.Start()
                Try
                    pasos()
                Catch ex As Exception
                    fallo = ex
                End Try
                reloj.Stop()
                For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    f.Dispose()
                Next
            End Sub)
        hilo.SetApartmentState(ApartmentState.STA)
        hilo.Start()
        hilo.Join()
        If fallo IsNot Nothing Then Throw New Exception(fallo.Message, fallo)
    End Sub

    ''' <summary>Starts the program and logs in through the login window.</summary>
    Public Sub Entra(ByVal usuario As String, ByVal clave As String)
        Formas.LoginForm1.Show()
        Formas.LoginForm1.Username.Text = usuario
        Formas.LoginForm1.Password.Text = clave
        Formas.LoginForm1.OK.PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>Opens a set by choosing its entry in ComboMenu2.</summary>
    Public Sub Abre(ByVal entrada As String)
        Formas.Form1.ComboMenu2.SelectedItem = entrada
        Application.DoEvents()
    End Sub

    ''' <summary>A double click on a cell of a grid, as the mouse gives it.</summary>
    Public Sub DobleClic(ByVal grid As DataGridView, ByVal columna As String, ByVal fila As Integer)
        grid.CurrentCell = grid(columna, fila)
        Dim celda As New DataGridViewCellEventArgs(grid.Columns(columna).Index, fila)
        Evento(grid, "OnCellDoubleClick", celda)
    End Sub

    ''' <summary>Raises a protected On... event method of a control, as the input would.</summary>
    Public Sub Evento(ByVal control As Control, ByVal metodo As String, ByVal argumentos As EventArgs)
        control.GetType().GetMethod(metodo, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {argumentos})
    End Sub

    ''' <summary>The form view's control named nombre on a page.</summary>
    Public Function Campo(ByVal pagina As Control, ByVal nombre As String) As Control
        Return pagina.Controls.Cast(Of Control)().Single(Function(c) c.Name = nombre)
    End Function

    Private Sub Responde(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.Modal AndAlso f.Visible Then
                Dim texto As String = f.Text
                For Each dato In f.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                    If dato.FieldType Is GetType(String) AndAlso dato.Name.Contains("text") Then texto = CStr(dato.GetValue(f))
                Next
                Mensajes.Add(texto)
                Dim respuesta As Object = If(respuestas.Count > 0, respuestas.Dequeue(), DialogResult.OK)
                If TypeOf respuesta Is String Then
                    f.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = respuesta
                    f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open" Or b.Text = "Save").PerformClick()
                Else
                    f.DialogResult = respuesta
                End If
            End If
        Next
    End Sub
End Module
