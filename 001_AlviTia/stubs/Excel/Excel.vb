' Stand-in for Excel automation (Mono cannot bind GetObject to a file). GetObject(file) opens the
' HTML table that the program writes as its .xls report and hands back a workbook with the members
' the program calls: Windows(..).Visible, Worksheets(..) with Range, Cells, Columns, Rows,
' EntireColumn.Delete, Address and Value, Save and Close. Columns are deleted for real and Save
' writes the table back to the file; formatting (fonts, widths, AutoFit, alignment) has no effect.
Imports System.IO
Imports System.Text.RegularExpressions

Public Module Excel_Automatizacion

    ''' <summary>The workbook of an HTML table file, as Excel's GetObject(file) gives it.</summary>
    Public Function GetObject(ByVal PathName As String) As Object
        Return New Libro(PathName)
    End Function

End Module

Public Class Libro
    Private ReadOnly archivo As String
    Friend ReadOnly Filas As New List(Of List(Of String))

    Public Sub New(ByVal ruta As String)
        archivo = ruta
        Dim html As String = File.ReadAllText(ruta)
        For Each fila As Match In Regex.Matches(html, "(?:<tr[^>]*>|<thead[^>]*>(?!\s*<tr))(.*?)(?:</tr>|</thead>)", RegexOptions.Singleline Or RegexOptions.IgnoreCase)
            Dim celdas As New List(Of String)
            For Each celda As Match In Regex.Matches(fila.Groups(1).Value, "<t[dh][^>]*>(.*?)</t[dh]>", RegexOptions.Singleline Or RegexOptions.IgnoreCase)
                celdas.Add(Net.WebUtility.HtmlDecode(Regex.Replace(celda.Groups(1).Value, "<[^>]+>", "")).Trim())
            Next
            Filas.Add(celdas)
        Next
    End Sub

    Public Function Windows(ByVal nombre As String) As Ventana
        Return New Ventana()
    End Function

    Public Function Worksheets(ByVal nombre As String) As Hoja
        Return New Hoja(Me)
    End Function

    ''' <summary>Writes the table back to the file.</summary>
    Public Sub Save()
        Dim html As New Text.StringBuilder("<html><body><table>" & vbCrLf)
        For Each fila As List(Of String) In Filas
            html.Append("<tr>")
            For Each celda As String In fila
                html.Append("<td>" & Net.WebUtility.HtmlEncode(celda) & "</td>")
            Next
            html.Append("</tr>" & vbCrLf)
        Next
        html.Append("</table></body></html>" & vbCrLf)
        File.WriteAllText(archivo, html.ToString(), Text.Encoding.UTF8)
    End Sub

    Public Sub Close()
    End Sub

    Friend Sub BorraColumna(ByVal columna As Integer)
        For Each fila As List(Of String) In Filas
            If columna <= fila.Count Then fila.RemoveAt(columna - 1)
        Next
    End Sub
End Class

Public Class Ventana
    Public Property Visible As Boolean
End Class

Public Class Hoja
    Private ReadOnly libro As Libro

    Friend Sub New(ByVal deLibro As Libro)
        libro = deLibro
    End Sub

    Public Function Cells(ByVal fila As Integer, ByVal columna As Integer) As Celda
        Return New Celda(libro, fila, columna)
    End Function

    ''' <summary>Columns or ranges such as "A1:AZ1", "C:C" or "C:C,E:E".</summary>
    Public Function Range(ByVal direccion As String) As Rango
        Return New Rango(libro, direccion)
    End Function

    Public Function Columns(Optional ByVal direccion As String = "A:A") As Rango
        Return New Rango(libro, direccion)
    End Function

    Public Function Rows(Optional ByVal direccion As String = "1:1") As Rango
        Return New Rango(libro, direccion)
    End Function
End Class

Public Class Rango
    Private ReadOnly libro As Libro
    Private ReadOnly direccion As String

    Friend Sub New(ByVal deLibro As Libro, ByVal texto As String)
        libro = deLibro
        direccion = texto
    End Sub

    Public ReadOnly Property EntireColumn As Rango
        Get
            Return Me
        End Get
    End Property

    Public ReadOnly Property Font As New Fuente
    Public Property HorizontalAlignment As Object
    Public Property ColumnWidth As Object

    Public Sub AutoFit()
    End Sub

    ''' <summary>Deletes every column the range covers, the rightmost first; areas are joined with ",".</summary>
    Public Sub Delete()
        If Not Regex.IsMatch(direccion, "^[A-Za-z]+\d*(:[A-Za-z]+\d*)?(,[A-Za-z]+\d*(:[A-Za-z]+\d*)?)*$") Then
            Throw New ArgumentException("Rango no valido: " & direccion)
        End If
        Dim columnas As New SortedSet(Of Integer)
        For Each parte As String In direccion.Split(","c)
            Dim letras() As String = parte.Split(":"c).Select(Function(x) Regex.Replace(x, "[^A-Za-z]", "")).ToArray()
            For c As Integer = Numero(letras(0)) To Numero(letras(letras.Length - 1))
                columnas.Add(c)
            Next
        Next
        For Each c As Integer In columnas.Reverse()
            libro.BorraColumna(c)
        Next
    End Sub

    Private Shared Function Numero(ByVal letras As String) As Integer
        Dim n As Integer = 0
        For Each letra As Char In letras.ToUpperInvariant()
            n = n * 26 + (AscW(letra) - AscW("A"c) + 1)
        Next
        Return n
    End Function
End Class

Public Class Celda
    Private ReadOnly libro As Libro
    Private ReadOnly fila As Integer
    Private ReadOnly columna As Integer

    Friend Sub New(ByVal deLibro As Libro, ByVal f As Integer, ByVal c As Integer)
        libro = deLibro
        fila = f
        columna = c
    End Sub

    Public ReadOnly Property Font As New Fuente

    Public Property Value As Object
        Get
            If fila <= libro.Filas.Count AndAlso columna <= libro.Filas(fila - 1).Count Then Return libro.Filas(fila - 1)(columna - 1)
            Return ""
        End Get
        Set(ByVal valor As Object)
            Do While libro.Filas.Count < fila
                libro.Filas.Add(New List(Of String))
            Loop
            Do While libro.Filas(fila - 1).Count < columna
                libro.Filas(fila - 1).Add("")
            Loop
            libro.Filas(fila - 1)(columna - 1) = Convert.ToString(valor)
        End Set
    End Property

    ''' <summary>The cell's address, "C1", relative as Address(False, False) gives it.</summary>
    Public Function Address(ByVal filaAbsoluta As Boolean, ByVal columnaAbsoluta As Boolean) As String
        Dim letras As String = ""
        Dim n As Integer = columna
        Do While n > 0
            letras = ChrW(AscW("A"c) + (n - 1) Mod 26) & letras
            n = (n - 1) \ 26
        Loop
        Return letras & fila.ToString()
    End Function
End Class

Public Class Fuente
    Public Property Size As Object
    Public Property Name As Object
    Public Property FontStyle As Object
End Class
