Public Class CASMWalkerTests

    ''' <summary>
    ''' Die Listen des Walkers sind Shared und werden nie geleert, darum gibt es hier nur einen Lauf.
    ''' </summary>
    <Fact>
    Public Sub UniqueOccList_filtert_und_liefert_jedes_Teil_einmal()
        Dim ordner As String = Kopie()
        IO.File.SetAttributes(IO.Path.Combine(ordner, "Schreibgeschuetzt.par"), IO.FileAttributes.ReadOnly)
        Dim asm As SolidEdgeAssembly.AssemblyDocument = Oeffnen(IO.Path.Combine(ordner, "Baugruppe.asm"))
        Dim walker As New CASMWalker(asm)
        walker.SearchSubassemblys = True
        walker.SearchFrames = False
        walker.SearchStandardParts = False
        walker.StandardPartsString = "Standard Parts"
        walker.UnlockReadOnlyFiles = False

        Dim namen As List(Of String) = walker.UniqueOccList().Select(Function(o) IO.Path.GetFileName(o.OccurrenceFileName)).ToList()

        Assert.Equal({"Teil.par", "Blech.psm", "Unterbaugruppe.asm"}, namen)
    End Sub

End Class
