' Copies styling from a source assembly document into an open part, sheet-metal or assembly
' document through the Solid Edge COM interfaces. The constructor checks both document types,
' records the names of the source's face, dimension, fill, hatch-pattern and linear styles, and
' makes the destination writable. Update then runs the steps switched on in the settings object in
' a fixed order: units of measure, a document global parameter, hiding reference planes and
' coordinate systems, face styles, view styles, and finally dimension, hatch-pattern, fill and
' linear styles. Each delete step keeps only the destination styles whose names are in the
' recorded source lists, and each import step then brings in the source's styles of that kind.
Imports System.Runtime
Imports COMException = System.Runtime.InteropServices.COMException
Public Class CModellStyler
    ''' <summary>
    ''' Receives the styles. The constructor and the Destinationfile setter admit only part,
    ''' sheet-metal and assembly documents, in their ordinary and synchronous forms, and every
    ''' Update step switches on this document's Type to pick the matching cast.
    ''' </summary>
    Private _destfile As SolidEdgeFramework.SolidEdgeDocument
    ''' <summary>
    ''' Both the constructor and the Sourcefile setter accept only assembly documents here, which is
    ''' why every step casts this field to AssemblyDocument without checking its type first.
    ''' </summary>
    Private _sourcefile As SolidEdgeFramework.SolidEdgeDocument
    ''' <summary>
    ''' Holds the flags and style names that Update reads at call time. Each step reads this field
    ''' directly, so a settings object swapped in through the Settings property takes effect on the
    ''' next Update call.
    ''' </summary>
    Private _stylerSettings As CModellStylerSettings

    ''' <summary>
    ''' These five lists hold the style names found in the source when the object was constructed.
    ''' The Delete methods and UpdateFaceStyles use them as keep lists, so a destination style
    ''' survives deletion only if its name appears here. They are filled once in the constructor and
    ''' are not rebuilt later, not even when Sourcefile is reassigned.
    ''' </summary>
    Private lstFaceStyles As New List(Of String)
    Private lstDimStyles As New List(Of String)
    Private lstHatchPatternStyles As New List(Of String)
    Private lstFillStyles As New List(Of String)
    Private lstLinearStyles As New List(Of String)


    ''' <summary>
    ''' Validates both documents before storing the settings. An unsupported destination or a
    ''' non-assembly source raises ArgumentException, built from resource strings, and no object is
    ''' created. A source that passes also has its style names copied into the five lists. Only
    ''' after both checks does the constructor change the destination's ReadOnly and Dirty state.
    ''' </summary>
    Public Sub New(ByVal Destinationfile As SolidEdgeFramework.SolidEdgeDocument, ByVal Sourcefile As SolidEdgeFramework.SolidEdgeDocument, ByVal Settings As CModellStylerSettings)


        Select Case Destinationfile.Type
            ' The six admitted types are the same six that every later Select Case in this class
            ' handles. A document of any other type, such as a drawing, is rejected here.
            Case SolidEdgeFramework.DocumentTypeConstants.igPartDocument, SolidEdgeFramework.DocumentTypeConstants.igAssemblyDocument, SolidEdgeFramework.DocumentTypeConstants.igSheetMetalDocument, _
                SolidEdgeFramework.DocumentTypeConstants.igSyncPartDocument, _
                SolidEdgeFramework.DocumentTypeConstants.igSyncSheetMetalDocument, SolidEdgeFramework.DocumentTypeConstants.igSyncAssemblyDocument
                _destfile = Destinationfile
            Case Else
                Throw New System.ArgumentException(My.Resources.Errordestinationfiletype, My.Resources.Errordestinationtitle)
        End Select

        Select Case Sourcefile.Type
            ' Only the ordinary and synchronous assembly types pass. Every later step reads styles
            ' from the source through the AssemblyDocument cast.
            Case SolidEdgeFramework.DocumentTypeConstants.igAssemblyDocument, SolidEdgeFramework.DocumentTypeConstants.igSyncAssemblyDocument
                _sourcefile = Sourcefile
                ' Each loop walks one style collection of the source and stores only the names.
                ' Face styles are read through StyleName, while the other four kinds use Name. A
                ' name that occurs twice is stored twice, which does not change the later Contains
                ' checks. An empty source collection leaves its list empty, and the matching
                ' delete step would then remove every destination style of that kind.
                For Each tmpstyle As SolidEdgeFramework.FaceStyle In CType(CType(_sourcefile, SolidEdgeAssembly.AssemblyDocument).FaceStyles, SolidEdgeFramework.FaceStyles)
                    lstFaceStyles.Add(tmpstyle.StyleName)
                Next
                For Each tmpstyle As SolidEdgeFrameworkSupport.DimensionStyle In CType(CType(_sourcefile, SolidEdgeAssembly.AssemblyDocument).DimensionStyles, SolidEdgeFrameworkSupport.DimensionStyles)
                    lstDimStyles.Add(tmpstyle.Name)
                Next
                For Each tmpstyle As SolidEdgeFramework.FillStyle In CType(CType(_sourcefile, SolidEdgeAssembly.AssemblyDocument).FillStyles, SolidEdgeFramework.FillStyles)
                    lstFillStyles.Add(tmpstyle.Name)
                Next
                For Each tmpstyle As SolidEdgeFramework.HatchPatternStyle In CType(CType(_sourcefile, SolidEdgeAssembly.AssemblyDocument).HatchPatternStyles, SolidEdgeFramework.HatchPatternStyles)
                    lstHatchPatternStyles.Add(tmpstyle.Name)
                Next
                For Each tmpstyle As SolidEdgeFramework.LinearStyle In CType(CType(_sourcefile, SolidEdgeAssembly.AssemblyDocument).LinearStyles, SolidEdgeFramework.LinearStyles)
                    lstLinearStyles.Add(tmpstyle.Name)
                Next

            Case Else
                Throw New System.ArgumentException(My.Resources.Errorsourcefiletype, My.Resources.Errorsourcetitle)
        End Select

        _stylerSettings = Settings

        ' Clearing ReadOnly and setting Dirty come after validation, so they only touch a
        ' destination that passed the type check.
        Try
            _destfile.ReadOnly = False
            _destfile.Dirty = True
        Catch ex As COMException
            ' The empty branch for this one error code swallows the exception and leaves the
            ' document in whatever state it is in. Case Else rethrows every other COM error code,
            ' which aborts construction.
            Select Case ex.ErrorCode
                Case &H80004005
                Case Else
                    Throw ex
            End Select
        End Try

    End Sub

    Public Property Settings() As CModellStylerSettings
        Get
            Return _stylerSettings
        End Get
        Set(ByVal value As CModellStylerSettings)
            _stylerSettings = value
        End Set
    End Property

    ''' <summary>
    ''' The setter repeats the constructor's type check and then stores the document. It neither
    ''' clears ReadOnly nor sets Dirty on the new document. Its error text is a literal German
    ''' string, whereas the constructor uses resource strings.
    ''' </summary>
    Public Property Destinationfile() As SolidEdgeFramework.SolidEdgeDocument
        Get
            Return _destfile
        End Get
        Set(ByVal value As SolidEdgeFramework.SolidEdgeDocument)
            Select Case value.Type
                Case SolidEdgeFramework.DocumentTypeConstants.igPartDocument, SolidEdgeFramework.DocumentTypeConstants.igAssemblyDocument, SolidEdgeFramework.DocumentTypeConstants.igSheetMetalDocument, _
                    SolidEdgeFramework.DocumentTypeConstants.igSyncPartDocument, _
                    SolidEdgeFramework.DocumentTypeConstants.igSyncSheetMetalDocument, SolidEdgeFramework.DocumentTypeConstants.igSyncAssemblyDocument
                    _destfile = value
                Case Else
                    Throw New System.ArgumentException("Es werden nur ASM-, PAR- und PSM-Dateien unterstützt.", "Destinationfile")
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Only assembly documents pass. The five name lists are not rebuilt here, so after a swap the
    ''' delete steps still keep the names collected at construction, while the imports read from the
    ''' newly assigned source.
    ''' </summary>
    Public Property Sourcefile() As SolidEdgeFramework.SolidEdgeDocument
        Get
            Return _sourcefile
        End Get
        Set(ByVal value As SolidEdgeFramework.SolidEdgeDocument)
            Select Case value.Type
                Case SolidEdgeFramework.DocumentTypeConstants.igAssemblyDocument, SolidEdgeFramework.DocumentTypeConstants.igSyncAssemblyDocument
                    _sourcefile = value
                Case Else
                    Throw New System.ArgumentException("Es werden nur ASM-Dateien als Quelle unterstützt.", "Sourcefile")
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Runs the enabled steps in a fixed order. updatestyles is computed first from the four flags
    ''' that UpdateOtherStyles then checks one by one. Face and view styles have their own flags and
    ''' are not part of it. No step here catches exceptions, so a step that throws stops every step
    ''' after it.
    ''' </summary>
    Public Sub Update()
        Dim updatestyles As Boolean = _stylerSettings.DimStylesUpdate Or _stylerSettings.HatchPatternStylesUpdate Or _stylerSettings.FillStylesUpdate Or _stylerSettings.LinearStylesUpdate
        If _stylerSettings.UOMUpdate = True Then
            UpdateUnitsOfMeasure()
        End If
        If _stylerSettings.PPOnSave = True Then
            UpdatePPOnSave()
        End If
        ' Hide runs if either flag is set. Inside Hide each flag is checked again, so only the
        ' chosen kind of object is hidden.
        If _stylerSettings.HideRefPlanes Or _stylerSettings.HideCoordinateSystems Then
            Hide()
        End If


        If (_stylerSettings.FaceStylesUpdate = True) Then
            UpdateFaceStyles()
        End If
        If (_stylerSettings.ViewStylesUpdate = True) Then
            UpdateViewStyles()
        End If

        If updatestyles = True Then
            UpdateOtherStyles()
        End If
    End Sub
    ''' <summary>
    ''' Assemblies expose their reference planes as one collection with its own Visible property.
    ''' Parts and sheet-metal documents instead need each RefPlane hidden one at a time. Coordinate
    ''' systems are hidden through the collection's Visible property in all three cases. Any other
    ''' document type falls through the Select and nothing changes.
    ''' </summary>
    Private Sub Hide()
        'Hide ref. planes
        Select Case _destfile.Type
            Case SolidEdgeFramework.DocumentTypeConstants.igAssemblyDocument, SolidEdgeFramework.DocumentTypeConstants.igSyncAssemblyDocument
                Dim dest As SolidEdgeAssembly.AssemblyDocument = CType(_destfile, SolidEdgeAssembly.AssemblyDocument)
                If _stylerSettings.HideRefPlanes = True Then
                    dest.AsmRefPlanes.Visible = False
                End If
                If _stylerSettings.HideCoordinateSystems = True Then
                    dest.CoordinateSystems.Visible = False
                End If
            Case SolidEdgeFramework.DocumentTypeConstants.igPartDocument, SolidEdgeFramework.DocumentTypeConstants.igSyncPartDocument
                Dim dest As SolidEdgePart.PartDocument = CType(_destfile, SolidEdgePart.PartDocument)
                If _stylerSettings.HideCoordinateSystems = True Then
                    dest.CoordinateSystems.Visible = False
                End If
                If _stylerSettings.HideRefPlanes = True Then
                    For Each p As SolidEdgePart.RefPlane In dest.RefPlanes
                        p.Visible = False
                    Next
                End If
            Case SolidEdgeFramework.DocumentTypeConstants.igSheetMetalDocument, SolidEdgeFramework.DocumentTypeConstants.igSyncSheetMetalDocument
                Dim dest As SolidEdgePart.SheetMetalDocument = CType(_destfile, SolidEdgePart.SheetMetalDocument)
                If _stylerSettings.HideCoordinateSystems = True Then
                    dest.CoordinateSystems.Visible = False
                End If
                If _stylerSettings.HideRefPlanes = True Then
                    For Each p As SolidEdgePart.RefPlane In dest.RefPlanes
                        p.Visible = False
                    Next
                End If
        End Select
    End Sub
    ''' <summary>
    ''' For the destination's type, this method optionally deletes face styles that are not on the
    ''' keep list, imports the source's styles, and optionally assigns face styles named in the
    ''' settings to base-style slots. The import here is given the source's FullName path, whereas
    ''' UpdateOtherStyles passes the source document object to ImportStyles2.
    ''' </summary>
    Private Sub UpdateFaceStyles()

        Dim source As SolidEdgeFramework.FaceStyles = Nothing
        Dim styles As SolidEdgeFramework.FaceStyles = Nothing
        Dim style As SolidEdgeFramework.FaceStyle = Nothing

        source = CType(CType(_sourcefile, SolidEdgeAssembly.AssemblyDocument).FaceStyles, SolidEdgeFramework.FaceStyles)

        ' Every face style whose name is not in this list is deleted. It collects the
        ' destination's own base styles plus all face style names read from the source at
        ' construction.
        Dim lststylestokeep As New List(Of String)

        Select Case _destfile.Type
            Case SolidEdgeFramework.DocumentTypeConstants.igAssemblyDocument, SolidEdgeFramework.DocumentTypeConstants.igSyncAssemblyDocument
                Dim dest As SolidEdgeAssembly.AssemblyDocument = CType(_destfile, SolidEdgeAssembly.AssemblyDocument)
                ' Deletion is optional, but the ImportStyles call after this block runs whether or
                ' not deletion happened.
                If _stylerSettings.FaceStyleDelete = True Then

                    ' The base styles currently assigned in the destination are read first and
                    ' added to the keep list, so they stay even when the source has no face style
                    ' of that name. GetBaseStyle fills style by reference, and the Nothing check
                    ' skips a slot that returns no style. Slots 1 and 4 here are the same two
                    ' slots that FaceStyleSet reassigns further down.
                    dest.GetBaseStyle(CType(1, SolidEdgeAssembly.AssemblyBaseStylesConstants), style)
                    If Not style Is Nothing Then
                        lststylestokeep.Add(style.StyleName)
                    End If
                    dest.GetBaseStyle(CType(4, SolidEdgeAssembly.AssemblyBaseStylesConstants), style)
                    If Not style Is Nothing Then
                        lststylestokeep.Add(style.StyleName)
                    End If
                    lststylestokeep.AddRange(lstFaceStyles)
                    styles = CType(dest.FaceStyles, SolidEdgeFramework.FaceStyles)
                    ' Each style is tested by its StyleName. A failed Delete is swallowed and that
                    ' style stays. The loop reuses the method-level style variable, so when the
                    ' loop ends, style still refers to the last item visited, and that is the
                    ' object the cleanup at the end releases.
                    For Each style In styles
                        If Not lststylestokeep.Contains(style.StyleName) Then
                            Try
                                style.Delete()
                            Catch ex As Exception

                            End Try
                            End If

                            Next
                    End If


                    ' Runs on every call of this method, even with FaceStyleDelete off, so the
                    ' source's styles are imported every time face styles are updated.
                    dest.ImportStyles(_sourcefile.FullName, True)

                    ' The names from the settings are looked up in the destination after the
                    ' import, so they may name styles that only arrived from the source. The
                    ' FaceStyles collection is fetched again because the import may have added to
                    ' it.
                    If _stylerSettings.FaceStyleSet Then
                        styles = CType(dest.FaceStyles, SolidEdgeFramework.FaceStyles)
                        style = CType(styles.Item(_stylerSettings.KonstruktionsFaceStyle), SolidEdgeFramework.FaceStyle)
                        dest.SetBaseStyle(CType(1, SolidEdgeAssembly.AssemblyBaseStylesConstants), style)
                        style = CType(styles.Item(_stylerSettings.SchweißnahtFaceStyle), SolidEdgeFramework.FaceStyle)
                        dest.SetBaseStyle(CType(4, SolidEdgeAssembly.AssemblyBaseStylesConstants), style)
                    End If
            ' Part documents have three base styles protected from deletion: part, construction
            ' and threaded cylinders. When FaceStyleSet is on, only the construction and
            ' threaded-cylinder slots are reassigned; the part base style is only kept.
            Case SolidEdgeFramework.DocumentTypeConstants.igPartDocument, SolidEdgeFramework.DocumentTypeConstants.igSyncPartDocument
                Dim dest As SolidEdgePart.PartDocument = CType(_destfile, SolidEdgePart.PartDocument)

                If _stylerSettings.FaceStyleDelete = True Then
                    ' Uses the same keep-list pattern as the assembly branch, but with three
                    ' PartBaseStylesConstants slots instead of two numeric ones.
                    dest.GetBaseStyle(SolidEdgePart.PartBaseStylesConstants.sePartBaseStyle, style)
                    If Not style Is Nothing Then
                        lststylestokeep.Add(style.StyleName)
                    End If
                    dest.GetBaseStyle(SolidEdgePart.PartBaseStylesConstants.seConstructionBaseStyle, style)
                    If Not style Is Nothing Then
                        lststylestokeep.Add(style.StyleName)
                    End If
                    dest.GetBaseStyle(SolidEdgePart.PartBaseStylesConstants.seThreadedCylindersBaseStyle, style)
                    If Not style Is Nothing Then
                        lststylestokeep.Add(style.StyleName)
                    End If

                    lststylestokeep.AddRange(lstFaceStyles)
                    styles = CType(dest.FaceStyles, SolidEdgeFramework.FaceStyles)
                    For Each style In styles
                        If Not lststylestokeep.Contains(style.StyleName) Then
                            Try
                                style.Delete()
                            Catch ex As Exception

                            End Try
                            End If

                    Next

                End If


                ' As in the assembly branch, the import does not depend on FaceStyleDelete.
                dest.ImportStyles(_sourcefile.FullName, True)

                If _stylerSettings.FaceStyleSet Then
                    styles = CType(dest.FaceStyles, SolidEdgeFramework.FaceStyles)
                    style = CType(styles.Item(_stylerSettings.KonstruktionsFaceStyle), SolidEdgeFramework.FaceStyle)
                    dest.SetBaseStyle(SolidEdgePart.PartBaseStylesConstants.seConstructionBaseStyle, style)
                    style = CType(styles.Item(_stylerSettings.GewindeFaceStyle), SolidEdgeFramework.FaceStyle)
                    dest.SetBaseStyle(SolidEdgePart.PartBaseStylesConstants.seThreadedCylindersBaseStyle, style)
                End If
            ' Sheet-metal documents use the same PartBaseStylesConstants values and settings names
            ' as parts. This branch mirrors the part branch step for step, so a change to one
            ' branch needs the same change in the others.
            Case SolidEdgeFramework.DocumentTypeConstants.igSheetMetalDocument, SolidEdgeFramework.DocumentTypeConstants.igSyncSheetMetalDocument
                Dim dest As SolidEdgePart.SheetMetalDocument = CType(_destfile, SolidEdgePart.SheetMetalDocument)

                If _stylerSettings.FaceStyleDelete = True Then

                    dest.GetBaseStyle(SolidEdgePart.PartBaseStylesConstants.sePartBaseStyle, style)
                    If Not style Is Nothing Then
                        lststylestokeep.Add(style.StyleName)
                    End If
                    dest.GetBaseStyle(SolidEdgePart.PartBaseStylesConstants.seConstructionBaseStyle, style)
                    If Not style Is Nothing Then
                        lststylestokeep.Add(style.StyleName)
                    End If
                    dest.GetBaseStyle(SolidEdgePart.PartBaseStylesConstants.seThreadedCylindersBaseStyle, style)
                    If Not style Is Nothing Then
                        lststylestokeep.Add(style.StyleName)
                    End If

                    lststylestokeep.AddRange(lstFaceStyles)
                    styles = CType(dest.FaceStyles, SolidEdgeFramework.FaceStyles)
                    For Each style In styles
                        If Not lststylestokeep.Contains(style.StyleName) Then
                            Try
                                style.Delete()
                            Catch ex As Exception

                            End Try
                            End If

                    Next

                End If


                dest.ImportStyles(_sourcefile.FullName, True)

                If _stylerSettings.FaceStyleSet Then
                    styles = CType(dest.FaceStyles, SolidEdgeFramework.FaceStyles)
                    style = CType(styles.Item(_stylerSettings.KonstruktionsFaceStyle), SolidEdgeFramework.FaceStyle)
                    dest.SetBaseStyle(SolidEdgePart.PartBaseStylesConstants.seConstructionBaseStyle, style)
                    style = CType(styles.Item(_stylerSettings.GewindeFaceStyle), SolidEdgeFramework.FaceStyle)
                    dest.SetBaseStyle(SolidEdgePart.PartBaseStylesConstants.seThreadedCylindersBaseStyle, style)
                End If

        End Select
        ' ReleaseComObject lowers the reference count of the runtime wrapper behind each variable.
        ' Only the objects these three variables last point to are released; earlier objects
        ' assigned to the same variables are left to the runtime. The Nothing checks skip
        ' variables that were never assigned.
        If Not style Is Nothing Then
            Marshal.ReleaseComObject(style)
            style = Nothing
        End If
        If Not styles Is Nothing Then
            Marshal.ReleaseComObject(styles)
            styles = Nothing
        End If
        If Not source Is Nothing Then
            Marshal.ReleaseComObject(source)
            source = Nothing
        End If

    End Sub
    ''' <summary>
    ''' Brings the destination's view styles into line with the source in four stages. First it
    ''' makes sure a style with the configured standard name exists, renaming a built-in one if
    ''' needed. Then it optionally deletes every other view style, and adds every other source view
    ''' style by name. Finally it merges the source's standard-named style into the destination's
    ''' and adjusts its lights. It ends by optionally applying the style to the first window and
    ''' releasing the COM objects it holds.
    ''' </summary>
    Private Sub UpdateViewStyles()
        Dim viewstyles As SolidEdgeFramework.ViewStyles = Nothing
        Dim tmpstyle As SolidEdgeFramework.ViewStyle = Nothing
        Dim viewdeststyle As SolidEdgeFramework.ViewStyle = Nothing
        Dim viewstyles_source As SolidEdgeFramework.ViewStyles = Nothing
        ' The configured standard name is read once. Every comparison, rename and lookup below
        ' uses this name.
        Dim stylenamemodelldatei As String = _stylerSettings.StandardViewStyle

        viewstyles_source = CType(CType(_sourcefile, SolidEdgeAssembly.AssemblyDocument).ViewStyles, SolidEdgeFramework.ViewStyles)
        ' There is no Case Else here. viewstyles is always set, because the constructor and the
        ' Destinationfile setter only admit these six types.
        Select Case _destfile.Type
            Case SolidEdgeFramework.DocumentTypeConstants.igAssemblyDocument, SolidEdgeFramework.DocumentTypeConstants.igSyncAssemblyDocument
                viewstyles = CType(CType(_destfile, SolidEdgeAssembly.AssemblyDocument).ViewStyles, SolidEdgeFramework.ViewStyles)
            Case SolidEdgeFramework.DocumentTypeConstants.igPartDocument, SolidEdgeFramework.DocumentTypeConstants.igSyncPartDocument
                viewstyles = CType(CType(_destfile, SolidEdgePart.PartDocument).ViewStyles, SolidEdgeFramework.ViewStyles)
            Case SolidEdgeFramework.DocumentTypeConstants.igSheetMetalDocument, SolidEdgeFramework.DocumentTypeConstants.igSyncSheetMetalDocument
                viewstyles = CType(CType(_destfile, SolidEdgePart.SheetMetalDocument).ViewStyles, SolidEdgeFramework.ViewStyles)
        End Select
        ' If the destination has no style with the configured name, any style called "Standard" or
        ' "Normal" is renamed to that name. Each match is tried in collection order, and a rename
        ' that throws is ignored. So the destination can still lack the name afterwards, and the
        ' outer Catch further down then adds it from the source.
        If Not ContainsViewStyle(viewstyles, _stylerSettings.StandardViewStyle) Then
            For Each tmpstyle In viewstyles
                Select Case tmpstyle.StyleName
                    Case "Standard"
                        Try
                            tmpstyle.StyleName = stylenamemodelldatei
                        Catch ex As Exception

                        End Try
                    Case "Normal"
                        Try

                            tmpstyle.StyleName = stylenamemodelldatei
                        Catch ex As Exception

                        End Try
                End Select
            Next
        End If
        ' With ViewStyleDelete on, every view style except the standard-named one is deleted. A
        ' style whose Delete throws is kept and the error is swallowed. This happens before the
        ' source styles are added, so the styles added next are not removed.
        If _stylerSettings.ViewStyleDelete = True Then
            For Each tmpstyle In viewstyles
                Select Case tmpstyle.StyleName
                    Case stylenamemodelldatei

                    Case Else
                        Try
                            tmpstyle.Delete()
                        Catch ex As Exception
                            tmpstyle = Nothing
                        End Try

                End Select
            Next
        End If
        ' Every source view style except the standard-named one is added to the destination by
        ' name from the source file. A failure for one style is swallowed and the loop moves on.
        ' The standard-named style is handled separately by the merge below.
        For Each tmpstyle In viewstyles_source
            If tmpstyle.StyleName <> stylenamemodelldatei Then
                Try
                    viewstyles.AddFromFile(_sourcefile.FullName, tmpstyle.StyleName)
                Catch ex As Exception
                    tmpstyle = Nothing
                End Try
            End If
        Next

        Try
            ' viewdeststyle is the standard-named style already in the destination, while
            ' tmpstyle is a fresh import of the source's style with the same name. The block
            ' copies the source settings onto the existing style rather than replacing it. If the
            ' lookup or the import throws, the outer Catch imports the source style directly
            ' instead.
            viewdeststyle = viewstyles.Item(stylenamemodelldatei)
            tmpstyle = viewstyles.AddFromFile(_sourcefile.FullName, stylenamemodelldatei)

            Try
                ' The copied settings cover ambient colour, background image, perspective,
                ' anti-aliasing, render and hidden-line modes, dimming, textures, silhouettes,
                ' reflections, shadows and depth fading. The source style's lights are not copied;
                ' the loop below edits the destination's own lights instead.
                viewdeststyle.AmbientRed = tmpstyle.AmbientRed
                viewdeststyle.AmbientBlue = tmpstyle.AmbientBlue
                viewdeststyle.AmbientGreen = tmpstyle.AmbientGreen
                viewdeststyle.BackgroundImageFile = tmpstyle.BackgroundImageFile
                viewdeststyle.Perspective = tmpstyle.Perspective
                viewdeststyle.AntialiasLevel = tmpstyle.AntialiasLevel
                viewdeststyle.RenderMode = tmpstyle.RenderMode
                viewdeststyle.RenderModeType = tmpstyle.RenderModeType
                viewdeststyle.HiddenLineMode = tmpstyle.HiddenLineMode
                viewdeststyle.HiddenLines = tmpstyle.HiddenLines
                viewdeststyle.DimPercentage = tmpstyle.DimPercentage
                viewdeststyle.Textures = tmpstyle.Textures
                viewdeststyle.Silhouettes = tmpstyle.Silhouettes
                viewdeststyle.SilhouettesEnabled = tmpstyle.SilhouettesEnabled
                viewdeststyle.Reflections = tmpstyle.Reflections
                viewdeststyle.DropShadow = tmpstyle.DropShadow
                viewdeststyle.FloorReflection = tmpstyle.FloorReflection
                viewdeststyle.DepthFading = tmpstyle.DepthFading
                viewdeststyle.CastShadows = tmpstyle.CastShadows
                ' angle45 is π/4 = 0.785398 rad (45°). The lights below are placed at 3 and 7
                ' times this, which is 135° and 315°.
                Dim angle45 As Double = Math.PI / 4.0
                ' tolerance decides whether a light's h value counts as 3 or 7 times angle45. For
                ' example, h = 2.35625 differs from 3·angle45 = 2.356194 by about 0.000056 and
                ' matches, while h = 2.3565 differs by about 0.0003 and does not.
                Dim tolerance As Double = 0.0001
                ' l3 and l7 start as True and are cleared when an existing light is found at 3 or
                ' 7 times angle45. A flag that is still True after the loop means a light at that
                ' angle has to be added.
                Dim l3 As Boolean = True
                Dim l7 As Boolean = True
                Dim idx As Integer = 0
                Dim r As Single
                Dim g As Single
                Dim b As Single
                Dim h As Single
                Dim v As Single
                ' GetLight returns r, g, b, h and v by reference for light idx, counted from zero.
                ' Every light's colour is reset to black first, so lights at any other angle end
                ' up dark. Only the two matching angles get a colour and a new v, and h is written
                ' back unchanged. If two lights match the same angle, both are recoloured.
                For idx = 0 To viewdeststyle.NumLights - 1
                    viewdeststyle.GetLight(idx, r, g, b, h, v)
                    r = 0.0F
                    g = 0.0F
                    b = 0.0F
                    ' For the 3·angle45 case the new v is 20° = 0.349066 rad with colour (0.53,
                    ' 0.52, 0.6). For 7·angle45 = 5.497787, v is 50° = 0.872665 rad with colour
                    ' (0.9, 0.9, 0.9).
                    If (((h - 3 * angle45) < tolerance) And ((h - 3 * angle45) > -tolerance)) Then
                        r = 0.53F
                        g = 0.52F
                        b = 0.6F
                        v = CType(20 * Math.PI / 180, Single)
                        l3 = False
                    ElseIf (((h - 7 * angle45) < tolerance) And ((h - 7 * angle45) > -tolerance)) Then
                        r = 0.9F
                        g = 0.9F
                        b = 0.9F
                        v = CType(50 * Math.PI / 180, Single)
                        l7 = False
                    End If
                    ' SetLight writes all five values back to the same index, including the black
                    ' colour for lights that matched neither angle.
                    viewdeststyle.SetLight(idx, r, g, b, h, v)
                Next

                Dim idxNew As Integer

                ' A missing light is added only while the style has fewer than 8 lights. NumLights
                ' is read again before the second add, so adding the first light can use up the
                ' last slot. For example, a style with 7 lights gets only the 3·angle45 light. A
                ' style already at 8 lights gets no new light and keeps the others dark.
                If (l3 = True) And (viewdeststyle.NumLights < 8) Then
                    r = 0.53F
                    g = 0.52F
                    b = 0.6F
                    h = CType(3 * angle45, Single)
                    v = CType(20 * Math.PI / 180, Single)
                    viewdeststyle.AddLight(r, g, b, h, v, idxNew)
                End If

                If (l7 = True) And (viewdeststyle.NumLights < 8) Then
                    r = 0.9F
                    g = 0.9F
                    b = 0.9F
                    h = CType(7 * angle45, Single)
                    v = CType(50 * Math.PI / 180, Single)
                    viewdeststyle.AddLight(r, g, b, h, v, idxNew)
                End If
                ' The imported copy is removed once its settings have been copied, so only the
                ' standard-named style remains. If any earlier step in this block throws, the Catch
                ' below removes it.
                tmpstyle.Delete()


            Catch ex As Exception
                ' Any failure while copying or relighting ends the rest of this block and removes
                ' the imported copy. Properties and lights already set keep their new values.
                tmpstyle.Delete()
            End Try
        Catch ex As Exception
            ' Reached when either the lookup of the destination's standard-named style or the
            ' import of the source's style throws. The source style is then added directly. An
            ' error here propagates out of the method, which skips ApplyViewStyle and every
            ' release below.
            viewdeststyle = viewstyles.AddFromFile(_sourcefile.FullName, stylenamemodelldatei)
        End Try

        ' The style is applied only after the merge, so the standard-named style exists by the
        ' time ApplyViewStyle looks it up.
        If _stylerSettings.ViewStyleSet = True Then
            ApplyViewStyle()
        End If
        ' Releases the wrappers these variables last refer to. tmpstyle may already have been
        ' deleted from the document; releasing its wrapper is separate from that deletion.
        If Not tmpstyle Is Nothing Then
            Marshal.ReleaseComObject(tmpstyle)
            tmpstyle = Nothing
        End If
        If Not viewdeststyle Is Nothing Then
            Marshal.ReleaseComObject(viewdeststyle)
            viewdeststyle = Nothing
        End If
        If Not viewstyles Is Nothing Then
            Marshal.ReleaseComObject(viewstyles)
            viewstyles = Nothing
        End If
        If Not viewstyles_source Is Nothing Then
            Marshal.ReleaseComObject(viewstyles_source)
            viewstyles_source = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Puts the configured standard view style on the view of the destination's first window. It
    ''' then optionally switches to a named view orientation and fits the view. The style is looked
    ''' up again by name, so a style of that name must exist in the destination. Nothing obtained
    ''' here is released.
    ''' </summary>
    Private Sub ApplyViewStyle()
        Dim viewstyles As SolidEdgeFramework.ViewStyles = Nothing
        Dim viewstyle As SolidEdgeFramework.ViewStyle = Nothing
        Dim view As SolidEdgeFramework.View
        Dim window As SolidEdgeFramework.Window
        Select Case _destfile.Type
            Case SolidEdgeFramework.DocumentTypeConstants.igAssemblyDocument, SolidEdgeFramework.DocumentTypeConstants.igSyncAssemblyDocument
                viewstyles = CType(CType(_destfile, SolidEdgeAssembly.AssemblyDocument).ViewStyles, SolidEdgeFramework.ViewStyles)
            Case SolidEdgeFramework.DocumentTypeConstants.igPartDocument, SolidEdgeFramework.DocumentTypeConstants.igSyncPartDocument
                viewstyles = CType(CType(_destfile, SolidEdgePart.PartDocument).ViewStyles, SolidEdgeFramework.ViewStyles)
            Case SolidEdgeFramework.DocumentTypeConstants.igSheetMetalDocument, SolidEdgeFramework.DocumentTypeConstants.igSyncSheetMetalDocument
                viewstyles = CType(CType(_destfile, SolidEdgePart.SheetMetalDocument).ViewStyles, SolidEdgeFramework.ViewStyles)

        End Select
        viewstyle = viewstyles.Item(_stylerSettings.StandardViewStyle)
        ' Item(1) is taken as the first window, and only that window's view is changed. The
        ' destination therefore has to be open in at least one window.
        window = CType(_destfile.Windows.Item(1), SolidEdgeFramework.Window)
        view = window.View

        view.ViewStyle = viewstyle
        ' The orientation name comes from the settings and is applied after the view style. Fit
        ' runs only together with it.
        If _stylerSettings.ViewOrientationSet = True Then
            view.ApplyNamedView(_stylerSettings.ViewOrientation)
            view.Fit()
        End If
    End Sub
    ''' <summary>
    ''' Pairs the two units-of-measure collections by position, from 1 to the source's Count. It
    ''' copies Precision and Units only where both entries at the same index have the same Type. For
    ''' example, if entry 3 has the same Type in both documents, that destination entry takes the
    ''' source's Precision and Units; an entry whose Type differs is left as it is.
    ''' </summary>
    Private Sub UpdateUnitsOfMeasure()

        Dim destuoms As SolidEdgeFramework.UnitsOfMeasure = _destfile.UnitsOfMeasure
        Dim sourceuoms As SolidEdgeFramework.UnitsOfMeasure = _sourcefile.UnitsOfMeasure
        For i As Integer = 1 To sourceuoms.Count
            If destuoms.Item(i).Type = sourceuoms.Item(i).Type Then
                destuoms.Item(i).Precision = sourceuoms.Item(i).Precision
                destuoms.Item(i).Units = sourceuoms.Item(i).Units
            End If
        Next
        ' Only the two collection objects are released. The Item results fetched inside the loop
        ' are left to the runtime.
        If Not destuoms Is Nothing Then
            Marshal.ReleaseComObject(destuoms)
            destuoms = Nothing

        End If
        If Not sourceuoms Is Nothing Then
            Marshal.ReleaseComObject(sourceuoms)
            sourceuoms = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Handles dimension, hatch-pattern, fill and linear styles for the destination's type, each
    ''' under its own update flag. For each kind, an optional delete pass keeps only the names
    ''' collected from the source at construction. ImportStyles2 then imports that kind from the
    ''' source document object. The three branches repeat the same sequence and differ only in the
    ''' document class they cast to.
    ''' </summary>
    Private Sub UpdateOtherStyles()
        Dim dimstyles As SolidEdgeFrameworkSupport.DimensionStyles
        Select Case _destfile.Type
            Case SolidEdgeFramework.DocumentTypeConstants.igAssemblyDocument, SolidEdgeFramework.DocumentTypeConstants.igSyncAssemblyDocument
                Dim dest As SolidEdgeAssembly.AssemblyDocument = CType(_destfile, SolidEdgeAssembly.AssemblyDocument)
                If _stylerSettings.DimStylesUpdate = True Then

                    ' Deletion has to come before the import. If it ran afterwards, it would also
                    ' test the newly imported styles against the name list taken at construction.
                    If _stylerSettings.DimStyleDelete = True Then
                        DeleteDimensionStyles()

                    End If

                    ' ImportStyles2 is given the style kind, True and the source document itself,
                    ' so this call brings over dimension styles only.
                    dest.ImportStyles2(SolidEdgeFramework.seStyleTypeConstants.seStyleTypeDimension, True, _sourcefile)

                    ' The imported style named in StandardDimStyle is made active in the
                    ' document's dimension-style collection. These SetGlobalParameter calls then
                    ' go through _destfile.Application, so they set parameters on the application
                    ' object rather than on the document.
                    If _stylerSettings.DimStyleSet = True Then
                        'Modellweites Konfigurieren der Bemaßungsnorm
                        dimstyles = CType(dest.DimensionStyles, SolidEdgeFrameworkSupport.DimensionStyles)
                        dimstyles.Active = _stylerSettings.StandardDimStyle
                        ' Code 52 is set to True, and each of the 24 codes after it is set to the
                        ' same style name. All three branches use the same codes in the same
                        ' order, so keep them matched when editing any of them.
                        _destfile.Application.SetGlobalParameter(CType(52, SolidEdgeFramework.ApplicationGlobalConstants), True)
                        _destfile.Application.SetGlobalParameter(CType(118, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(117, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(123, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(122, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(134, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(124, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(120, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(121, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(119, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(114, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(126, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(116, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(130, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(131, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(132, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(129, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(133, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(125, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(111, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(113, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(112, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(127, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(115, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(128, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                    End If

                End If


                ' Hatch-pattern, fill and linear styles follow the same delete-then-import
                ' pattern, each behind its own update flag and its own delete flag. None of the
                ' three sets an active style afterwards.
                If _stylerSettings.HatchPatternStylesUpdate = True Then
                    If _stylerSettings.HatchPatternStylesDelete = True Then
                        DeleteHatchpatternStyles()
                    End If
                    dest.ImportStyles2(SolidEdgeFramework.seStyleTypeConstants.seStyleTypeHatchPattern, True, _sourcefile)
                End If
                If _stylerSettings.FillStylesUpdate = True Then
                    If _stylerSettings.FillStylesDelete = True Then
                        DeleteFillStyles()
                    End If
                    dest.ImportStyles2(SolidEdgeFramework.seStyleTypeConstants.seStyleTypeFill, True, _sourcefile)
                End If

                If _stylerSettings.LinearStylesUpdate = True Then
                    If _stylerSettings.LinearStylesDelete = True Then
                        DeleteLinearStyles()
                    End If

                    dest.ImportStyles2(SolidEdgeFramework.seStyleTypeConstants.seStyleTypeLinear, True, _sourcefile)

                End If
            ' Matches the assembly branch step for step. The only difference is that
            ' DimensionStyles is assigned without an explicit cast.
            Case SolidEdgeFramework.DocumentTypeConstants.igPartDocument, SolidEdgeFramework.DocumentTypeConstants.igSyncPartDocument
                Dim dest As SolidEdgePart.PartDocument = CType(_destfile, SolidEdgePart.PartDocument)
                If _stylerSettings.DimStylesUpdate = True Then
                    'Detaildokument:  Entfernen von nicht mehr benötigten Bemaßungsnormen
                    If _stylerSettings.DimStyleDelete = True Then
                        DeleteDimensionStyles()
                    End If
                    'Detaildokument:  Import von Bemaßungsnormen
                    dest.ImportStyles2(SolidEdgeFramework.seStyleTypeConstants.seStyleTypeDimension, True, _sourcefile)
                    If _stylerSettings.DimStyleSet = True Then
                        'Detaildokument: Modellweites Konfigurieren der Bemaßungsnorm
                        dimstyles = dest.DimensionStyles
                        dimstyles.Active = _stylerSettings.StandardDimStyle
                        _destfile.Application.SetGlobalParameter(CType(52, SolidEdgeFramework.ApplicationGlobalConstants), True)
                        _destfile.Application.SetGlobalParameter(CType(118, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(117, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(123, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(122, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(134, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(124, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(120, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(121, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(119, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(114, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(126, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(116, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(130, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(131, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(132, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(129, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(133, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(125, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(111, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(113, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(112, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(127, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(115, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(128, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                    End If
                End If

                If _stylerSettings.HatchPatternStylesUpdate = True Then
                    If _stylerSettings.HatchPatternStylesDelete = True Then
                        DeleteHatchpatternStyles()
                    End If
                    dest.ImportStyles2(SolidEdgeFramework.seStyleTypeConstants.seStyleTypeHatchPattern, True, _sourcefile)
                End If
                If _stylerSettings.FillStylesUpdate = True Then
                    If _stylerSettings.FillStylesDelete = True Then
                        DeleteFillStyles()
                    End If
                    dest.ImportStyles2(SolidEdgeFramework.seStyleTypeConstants.seStyleTypeFill, True, _sourcefile)
                End If

                If _stylerSettings.LinearStylesUpdate = True Then
                    If _stylerSettings.LinearStylesDelete = True Then
                        DeleteLinearStyles()
                    End If

                    dest.ImportStyles2(SolidEdgeFramework.seStyleTypeConstants.seStyleTypeLinear, True, _sourcefile)

                End If
            ' Same sequence again for sheet-metal documents, with the same flags, import calls and
            ' global parameter codes as the part branch.
            Case SolidEdgeFramework.DocumentTypeConstants.igSheetMetalDocument, SolidEdgeFramework.DocumentTypeConstants.igSyncSheetMetalDocument
                Dim dest As SolidEdgePart.SheetMetalDocument = CType(_destfile, SolidEdgePart.SheetMetalDocument)
                If _stylerSettings.DimStylesUpdate = True Then
                    'Blechdokument:  Entfernen von nicht mehr benötigten Bemaßungsnormen
                    If _stylerSettings.DimStyleDelete = True Then
                        DeleteDimensionStyles()
                    End If
                    'Blechdokument:  Import aller Bemaßungsnormen
                    dest.ImportStyles2(SolidEdgeFramework.seStyleTypeConstants.seStyleTypeDimension, True, _sourcefile)
                    If _stylerSettings.DimStyleSet = True Then
                        'Blechdokument: Modellweites Konfigurieren der Bemaßungsnorm
                        dimstyles = dest.DimensionStyles
                        dimstyles.Active = _stylerSettings.StandardDimStyle
                        _destfile.Application.SetGlobalParameter(CType(52, SolidEdgeFramework.ApplicationGlobalConstants), True)
                        _destfile.Application.SetGlobalParameter(CType(118, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(117, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(123, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(122, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(134, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(124, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(120, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(121, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(119, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(114, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(126, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(116, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(130, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(131, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(132, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(129, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(133, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(125, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(111, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(113, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(112, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(127, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(115, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                        _destfile.Application.SetGlobalParameter(CType(128, SolidEdgeFramework.ApplicationGlobalConstants), _stylerSettings.StandardDimStyle)
                    End If
                End If

                If _stylerSettings.HatchPatternStylesUpdate = True Then
                    If _stylerSettings.HatchPatternStylesDelete = True Then
                        DeleteHatchpatternStyles()
                    End If

                    dest.ImportStyles2(SolidEdgeFramework.seStyleTypeConstants.seStyleTypeHatchPattern, True, _sourcefile)

                End If
                If _stylerSettings.FillStylesUpdate = True Then
                    If _stylerSettings.FillStylesDelete = True Then
                        DeleteFillStyles()
                    End If
                    dest.ImportStyles2(SolidEdgeFramework.seStyleTypeConstants.seStyleTypeFill, True, _sourcefile)
                End If

                If _stylerSettings.LinearStylesUpdate = True Then
                    If _stylerSettings.LinearStylesDelete = True Then
                        DeleteLinearStyles()
                    End If
                    dest.ImportStyles2(SolidEdgeFramework.seStyleTypeConstants.seStyleTypeLinear, True, _sourcefile)
                End If

        End Select

    End Sub
    ''' <summary>
    ''' Sets one document-level global parameter to True on part and sheet-metal documents. The two
    ''' document kinds use different numeric constants cast to their own enum types. Assemblies have
    ''' no Case here, so for them the PPOnSave flag changes nothing.
    ''' </summary>
    Private Sub UpdatePPOnSave()
        Select Case _destfile.Type
            Case SolidEdgeFramework.DocumentTypeConstants.igPartDocument, SolidEdgeFramework.DocumentTypeConstants.igSyncPartDocument
                Dim dest As SolidEdgePart.PartDocument = CType(_destfile, SolidEdgePart.PartDocument)
                dest.SetGlobalParameter(CType(8, SolidEdgePart.PartGlobalConstants), True)

            Case SolidEdgeFramework.DocumentTypeConstants.igSheetMetalDocument, SolidEdgeFramework.DocumentTypeConstants.igSyncSheetMetalDocument
                Dim dest As SolidEdgePart.SheetMetalDocument = CType(_destfile, SolidEdgePart.SheetMetalDocument)
                dest.SetGlobalParameter(CType(21, SolidEdgePart.SheetMetalGlobalConstants), True)
        End Select
    End Sub

    ''' <summary>
    ''' Linear search by StyleName that stops at the first match. An empty collection returns False.
    ''' It compares with VB's = on strings, so whether case matters follows the project's Option
    ''' Compare setting.
    ''' </summary>
    Private Function ContainsViewStyle(ByVal styles As SolidEdgeFramework.ViewStyles, ByVal stylename As String) As Boolean
        Dim contains As Boolean = False
        For Each tmpstyle As SolidEdgeFramework.ViewStyle In styles
            If tmpstyle.StyleName = stylename Then
                contains = True
                Exit For
            End If
        Next

        Return contains
    End Function

    ''' <summary>
    ''' Removes every destination dimension style whose Name is not in lstDimStyles, the names read
    ''' from the source at construction. Remove is called by name on the collection being
    ''' enumerated. Any exception is swallowed, so a style that cannot be removed simply stays.
    ''' </summary>
    Private Sub DeleteDimensionStyles()
        Dim dimstyles As SolidEdgeFrameworkSupport.DimensionStyles = Nothing

        Select Case _destfile.Type
            Case SolidEdgeFramework.DocumentTypeConstants.igAssemblyDocument, SolidEdgeFramework.DocumentTypeConstants.igSyncAssemblyDocument
                Dim dest As SolidEdgeAssembly.AssemblyDocument = CType(_destfile, SolidEdgeAssembly.AssemblyDocument)
                dimstyles = CType(dest.DimensionStyles, SolidEdgeFrameworkSupport.DimensionStyles)
                'Löschen aller nicht benötigten Bemaßungsnormen
                For Each dimstyle As SolidEdgeFrameworkSupport.DimensionStyle In dimstyles
                    ' List.Contains uses exact, case-sensitive string equality. A destination
                    ' style that differs from a source name only in letter case is therefore
                    ' removed.
                    If Not lstDimStyles.Contains(dimstyle.Name) Then
                        Try
                            dimstyles.Remove(dimstyle.Name)
                        Catch ex As Exception

                        End Try
                    End If
                Next
            Case SolidEdgeFramework.DocumentTypeConstants.igPartDocument, SolidEdgeFramework.DocumentTypeConstants.igSyncPartDocument
                Dim dest As SolidEdgePart.PartDocument = CType(_destfile, SolidEdgePart.PartDocument)
                'Detaildokument:  Entfernen von nicht mehr benötigten Bemaßungsnormen
                dimstyles = dest.DimensionStyles
                For Each dimstyle As SolidEdgeFrameworkSupport.DimensionStyle In dimstyles
                    If Not lstDimStyles.Contains(dimstyle.Name) Then
                        Try
                            dimstyles.Remove(dimstyle.Name)
                        Catch ex As Exception

                        End Try
                    End If
                Next
            Case SolidEdgeFramework.DocumentTypeConstants.igSheetMetalDocument, SolidEdgeFramework.DocumentTypeConstants.igSyncSheetMetalDocument
                Dim dest As SolidEdgePart.SheetMetalDocument = CType(_destfile, SolidEdgePart.SheetMetalDocument)
                'Blechdokument:  Entfernen von nicht mehr benötigten Bemaßungsnormen
                dimstyles = dest.DimensionStyles
                For Each dimstyle As SolidEdgeFrameworkSupport.DimensionStyle In dimstyles
                    If Not lstDimStyles.Contains(dimstyle.Name) Then
                        Try
                            dimstyles.Remove(dimstyle.Name)
                        Catch ex As Exception

                        End Try
                    End If
                Next
        End Select
    End Sub
    ''' <summary>
    ''' Applies the same rule to linear styles using lstLinearStyles: names not collected from the
    ''' source are removed, and failed removals are ignored. If the source had no linear styles, the
    ''' list is empty and every destination linear style becomes a candidate for removal.
    ''' </summary>
    Private Sub DeleteLinearStyles()
        Dim linearstyles As SolidEdgeFramework.LinearStyles = Nothing
        Select Case _destfile.Type
            Case SolidEdgeFramework.DocumentTypeConstants.igAssemblyDocument, SolidEdgeFramework.DocumentTypeConstants.igSyncAssemblyDocument

                Dim dest As SolidEdgeAssembly.AssemblyDocument = CType(_destfile, SolidEdgeAssembly.AssemblyDocument)
                linearstyles = CType(dest.LinearStyles, SolidEdgeFramework.LinearStyles)
                For Each linearstyle As SolidEdgeFramework.LinearStyle In linearstyles
                    If Not lstLinearStyles.Contains(linearstyle.Name) Then
                        Try
                            linearstyles.Remove(linearstyle.Name)
                        Catch ex As Exception

                        End Try
                    End If
                Next

            Case SolidEdgeFramework.DocumentTypeConstants.igPartDocument, SolidEdgeFramework.DocumentTypeConstants.igSyncPartDocument
                Dim dest As SolidEdgePart.PartDocument = CType(_destfile, SolidEdgePart.PartDocument)
                linearstyles = CType(dest.LinearStyles, SolidEdgeFramework.LinearStyles)
                For Each linearstyle As SolidEdgeFramework.LinearStyle In linearstyles
                    If Not lstLinearStyles.Contains(linearstyle.Name) Then
                        Try
                            linearstyles.Remove(linearstyle.Name)
                        Catch ex As Exception

                        End Try
                    End If
                Next
            Case SolidEdgeFramework.DocumentTypeConstants.igSheetMetalDocument, SolidEdgeFramework.DocumentTypeConstants.igSyncSheetMetalDocument

                Dim dest As SolidEdgePart.SheetMetalDocument = CType(_destfile, SolidEdgePart.SheetMetalDocument)

                linearstyles = CType(dest.LinearStyles, SolidEdgeFramework.LinearStyles)
                For Each linearstyle As SolidEdgeFramework.LinearStyle In linearstyles
                    If Not lstLinearStyles.Contains(linearstyle.Name) Then
                        Try
                            linearstyles.Remove(linearstyle.Name)
                        Catch ex As Exception

                        End Try
                    End If
                Next

        End Select
    End Sub
    ''' <summary>
    ''' Keeps only hatch-pattern styles whose names appear in lstHatchPatternStyles. Removal is by
    ''' name on the collection being enumerated, and a failed Remove leaves that style in place
    ''' without stopping the method.
    ''' </summary>
    Private Sub DeleteHatchpatternStyles()
        Dim hatchpatternstyles As SolidEdgeFramework.HatchPatternStyles = Nothing
        Select Case _destfile.Type
            Case SolidEdgeFramework.DocumentTypeConstants.igAssemblyDocument, SolidEdgeFramework.DocumentTypeConstants.igSyncAssemblyDocument

                Dim dest As SolidEdgeAssembly.AssemblyDocument = CType(_destfile, SolidEdgeAssembly.AssemblyDocument)
                hatchpatternstyles = CType(dest.HatchPatternStyles, SolidEdgeFramework.HatchPatternStyles)
                For Each hatchpatternstyle As SolidEdgeFramework.HatchPatternStyle In hatchpatternstyles
                    If Not lstHatchPatternStyles.Contains(hatchpatternstyle.Name) Then
                        Try
                            hatchpatternstyles.Remove(hatchpatternstyle.Name)
                        Catch ex As Exception

                        End Try
                    End If
                Next


            Case SolidEdgeFramework.DocumentTypeConstants.igPartDocument, SolidEdgeFramework.DocumentTypeConstants.igSyncPartDocument
                Dim dest As SolidEdgePart.PartDocument = CType(_destfile, SolidEdgePart.PartDocument)
                hatchpatternstyles = CType(dest.HatchPatternStyles, SolidEdgeFramework.HatchPatternStyles)
                For Each hatchpatternstyle As SolidEdgeFramework.HatchPatternStyle In hatchpatternstyles
                    If Not lstHatchPatternStyles.Contains(hatchpatternstyle.Name) Then
                        Try
                            hatchpatternstyles.Remove(hatchpatternstyle.Name)
                        Catch ex As Exception

                        End Try
                    End If
                Next

            Case SolidEdgeFramework.DocumentTypeConstants.igSheetMetalDocument, SolidEdgeFramework.DocumentTypeConstants.igSyncSheetMetalDocument

                Dim dest As SolidEdgePart.SheetMetalDocument = CType(_destfile, SolidEdgePart.SheetMetalDocument)
                hatchpatternstyles = CType(dest.HatchPatternStyles, SolidEdgeFramework.HatchPatternStyles)
                For Each hatchpatternstyle As SolidEdgeFramework.HatchPatternStyle In hatchpatternstyles
                    If Not lstHatchPatternStyles.Contains(hatchpatternstyle.Name) Then
                        Try
                            hatchpatternstyles.Remove(hatchpatternstyle.Name)
                        Catch ex As Exception

                        End Try
                    End If
                Next
        End Select


    End Sub
    ''' <summary>
    ''' Keeps only fill styles named in lstFillStyles. The three branches differ only in the
    ''' document cast. An error from Remove is swallowed, so the outcome depends on which styles the
    ''' document allows to be removed.
    ''' </summary>
    Private Sub DeleteFillStyles()
        Dim fillstyles As SolidEdgeFramework.FillStyles = Nothing
        Select Case _destfile.Type
            Case SolidEdgeFramework.DocumentTypeConstants.igAssemblyDocument, SolidEdgeFramework.DocumentTypeConstants.igSyncAssemblyDocument

                Dim dest As SolidEdgeAssembly.AssemblyDocument = CType(_destfile, SolidEdgeAssembly.AssemblyDocument)
                fillstyles = CType(dest.FillStyles, SolidEdgeFramework.FillStyles)
                For Each fillstyle As SolidEdgeFramework.FillStyle In fillstyles
                    If Not lstFillStyles.Contains(fillstyle.Name) Then
                        Try
                            fillstyles.Remove(fillstyle.Name)
                        Catch ex As Exception

                        End Try
                    End If
                Next
            Case SolidEdgeFramework.DocumentTypeConstants.igPartDocument, SolidEdgeFramework.DocumentTypeConstants.igSyncPartDocument
                Dim dest As SolidEdgePart.PartDocument = CType(_destfile, SolidEdgePart.PartDocument)
                fillstyles = CType(dest.FillStyles, SolidEdgeFramework.FillStyles)
                For Each fillstyle As SolidEdgeFramework.FillStyle In fillstyles
                    If Not lstFillStyles.Contains(fillstyle.Name) Then
                        Try
                            fillstyles.Remove(fillstyle.Name)
                        Catch ex As Exception

                        End Try
                    End If
                Next
            Case SolidEdgeFramework.DocumentTypeConstants.igSheetMetalDocument, SolidEdgeFramework.DocumentTypeConstants.igSyncSheetMetalDocument
                Dim dest As SolidEdgePart.SheetMetalDocument = CType(_destfile, SolidEdgePart.SheetMetalDocument)
                fillstyles = CType(dest.FillStyles, SolidEdgeFramework.FillStyles)
                For Each fillstyle As SolidEdgeFramework.FillStyle In fillstyles
                    If Not lstFillStyles.Contains(fillstyle.Name) Then
                        Try
                            fillstyles.Remove(fillstyle.Name)
                        Catch ex As Exception

                        End Try
                    End If
                Next
        End Select
    End Sub

End Class
