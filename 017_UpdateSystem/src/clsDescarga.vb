Imports System.IO
Imports System.IO.Compression
Imports System.Net

''' <summary>
''' Downloads one update, checks it and installs it (used by usrArchivo here and by the
''' LANBETOServiceUpdate service). Iniciar takes the file Nombre from the first of RutasDescargas
''' that has it (an http address when Internet, else a folder), compares its MD5 with MD5 and puts it
''' in RutaLocal as Tipo says: "2" is a zip package expanded there, any other Tipo a file copied there.
''' It raises Procesando at the start, Descargando once the file is downloaded and checked, Instalando
''' once it is installed and then Completa; or MarcoError with the reason, and nothing is installed.
''' EstadoProceso tells each step (1 download, 2 MD5 check, 3 install). It runs on the caller's thread.
''' </summary>
Public Class clsDescarga

    Public Event MarcoError(ByVal sender As Object, ByVal err As String)
    Public Event Completa(ByVal sender As Object)
    Public Event Procesando(ByVal sender As Object)
    Public Event Descargando(ByVal sender As Object)
    Public Event Instalando(ByVal sender As Object)
    Public Event EstadoProceso(ByVal sender As Object, ByVal id As Integer, ByVal Descripcion As String)

    Public Property Nombre As String
    Public Property RutaLocal As String
    Public Property MD5 As String
    Public Property RutasDescargas As List(Of Archivos)
    Public Property Tipo As String
    Public Property Maquina As String
    Public Property YaDescargado As Boolean
    Public Property YaInstalado As Boolean
    Public Property ConError As Boolean
    Public Property Critica As Boolean

    Public Sub Iniciar()
        Dim Temporal As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & "_" & Nombre)
        Try
            RaiseEvent Procesando(Me)

            If Not Descargar(Temporal) Then
                RaiseEvent MarcoError(Me, "No se pudo descargar " & Nombre & " de ninguna ruta")
                Exit Sub
            End If

            RaiseEvent EstadoProceso(Me, 2, "Verificando MD5")
            ' Md5CheckSum gives the hash as hexadecimal text, as the service keeps it.
            If Not String.Equals(RG.Functions.FCifrado.Md5CheckSum(Temporal), MD5, StringComparison.OrdinalIgnoreCase) Then
                RaiseEvent MarcoError(Me, "El MD5 de " & Nombre & " no coincide, no se instalo")
                Exit Sub
            End If
            RaiseEvent Descargando(Me)

            RaiseEvent EstadoProceso(Me, 3, "Instalando en " & RutaLocal)
            Directory.CreateDirectory(RutaLocal)
            If Tipo = "2" Then
                Using zip As ZipArchive = ZipFile.OpenRead(Temporal)
                    For Each entrada As ZipArchiveEntry In zip.Entries
                        Dim destino As String = Path.Combine(RutaLocal, entrada.FullName)
                        If entrada.Name = "" Then
                            Directory.CreateDirectory(destino)
                        Else
                            Directory.CreateDirectory(Path.GetDirectoryName(destino))
                            entrada.ExtractToFile(destino, True)
                        End If
                    Next
                End Using
            Else
                File.Copy(Temporal, Path.Combine(RutaLocal, Nombre), True)
            End If
            RaiseEvent Instalando(Me)

            RaiseEvent Completa(Me)
        Catch ex As Exception
            RaiseEvent MarcoError(Me, ex.Message)
        Finally
            If File.Exists(Temporal) Then File.Delete(Temporal)
        End Try
    End Sub

    ''' <summary>Copies the file from the first route that has it to Destino.</summary>
    Private Function Descargar(ByVal Destino As String) As Boolean
        For Each r As Archivos In RutasDescargas
            Try
                RaiseEvent EstadoProceso(Me, 1, "Descargando de " & r.Ruta)
                If r.Internet Then
                    Using cliente As New WebClient
                        cliente.DownloadFile(New Uri(New Uri(r.Ruta.TrimEnd("/"c) & "/"), Nombre), Destino)
                    End Using
                Else
                    File.Copy(Path.Combine(r.Ruta, Nombre), Destino, True)
                End If
                Return True
            Catch ex As Exception
            End Try
        Next
        Return False
    End Function

End Class
