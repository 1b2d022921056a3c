''' <summary>
''' Kopien der Beispieldokumente (samples/) in einem eigenen Temp-Ordner je Test, geöffnet im Stand-in.
''' </summary>
Module Beispiele

    Function Kopie() As String
        Dim ziel As String = IO.Path.Combine(IO.Path.GetTempPath(), "brineno-" & Guid.NewGuid().ToString("N"))
        My.Computer.FileSystem.CopyDirectory(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "samples"), ziel)
        Return ziel
    End Function

    Function Oeffnen(ByVal datei As String) As SolidEdgeFramework.SolidEdgeDocument
        Return SolidEdgeCommunity.SolidEdgeUtils.Connect(True, True).Documents.Open(datei)
    End Function

End Module
