''' <summary>
''' Checks the drawing-name schemes: each class splits a drawing path into number parts and formats
''' them back in its own separator style. The shared helpers decide whether a name is an assembly
''' drawing, take titles and numbers from model file names and list the known formats, and the cases
''' also pin down names that fit no scheme.
''' </summary>
Public Class DokumentnummerTests

    <Fact>
    Public Sub Zeichnungsnamen_werden_je_Schema_zerlegt()
        Dim ckm As New CZNCKM("C:\Projekte\A1.02.03-B.dft")
        Assert.Equal("A1.02.03", ckm.Dokumentnummer())
        Assert.Equal("A1.02.03-B", ckm.ToString())

        Dim inno As New CZNINNO("C:\Projekte\P1.02.03.2-AB.dft")
        Assert.Equal(2, inno.Blattanzahl)
        Assert.Equal("P1.02.03.2-AB", inno.ToString())

        Dim rp As New CZNRP("C:\Projekte\P1_02_003-A__Welle.dft")
        Assert.Equal("P1.02.003/A", rp.ToString())

        Dim apa As New CZNAPA("C:\Projekte\AB0203C.dft")
        Assert.Equal("AB.02.03C", apa.ToString())
    End Sub

    <Fact>
    Public Sub Name_ohne_Schema_liefert_leere_Nummer_oder_Fehler()
        Dim rp As New CZNRP("C:\Projekte\Welle.dft")
        ' A name that fits no R&P pattern leaves every part empty, so only the "." "." "/"
        ' separators of the R&P format remain.
        Assert.Equal("../", rp.ToString())
        ' Without the fourth field that carries the sheet count in the name above, the constructor
        ' throws IndexOutOfRangeException instead of returning an empty number.
        Assert.Throws(Of IndexOutOfRangeException)(Function() New CZNINNO("C:\Projekte\P1.02.03-AB.dft"))
    End Sub

    <Fact>
    Public Sub Baugruppenzeichnung_je_Schema()
        Assert.True(CZN.Baugruppenzeichnung("A1.02.00.dft"))
        Assert.False(CZN.Baugruppenzeichnung("A1.02.03.dft"))
        Assert.True(CZNAPA.Baugruppenzeichnung("C:\Projekte\AB0200C.dft"))
        Assert.True(CZNRP.Baugruppenzeichnung("P1_02_000-A__Welle.dft"))
        Assert.True(New CZN("A1", "02", "00", "A").Baugruppenzeichnung())
        Assert.False(New CZN("A1", "02", "001", "A").Baugruppenzeichnung())
        ' The same parts count as an assembly drawing under INNO, while R&P with "00" does not, so
        ' each scheme applies its own rule.
        Assert.True(New CZNINNO("A1", "02", "001", "A").Baugruppenzeichnung())
        Assert.False(New CZNRP("A1", "02", "00", "A").Baugruppenzeichnung())
    End Sub

    <Fact>
    Public Sub Titel_und_Nummer_aus_Modellnamen()
        Assert.Equal("Welle", CZN.TitleFromModelFilename("C:\Projekte\P1_02_003_Welle.par"))
        Assert.Equal("Welle lang", CZNRP.TitleFromModelFilename("C:\Projekte\P1_02_003-A__Welle lang.par"))
        Assert.Equal("P1.02.003", CZNRP.DNFromModelFilename("P1_02_003__Welle.par"))
        Assert.Equal("Hilfsbaugruppe", CZNRP.DNFromModelFilename("P1_02__Rahmen.asm"))
        Assert.Throws(Of ArgumentOutOfRangeException)(Function() CZNRP.DNFromModelFilename("P1_02_003.par"))
    End Sub

    <Fact>
    Public Sub Formatlisten_und_Beschreibungen()
        Assert.Equal({"APA", "BRINENO", "Brireren", "R&P"}, CZN.FormatlisteDefinierte())
        Assert.Equal("-nicht definiert-", CZN.FormatlisteKomplett()(0))
        Assert.Equal(CZN.Format.RP, EnumHelper.ParseEnumDescrition(GetType(CZN.Format), "R&P"))
        Assert.Null(EnumHelper.ParseEnumDescrition(GetType(CZN.Format), "gibt es nicht"))
    End Sub

End Class
