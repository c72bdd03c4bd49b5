Imports System.Data.OleDb

Public Class LoginForm1

    ''' <summary>
    ''' Before the first window shows, the saved preferences and the language are read from
    ''' zConfigura, and Idiomas sets every caption and message.
    ''' </summary>
    Private Sub LoginForm1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim cn As New OleDbConnection("Provider=vfpoledb;Data Source=SETDBF\BDMENU.dbc;Exclusive=NO;NULL=NO")
        Dim cm As New OleDbCommand("SELECT * FROM zConfigura", cn)
        cn.Open()
        Dim dr As OleDbDataReader = cm.ExecuteReader()
        If dr.Read() Then
            pletragrids = Trim(dr("letragrid"))
            pletratab = Trim(dr("letratab"))
            pletragrid = dr("tsizegrid")
            pletracampo = dr("tsizetab")
            ptsizegrid = pletragrid
            ptsizetab = pletracampo
            pcolortab = Trim(dr("colortab"))
            pcolordesk = Trim(dr("Colordesk"))
            pimagendesk = Trim(dr("Imagedesk"))
            pcoloraltergrid = Trim(dr("Colorgrid"))
            pcolortreeview = Trim(dr("Colortreev"))
            Pidioma = Trim(dr("idioma")).ToUpper
        End If
        cn.Close()
        pdirectory = My.Computer.FileSystem.CurrentDirectory
        Idiomas()
    End Sub

    ''' <summary>
    ''' A user of zusuarios with that password gets the access level and rights stored for them.
    ''' The first good login opens Form1; a later one only changes the user.
    ''' </summary>
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim cn As New OleDbConnection("Provider=vfpoledb;Data Source=SETDBF\BDMENU.dbc;Exclusive=NO;NULL=NO")
        Dim cm As New OleDbCommand("SELECT * FROM zusuarios WHERE trim(usuario) = ? AND trim(clave) = ?", cn)
        cm.Parameters.AddWithValue("usuario", Trim(Username.Text))
        cm.Parameters.AddWithValue("clave", Trim(Password.Text))
        cn.Open()
        Dim dr As OleDbDataReader = cm.ExecuteReader()
        If Password.Text = "" OrElse Not dr.Read() Then
            cn.Close()
            MsgBox(msg_notrec, MsgBoxStyle.Exclamation, "Info DBM4")
            Password.Text = ""
            Password.Focus()
            Exit Sub
        End If
        pusers = Trim(dr("usuario"))
        pDepartament = Trim(dr("departamento"))
        xAcceso = dr("acceso")
        pADD = dr("agregar") = 1
        pMOD = dr("modificar") = 1
        pDEL = dr("borrar") = 1
        pExporta = dr("exporta") = 1
        cn.Close()
        Form1.usuarioconectado.Text = pusers & " (" & pDepartament & ")"
        Me.Hide()
        If Not Form1.Visible Then Form1.Show()
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        ' Cancelling the first login ends the program; later it only hides the window.
        If Form1.Visible Then
            Me.Hide()
        Else
            Me.Close()
        End If
    End Sub

End Class
