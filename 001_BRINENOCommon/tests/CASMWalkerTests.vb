''' <summary>
''' Checks that CASMWalker.UniqueOccList follows the walker's search switches and lists each
''' distinct file once. The test copies the samples, marks one part read-only, walks the main
''' assembly and compares the file names in order, then walks the subassembly with a second walker.
''' </summary>
Public Class CASMWalkerTests

    ''' <summary>
    ''' Ein zweiter Walker im selben Prozess liefert nur die Teile seiner eigenen Baugruppe.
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

        ' The expected list leaves out the read-only part while UnlockReadOnlyFiles is off, and
        ' its order is the order in which the walker returns the occurrences.
        Assert.Equal({"Teil.par", "Blech.psm", "Unterbaugruppe.asm"}, namen)
        Dim unter As New CASMWalker(Oeffnen(IO.Path.Combine(ordner, "Unterbaugruppe.asm")))
        Assert.Equal({"Blech.psm"}, unter.UniqueOccList().Select(Function(o) IO.Path.GetFileName(o.OccurrenceFileName)))
    End Sub

End Class
