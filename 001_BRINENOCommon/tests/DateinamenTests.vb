''' <summary>
''' Checks the path helpers: CFilename splitting a full drawing path into folder with trailing
''' backslash, bare name and extension, and Helper trimming extensions and shortening paths for
''' display.
''' </summary>
Public Class DateinamenTests

    <Fact>
    Public Sub CFilename_zerlegt_und_kuerzt_den_Pfad()
        Dim datei As New CFilename("C:\Projekte\Kunde\Baugruppe\A1.02.03-B.dft")
        Assert.Equal("C:\Projekte\Kunde\Baugruppe\", datei.Path)
        Assert.Equal("A1.02.03-B", datei.Filename)
        Assert.Equal(".dft", datei.Extension)
        Assert.Equal("C:\Projekte\...\", New CFilename("C:\Projekte\Kunde\Baugruppe\", "A1", ".dft").ShortPath(20))
    End Sub

    <Fact>
    Public Sub Helper_schneidet_Endung_ab_und_kuerzt_Pfade()
        Assert.Equal("C:\a.b\Teil", Helper.fnDateiendungAbschneiden("C:\a.b\Teil.par"))
        Assert.Equal("C:\a.b\Teil", Helper.fnDateiendungAbschneiden("C:\a.b\Teil"))
        Dim lang As String = "C:\Projekte\Kunde\Baugruppe\Unterbaugruppe\Zeichnungen\A1.02.03-B.dft"
        ' For 40 characters fnPathShorten keeps the first three characters, adds "..." and then
        ' the last 40 - 6 = 34 characters, so the result is exactly 40 long and still ends in the
        ' file name.
        Dim kurz As String = Helper.fnPathShorten(lang, 40)
        Assert.Equal(40, kurz.Length)
        Assert.StartsWith("C:\...", kurz)
        Assert.EndsWith("A1.02.03-B.dft", kurz)
        Assert.Equal("C:\Teil.par", Helper.fnPathShorten("C:\Teil.par", 60))
    End Sub

End Class
