' Lists the base names of files in a folder and reads a whole text file, catching every exception.
' The listing returns Nothing on failure or when nothing matches. The reader shows the main form's
' wait cursor during the read and returns an empty string on failure.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic
Imports System.IO

Partial Module ModComun

    ''' <summary>
    ''' Extension goes to GetFiles as a wildcard pattern such as "*.txt". The array grows by one
    ''' slot per match.
    ''' </summary>
    Public Function ExtraerNombresArchivos(ByVal Directorio As String, ByVal Extension As String, Optional ByVal TodosSubdirectorios As Boolean = False) As String()
        Try

            Dim NombreFichero As String

            ' Stays Nothing if no file matches, so callers get Nothing rather than an empty array.
            Dim NombresFichero() As String = Nothing
            Dim Contador As Integer = 0

            If TodosSubdirectorios Then

                For Each NombreFichero In My.Computer.FileSystem.GetFiles( _
                Directorio, FileIO.SearchOption.SearchAllSubDirectories, Extension)
                    '' -> Añadimos un elemento al array 
                    ReDim Preserve NombresFichero(Contador)
                    '' -> Guardamos el nombre 
                    NombreFichero = Path.GetFileNameWithoutExtension(NombreFichero)
                    ' For "C:\d\a.txt" the previous step gives "a", LastIndexOf returns -1 and
                    ' Substring(0) keeps "a".
                    NombreFichero = NombreFichero.Substring(NombreFichero.LastIndexOf("\") + 1).ToString
                    NombresFichero(Contador) = NombreFichero
                    Contador += 1
                Next
            Else

                For Each NombreFichero In My.Computer.FileSystem.GetFiles( _
                Directorio, FileIO.SearchOption.SearchTopLevelOnly, Extension)
                    '' -> Añadimos un elemento al array 
                    ReDim Preserve NombresFichero(Contador)
                    '' -> Guardamos el nombre 
                    NombreFichero = Path.GetFileNameWithoutExtension(NombreFichero)
                    NombreFichero = NombreFichero.Substring(NombreFichero.LastIndexOf("\") + 1).ToString
                    NombresFichero(Contador) = NombreFichero
                    Contador += 1
                Next
            End If

            Return NombresFichero
        Catch ex As Exception
            Return Nothing
        End Try
    End Function


    Public Function Abrir_Leer_Fichero(ByVal ruta_fichero As String) As String
        Try
            frmMain.Cursor = Cursors.WaitCursor
            ' Repaints so the wait cursor appears before the blocking read.
            frmMain.Refresh()
            Dim resultado As String = ""
            ' Uses the system default code page unless the file starts with a byte order mark.
            resultado = My.Computer.FileSystem.ReadAllText(ruta_fichero, System.Text.Encoding.Default)
            frmMain.Cursor = Cursors.Default
            Return resultado
        Catch ex As Exception
            frmMain.Cursor = Cursors.Default
            ' Callers cannot tell a failed read from an empty file.
            Return ""
        End Try

    End Function

End Module
