Imports SolidEdgeAssembly
Imports SolidEdgeFramework
Imports BRINENO.Common.SEHelper

''' <summary>
''' Durchsucht eine Baugruppe (Assembly) nach Occurrences und filtert anhand bestimmter Parameter.
''' </summary>
''' <remarks></remarks>
Public Class CASMWalker

    ''' <summary>
    ''' Each walker has its own lists; sub-walkers are handed the lists of the walker that starts
    ''' them, so a file listed anywhere in one walk is skipped everywhere in it.
    ''' </summary>
    Private listFiles As New List(Of String)
    Private listOccs As New List(Of Occurrence)

    ''' <summary>
    ''' Gibt an, unter welchem Namen eine Normteiledatei eines Unternehmens gefunden werden kann.
    ''' </summary>
    ''' <remarks></remarks>
    Private _standardPartsString As String = "standard parts"
    Public Property StandardPartsString() As String
        Get
            Return _standardPartsString
        End Get
        Set(value As String)
            ' Stored in lower case because it is compared against the lower-cased occurrence file
            ' name; a Nothing value throws here.
            _standardPartsString = value.ToLower
        End Set
    End Property

    ''' <summary>
    ''' Macht uneindeutige Dateien wieder eindeutig
    ''' </summary>
    ''' <remarks></remarks>
    Private _makeStatusAvailable As Boolean = False
    Public Property MakeStatusAvailable() As Boolean
        Get
            Return _makeStatusAvailable
        End Get
        Set(value As Boolean)
            _makeStatusAvailable = value
        End Set
    End Property

    ''' <summary>
    ''' Zu durchsuchende Baugruppe
    ''' </summary>
    ''' <remarks></remarks>
    Private _assembly As AssemblyDocument
    Public Property Assembly() As AssemblyDocument
        Get
            Return _assembly
        End Get
        Set(ByVal value As AssemblyDocument)
            _assembly = value
        End Set
    End Property

    ''' <summary>
    ''' Öffnet die Occurrences von firmeninternen Normteilebibliotheken und gibt diese zurück 
    ''' </summary>
    ''' <remarks></remarks>
    Private _returnStandardparts As Boolean = False
    Public Property SearchStandardParts() As Boolean
        Get
            Return _returnStandardparts
        End Get
        Set(ByVal value As Boolean)
            _returnStandardparts = value
        End Set
    End Property

    ''' <summary>
    ''' Gibt die Occurrences von Frame-Konstruktionen zurück
    ''' </summary>
    ''' <remarks></remarks>
    Private _returnFrames As Boolean = False
    Public Property SearchFrames() As Boolean
        Get
            Return _returnFrames
        End Get
        Set(ByVal value As Boolean)
            _returnFrames = value
        End Set
    End Property

    ''' <summary>
    ''' Sucht auch in Unterbaugruppen nach Occurrences
    ''' </summary>
    ''' <remarks></remarks>
    Private _returnSubassy As Boolean = False
    Public Property SearchSubassemblys() As Boolean
        Get
            Return _returnSubassy
        End Get
        Set(ByVal value As Boolean)
            _returnSubassy = value
        End Set
    End Property

    ''' <summary>
    ''' Macht Readonly Occurrences wieder bearbeitbar
    ''' </summary>
    ''' <remarks></remarks>
    Private _unlockReadOnly As Boolean = False
    Public Property UnlockReadOnlyFiles() As Boolean
        Get
            Return _unlockReadOnly
        End Get
        Set(ByVal value As Boolean)
            _unlockReadOnly = value
        End Set
    End Property

    ''' <summary>
    ''' Konstruktor. Wird eine Referenz zu einem Dokument übergeben, welches eine Baugruppe enthält.
    ''' </summary>
    ''' <param name="ass"></param>
    ''' <remarks></remarks>
    Sub New(ByRef ass As AssemblyDocument)
        ' Options default to False, so only top-level parts outside the standard parts path are
        ' returned unless set.
        _assembly = ass
    End Sub

    ''' <summary>
    ''' Die sachnummernseitig einzigartigen Teile werden als Liste zurückgegeben
    ''' </summary>
    ''' <returns>Liste von Solid Edge Occurrence Objekten</returns>
    ''' <remarks></remarks>
    Public Function UniqueOccList() As List(Of Occurrence)
        Dim occ As Object
        Dim doc As SolidEdgeDocument
        For Each occ In _assembly.Occurrences
            'Occurences auswaehlen und verarbeiten 
            'Beschraenken auf keine Norm - und Einkaufsteile 
            If CType(occ, Occurrence).OccurrenceFileName.ToLower.Contains(_standardPartsString) _
                And Not _returnStandardparts Then
                Continue For
            End If
            'Beschraenken auf einzelne Teile, keine Patternitems
            If CType(occ, Occurrence).IsPatternItem Then
                Continue For
            End If
            'Behandeln von Mehrfachvorkommen (nur einmal)
            If listFiles.Contains(CType(occ, Occurrence).OccurrenceFileName) Then
                Continue For
            End If
            'Beschraenken auf zugänglich gelayoutete Teile 
            If CType(occ, Occurrence).IsStructuralFrameItem And Not _returnFrames Then
                Continue For
            End If
            'Nicht nachgeladene oder unterdrückte Occurrences oder Leichen ueberspringen
            Try
                ' Accessing OccurrenceDocument throws for unloaded or suppressed occurrences;
                ' those are skipped instead of aborting the walk.
                doc = CType(CType(occ, Occurrence).OccurrenceDocument, _
               SolidEdgeFramework.SolidEdgeDocument)
            Catch
                Continue For
            End Try
            'Occurrences durchsuchen, die Unterbaugruppe sind (rekursiv)
            If CType(occ, Occurrence).Subassembly And _returnSubassy Then
                ' Every option is copied by hand, so a new option must also be passed on here.
                Dim submaster As New CASMWalker(CType(CType(occ, Occurrence).OccurrenceDocument, AssemblyDocument))
                submaster.SearchSubassemblys = _returnSubassy
                submaster.SearchFrames = _returnFrames
                submaster.StandardPartsString = _standardPartsString
                submaster.SearchStandardParts = _returnStandardparts
                submaster.UnlockReadOnlyFiles = _unlockReadOnly
                submaster.MakeStatusAvailable = _makeStatusAvailable
                submaster.listFiles = listFiles
                submaster.listOccs = listOccs
                submaster.UniqueOccList()
            End If
            'Lese-/Schreibzugriff auf Datei prüfen
            If Not SEHelper.SEFileFunctions.fnFileWritable(doc, _unlockReadOnly) Then
                Continue For
            End If
            'Solid Edge Status prüfen
            If Not SEHelper.SEFileFunctions.fnSeStatusAvailable(doc, _makeStatusAvailable) Then
                Continue For
            End If
            'Wenn ein Objekt alle Tests besteht, wird es zur Liste hinzugefügt 
            listFiles.Add(CType(occ, Occurrence).OccurrenceFileName)
            listOccs.Add(CType(occ, Occurrence))
        Next occ
        ' Returns the walker's own list, so a later call on the same walker changes a list the caller already holds.
        Return listOccs
    End Function

End Class
