' Exercises the SEHelper groups on copied sample files: weldment detection, the read-only and
' status checks that decide whether a document may be written, property lookups by name and by ID,
' and the registry values for the log folder and the debug switch. Each test works on its own copy
' from Kopie, and several rewrite the text of a sample before opening it, so the file content is
' what the assertions depend on.
Imports SEFileFunctions = BRINENO.Common.SEHelper.SEFileFunctions
Imports SEPropFunctions = BRINENO.Common.SEHelper.SEPropFunctions

Public Class SEHelperTests

    <Fact>
    Public Sub Schweissbaugruppe_wird_erkannt()
        Dim ordner As String = Kopie()
        Dim datei As String = IO.Path.Combine(ordner, "Baugruppe.asm")
        Assert.False(SEHelper.fnIsWeldmentASM(Oeffnen(datei)))
        Assert.False(SEHelper.fnIsWeldmentASM(Oeffnen(IO.Path.Combine(ordner, "Teil.par"))))
        ' The samples are plain text lines, so writing an assembly with the weldment line set
        ' gives a file that fnIsWeldmentASM is expected to report as a weldment.
        IO.File.WriteAllText(IO.Path.Combine(ordner, "Schweiss.asm"), "Type: Assembly" & vbLf & "Weldment: True" & vbLf)
        Assert.True(SEHelper.fnIsWeldmentASM(Oeffnen(IO.Path.Combine(ordner, "Schweiss.asm"))))
    End Sub

    <Fact>
    Public Sub Schreibgeschuetzte_Datei_nur_mit_Entsperren_schreibbar()
        Dim datei As String = IO.Path.Combine(Kopie(), "Schreibgeschuetzt.par")
        Dim doc As SolidEdgeFramework.SolidEdgeDocument = Oeffnen(datei)
        ' The attribute is set only after opening, so the check has to look at the file on disk,
        ' not at its state when it was opened.
        IO.File.SetAttributes(datei, IO.FileAttributes.ReadOnly)
        Assert.False(SEFileFunctions.fnFileWritable(doc))
        Assert.True(New IO.FileInfo(datei).IsReadOnly)
        ' With True, fnFileWritable clears the read-only attribute, which the next assertion
        ' confirms on disk; once the file is deleted, the same call reports False.
        Assert.True(SEFileFunctions.fnFileWritable(doc, True))
        Assert.False(New IO.FileInfo(datei).IsReadOnly)
        Assert.Equal(IO.Path.GetFullPath(datei), SEFileFunctions.TrueFilename(doc))
        IO.File.Delete(datei)
        Assert.False(SEFileFunctions.fnFileWritable(doc, True))
    End Sub

    <Fact>
    Public Sub Status_wird_nur_auf_Wunsch_freigegeben()
        Dim ordner As String = Kopie()
        Dim doc As SolidEdgeFramework.SolidEdgeDocument = Oeffnen(IO.Path.Combine(ordner, "standard parts", "Schraube.par"))
        ' The standard part is not Available at first; only the call with True changes the
        ' document's status.
        Assert.False(SEFileFunctions.fnSeStatusAvailable(doc))
        Assert.True(SEFileFunctions.fnSeStatusAvailable(doc, True))
        Assert.Equal(SolidEdgeFramework.DocumentStatus.igStatusAvailable, doc.Status)

        Dim datei As String = IO.Path.Combine(ordner, "Teil.par")
        ' Changes the status value in the file text so the reset has work to do;
        ' ResetSEFileStatusToAvailable takes a path, not an open document, and returns False for a
        ' missing file.
        IO.File.WriteAllText(datei, IO.File.ReadAllText(datei).Replace("Status | 0", "Status | 2"))
        Assert.True(SEFileFunctions.ResetSEFileStatusToAvailable(datei))
        Assert.Contains("Property: ExtendedSummaryInformation | 7 | Status | 0", IO.File.ReadAllText(datei))
        Assert.Contains("Property: SummaryInformation | 19 |  | 0", IO.File.ReadAllText(datei))
        Assert.False(SEFileFunctions.ResetSEFileStatusToAvailable(IO.Path.Combine(ordner, "fehlt.par")))
    End Sub

    <Fact>
    Public Sub Eigenschaften_nach_Name_und_ID()
        Dim datei As String = IO.Path.Combine(Kopie(), "Teil.par")
        ' Appends a Custom property with ID 2 and no value, so the lookups by name and by ID both
        ' report it as empty.
        IO.File.AppendAllText(datei, "Property: Custom | 2 | Bearbeiter" & vbLf)
        Dim doc As SolidEdgeFramework.SolidEdgeDocument = Oeffnen(datei)
        Assert.True(SEPropFunctions.fnPropEmpty(doc, "Custom", "Bearbeiter"))
        Assert.True(SEPropFunctions.fnPropEmptyByID(doc, "Custom", 2))
        Assert.Equal("0", SEPropFunctions.fnPropRead(doc, "ExtendedSummaryInformation", "Status"))
        Assert.True(SEPropFunctions.fnPropEqualByID(doc, "ExtendedSummaryInformation", 7, "0"))
        Assert.False(SEPropFunctions.fnPropEmptyByID(doc, "ExtendedSummaryInformation", 7))
        Assert.True(SEPropFunctions.fnPropEmpty(doc, "Custom", "Kunde"))
        Assert.True(SEPropFunctions.fnPropEmpty(doc, "Custom", "Kunde"))
        ' Projekt reads as empty text and so does not equal "P1", while reading Title from
        ' SummaryInformation raises a COMException instead of returning empty text.
        Assert.Equal("", SEPropFunctions.fnPropRead(doc, "Custom", "Projekt"))
        Assert.False(SEPropFunctions.fnPropEqual(doc, "Custom", "Projekt", "P1"))
        Assert.Throws(Of Runtime.InteropServices.COMException)(Function() SEPropFunctions.fnPropRead(doc, "SummaryInformation", "Title"))
    End Sub

    <Fact>
    Public Sub Logverzeichnis_und_Debugschalter_in_der_Registry()
        Dim app As SolidEdgeFramework.Application = SolidEdgeCommunity.SolidEdgeUtils.Connect(True, True)
        Dim basis As String = "Software\Unigraphics Solutions\Solid Edge\Version 1\"
        ' fnSELogFilePath is expected to return the LogFileDir value from the Global key of the
        ' current user, both with and without an application object.
        Microsoft.Win32.Registry.CurrentUser.CreateSubKey(basis & "Global").SetValue("LogFileDir", "/tmp/selog")
        Assert.Equal("/tmp/selog", SEHelper.SEAppFunctions.fnSELogFilePath(app))
        Assert.Equal("/tmp/selog", SEHelper.SEAppFunctions.fnSELogFilePath())

        Microsoft.Win32.Registry.CurrentUser.CreateSubKey(basis & "Debug").Close()
        ' sbDebugRegKeyOn writes DocMgmt_OverrideStatusCheckForFileAccess as 1 into the Debug key,
        ' and sbDebugRegKeyOff deletes it again; deleting it a second time throws
        ' ArgumentException.
        SEHelper.SEAppFunctions.sbDebugRegKeyOn(app)
        Assert.Equal(1, Microsoft.Win32.Registry.CurrentUser.OpenSubKey(basis & "Debug").GetValue("DocMgmt_OverrideStatusCheckForFileAccess"))
        SEHelper.SEAppFunctions.sbDebugRegKeyOff(app)
        Assert.Null(Microsoft.Win32.Registry.CurrentUser.OpenSubKey(basis & "Debug").GetValue("DocMgmt_OverrideStatusCheckForFileAccess"))
        Assert.Throws(Of ArgumentException)(Sub() SEHelper.SEAppFunctions.sbDebugRegKeyOff(app))
    End Sub

End Class
