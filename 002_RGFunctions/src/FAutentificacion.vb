Imports System.DirectoryServices

Public Class FAutentificacion

    Public Function AutentificarDominio(ByVal rutaDominio As String, ByVal strDominio As String, ByVal strUsuario As String, ByVal strContrasena As String) As Boolean

        Dim entry As DirectoryEntry
        Dim nameFound As Object
        Dim sDomUsu As String
        Dim sLDAPDirectory As String

        AutentificarDominio = False

        sDomUsu = strDominio + "\" + strUsuario
        sLDAPDirectory = rutaDominio

        entry = New DirectoryEntry(sLDAPDirectory, sDomUsu, strContrasena)
        Try
            ' Reading NativeObject forces the bind, so wrong credentials throw here and land in
            ' the Catch.
            nameFound = entry.NativeObject
            Dim Found As DirectorySearcher = New DirectorySearcher(entry)
            Found.Filter = "(SAMAccountName=" & EscaparFiltroLdap(strUsuario) & ")"
            Dim resultados As SearchResult = Found.FindOne
            If resultados IsNot Nothing Then
                AutentificarDominio = True
            Else
                AutentificarDominio = False
            End If
            Found.Dispose()
        Catch ex As Exception
            AutentificarDominio = False
        Finally
            entry.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Replaces backslash, asterisk, parentheses and NUL with a backslash plus two hex digits, so
    ''' the user name cannot change the filter's structure, e.g. "a*b" becomes "a\2ab". Nothing
    ''' returns "".
    ''' </summary>
    Private Function EscaparFiltroLdap(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Dim sb As New System.Text.StringBuilder
        For Each ch As Char In valor
            Select Case ch
                Case "\"c
                    sb.Append("\5c")
                Case "*"c
                    sb.Append("\2a")
                Case "("c
                    sb.Append("\28")
                Case ")"c
                    sb.Append("\29")
                Case ControlChars.NullChar
                    sb.Append("\00")
                Case Else
                    sb.Append(ch)
            End Select
        Next
        Return sb.ToString()
    End Function

End Class
