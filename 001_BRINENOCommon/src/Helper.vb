Public Class Helper

    ''' <summary>
    ''' Schneidet die Dateiendung ab ("C:\a.b\Teil.par" -> "C:\a.b\Teil"); ohne Endung kommt der Name unverändert zurück.
    ''' </summary>
    Public Shared Function fnDateiendungAbschneiden(ByVal filename As String) As String
        Dim punkt As Integer = filename.LastIndexOf(".")
        If punkt > filename.LastIndexOf("\") Then
            Return filename.Substring(0, punkt)
        End If
        Return filename
    End Function

    ''' <summary>
    ''' Kürzt einen Pfad für die Anzeige auf maxLength Zeichen: Laufwerk, "..." und das Ende mit dem Dateinamen.
    ''' </summary>
    Public Shared Function fnPathShorten(ByVal path As String, ByVal maxLength As Integer) As String
        If path.Length <= maxLength Then
            Return path
        End If
        Return path.Substring(0, 3) & "..." & path.Substring(path.Length - (maxLength - 6))
    End Function

End Class
