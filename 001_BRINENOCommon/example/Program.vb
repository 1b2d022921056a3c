''' <summary>
''' Beispiel: BRINENO.Common aus eigenem Code.
''' Aufruf: BRINENOCommon.Example.exe Zeichnungsdatei Baugruppe
''' </summary>
Module Program

    Sub Main(ByVal args As String())
        'Dokumentnummer aus dem Zeichnungsnamen (Schema Projekt.Baugruppe.Einzelteil-Revision)
        Dim zn As New CZNCKM(args(0))
        Console.WriteLine("Dokumentnummer: " & zn.Dokumentnummer())

        'Einzigartige Teile der Baugruppe, mit den Voreinstellungen des Walkers
        Dim app As SolidEdgeFramework.Application = SolidEdgeCommunity.SolidEdgeUtils.Connect(True, True)
        Dim asm As SolidEdgeAssembly.AssemblyDocument = app.Documents.Open(args(1))
        Dim walker As New CASMWalker(asm)
        For Each occ As SolidEdgeAssembly.Occurrence In walker.UniqueOccList()
            Console.WriteLine(IO.Path.GetFileName(occ.OccurrenceFileName))
        Next
    End Sub

End Module
