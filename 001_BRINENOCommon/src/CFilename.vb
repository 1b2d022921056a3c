''' <summary>
''' Splits a full file name into a folder path that keeps its trailing backslash, a base name, and
''' an extension that keeps its leading dot, then joins these parts back together and checks whether
''' the file or folder exists on disk. Both constructors and the PathFilenameExtension setter check
''' their input. On bad input they show a message box and then throw an ArgumentException. The
''' full-name routes share ParseFullFileName, but the single-part setters accept any value
''' unchecked.
''' </summary>
Public Class CFilename

    Private _filename As String
    Private _extension As String
    Private _path As String

    Sub New(ByVal fullfilename As String)
        ' The check only needs a backslash and a dot somewhere in the text, so a bare name such as
        ' "part.dft" is rejected.
        If fullfilename.Contains("\") And fullfilename.Contains(".") Then
            ParseFullFileName(fullfilename)
        Else
            ' The message box appears before the throw, so the user sees the bad name even when a
            ' caller catches the exception.
            MessageBox.Show(fullfilename & " ist kein gültiger Dateiname inklusive Pfad!", "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Throw New ArgumentException("Exception Occured")
        End If
    End Sub

    Sub New(ByVal Path As String, ByVal Filename As String, ByVal Extension As String)
        ' The parts are later joined with no separator, so the path must end with a backslash and
        ' the extension must carry its dot.
        If Path.EndsWith("\") And Extension.Contains(".") Then
            _path = Path
            _filename = Filename
            _extension = Extension
        Else
            MessageBox.Show(Path & Filename & Extension & " ist kein gültiger Dateiname inklusive Pfad!", "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Throw New ArgumentException("Exception Occured")
        End If
    End Sub

    Public Property Path() As String
        Get
            Return _path
        End Get
        Set(ByVal value As String)
            _path = value
        End Set
    End Property

    Public Property Extension() As String
        Get
            Return _extension
        End Get
        Set(ByVal value As String)
            _extension = value
        End Set
    End Property

    Public Property Filename() As String
        Get
            Return _filename
        End Get
        Set(ByVal value As String)
            _filename = value
        End Set
    End Property

    Public ReadOnly Property PathFilename() As String
        Get
            ' Leaves out the extension; for example, "C:\dir\" and "part" give "C:\dir\part".
            Return _path & _filename
        End Get
    End Property

    Public Property PathFilenameExtension() As String
        Get
            Return _path & _filename & _extension
        End Get
        Set(ByVal value As String)
            If value.Contains("\") And value.Contains(".") Then
                ParseFullFileName(value)
            Else
                MessageBox.Show(value & " ist kein gültiger Dateiname inklusive Pfad!", "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Throw New ArgumentException("Exception Occured")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Gibt eine abgeschnittene Version des Pfad-Strings zurück die kleiner als "MaxLength" ist.
    ''' </summary>
    ''' <param name="MaxLength">gibt die Maximale Länge des Rückgabe Strings an</param>
    ''' <returns>Pfad als String</returns>
    ''' <remarks></remarks>
    Public Function ShortPath(ByVal MaxLength As Integer) As String
        ' Splitting at backslashes gives the segments that the loop below adds one at a time.
        Dim pathparts As String() = _path.Split("\")
        Dim strBuilder As New Text.StringBuilder(Path.Length)
        Dim returnstring As String
        Dim shortname As String
        Dim partcount As Integer

        ' The text after the final backslash is kept as the tail of every shortened candidate.
        shortname = pathparts(pathparts.Length() - 1)
        returnstring = ""

        ' A path that already fits is returned unchanged.
        If _path.Length <= MaxLength Then
            Return _path
        End If

        For partcount = 0 To pathparts.Length - 1
            strBuilder.Append(pathparts(partcount) & "\")
            ' Each candidate is "<leading segments>\...\<tail>". It is tested before it is stored,
            ' so returnstring keeps the longest candidate that stayed under MaxLength, or "" if
            ' even the first segment was too long.
            If (strBuilder.ToString & "...\" & shortname.ToString).Length >= MaxLength Then
                Return returnstring
            End If
            returnstring = strBuilder.ToString & "...\" & shortname
        Next partcount
        Return returnstring
    End Function

    ''' <summary>
    ''' Überprüft, ob die Datei existiert
    ''' </summary>
    ''' <returns>Boolean. True wenn Datei existiert.</returns>
    ''' <remarks></remarks>
    Public Function FileExists() As Boolean
        ' The test uses the full name including extension, while DirectoryExists tests only _path.
        If My.Computer.FileSystem.FileExists(Me.PathFilenameExtension) Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Überprüft, ob das Verzeichnis existiert.
    ''' </summary>
    ''' <returns>Boolean, True wenn das Verzeichnis existiert.</returns>
    ''' <remarks></remarks>
    Public Function DirectoryExists() As Boolean
        If My.Computer.FileSystem.DirectoryExists(_path) Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Zerteilt den String "Value" und ordnet die Teile den einzelnen Propertys zu
    ''' </summary>
    ''' <param name="value">Vollständiger Dateiname inklusive Pfad</param>
    ''' <remarks></remarks>
    Private Sub ParseFullFileName(ByVal value As String)

        Dim pathparts As String() = value.Split("\")
        Dim namewithextension As String = pathparts(pathparts.Length() - 1)

        ' For example, "C:\dir\part.v2.dft" gives path "C:\dir\", name "part.v2" (cut at the last
        ' dot of the last segment) and extension ".dft".
        _path = value.Substring(0, value.LastIndexOf("\"c) + 1)
        _filename = namewithextension.Substring(0, namewithextension.LastIndexOf("."c))
        _extension = value.Substring(value.LastIndexOf("."c))
    End Sub

End Class
