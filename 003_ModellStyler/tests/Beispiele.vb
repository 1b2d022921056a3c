' Prepares each styler test with a fresh copy of the samples in its own temp folder, the shared
' settings pointed at that copy's template with fixed style names and switches, one tracked open
' document at a time so the window finds the intended active document, and timer-driven handling
' of modal dialogs that would otherwise block the test. Because the settings are shared global
' state, tests call Kopie before they build a window.
Imports ModellStyler.My

''' <summary>
''' Kopien der Beispieldokumente (samples/) je Test, im Stand-in geöffnet, und die Einstellungen, mit denen
''' der Optionendialog sie füllen würde.
''' </summary>
Module Beispiele

    ''' <summary>
    ''' Only documents opened through Aktiv are kept here, so the next call can close them;
    ''' documents opened directly on the application are not tracked.
    ''' </summary>
    Private ReadOnly geoeffnet As New List(Of SolidEdgeFramework.SolidEdgeDocument)

    Function Kopie() As String
        Dim ziel As String = IO.Path.Combine(IO.Path.GetTempPath(), "styler-" & Guid.NewGuid().ToString("N"))
        My.Computer.FileSystem.CopyDirectory(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "samples"), ziel)
        ' Overwrites the shared user settings on every call, so a switch that a test changes
        ' afterwards, such as UnlockReadOnly, is reset by the next Kopie.
        With MySettings.Default
            .Vorlage = IO.Path.Combine(ziel, "Vorlage.asm")
            .KonstruktionFaceStyle = "BRINENO Konstruktion"
            .GewindeFaceStyle = "BRINENO Gewinde"
            .SchweißnahtFaceStyle = "BRINENO Schweißnaht"
            .StandardViewStyle = "BRINENO Ansicht"
            .StandardDimStyle = "BRINENO ISO"
            .DimensionStyles = True
            .DimensionStylesDelete = True
            .DimensionStyleSet = True
            .HideRefPlanes = True
            .HideCoordinateSystems = True
            .PPOnSave = True
            .FillStyles = True
            .FillStyleDelete = True
            .HatchPatternStyles = True
            .HatchPatternStyleDelete = True
            .LinearStyles = True
            .LinearStyleDelete = True
            .UnlockReadOnly = False
            .SubAssemblies = True
            .Frames = False
            .StandardParts = False
        End With
        Return ziel
    End Function

    ''' <summary>Öffnet das Dokument im Fenster, so dass es das aktive ist; Nothing schließt alle.</summary>
    Function Aktiv(ByVal datei As String) As SolidEdgeFramework.SolidEdgeDocument
        For Each doc In geoeffnet
            doc.Close()
        Next
        geoeffnet.Clear()
        If datei Is Nothing Then Return Nothing
        Dim neu As SolidEdgeFramework.SolidEdgeDocument = SolidEdgeCommunity.SolidEdgeUtils.Connect(True, True).Documents.Open(datei)
        geoeffnet.Add(neu)
        Return neu
    End Function

    Function Flaechenstile(ByVal doc As Object) As List(Of String)
        Dim namen As New List(Of String)
        ' Late-bound through Object, so any document type with a FaceStyles collection works.
        For Each stil In doc.FaceStyles
            namen.Add(stil.StyleName)
        Next
        Return namen
    End Function

    ''' <summary>Schließt den nächsten modalen Dialog, sobald er offen ist, und gibt ihn an die Aktion.</summary>
    Sub BeiDialog(ByVal aktion As Action(Of Form))
        ' Polls every 200 ms because the dialog only appears once the button click is inside its
        ' modal loop; the timer is stopped and disposed before the action runs, so it fires once,
        ' and a BeiDialog inside the action waits for the following dialog.
        Dim uhr As New Timer With {.Interval = 200}
        AddHandler uhr.Tick, Sub()
                                 For Each f As Form In Application.OpenForms
                                     If f.Modal Then
                                         uhr.Stop()
                                         uhr.Dispose()
                                         aktion(f)
                                         Return
                                     End If
                                 Next
                             End Sub
        uhr.Start()
    End Sub

End Module
