' Holds a document number as four text fields: project, assembly, single part and revision. It
' turns them back into text with dots between the first three. Dokumentnummer leaves out the
' revision, and ToString appends it after a "-". Subclasses parse file names of other numbering
' schemes in their constructors and override the text form and the assembly-drawing test. The
' Format enum's Description texts become display lists through EnumHelper.
Imports System.Text

Public Class CZN

    ''' <summary>
    ''' FormatlisteDefinierte and FormatlisteKomplett read these Description texts, so the lists
    ''' change when the texts change.
    ''' </summary>
    Public Enum Format
        <ComponentModel.Description("-nicht definiert-")> notdefined
        <ComponentModel.Description("BRINENO")> BRINENO
        <ComponentModel.Description("Brireren")> Inno
        <ComponentModel.Description("R&P")> RP
        <ComponentModel.Description("APA")> APA
    End Enum

    ''' <summary>
    ''' Projektkuerzel
    ''' </summary>
    ''' <remarks></remarks>
    Private _projekt As String = String.Empty
    Public Property Projekt() As String
        Get
            Return _projekt
        End Get
        Set(ByVal value As String)
            _projekt = value
        End Set
    End Property

    ''' <summary>
    ''' Baugruppe
    ''' </summary>
    ''' <remarks></remarks>
    Private _baugruppe As String = String.Empty
    Public Property Baugruppe() As String
        Get
            Return _baugruppe
        End Get
        Set(ByVal value As String)
            _baugruppe = value
        End Set
    End Property


    ''' <summary>
    ''' Einzelteil
    ''' </summary>
    ''' <remarks></remarks>
    Private _einzelteil As String = String.Empty
    Public Property Einzelteil() As String
        Get
            Return _einzelteil
        End Get
        Set(ByVal value As String)
            _einzelteil = value
        End Set
    End Property

    ''' <summary>
    ''' Revision
    ''' </summary>
    ''' <remarks></remarks>
    Private _revision As String = String.Empty
    Public Property Revision() As String
        Get
            Return _revision
        End Get
        Set(ByVal value As String)
            _revision = value
        End Set
    End Property

    Public Sub New()
    End Sub

    Public Sub New(ByVal proj As String, ByVal bg As String, ByVal et As String, ByVal rev As String)
        _projekt = proj
        _baugruppe = bg
        _einzelteil = et
        _revision = rev
    End Sub

    ''' <summary>
    ''' For example, Projekt "P1", Baugruppe "12" and Einzelteil "03" give "P1.12.03". ToString with
    ''' revision "A" gives "P1.12.03-A".
    ''' </summary>
    Public Overridable Function Dokumentnummer() As String
        Dim strbuild As StringBuilder = New StringBuilder
        strbuild.Append(_projekt)
        strbuild.Append(".")
        strbuild.Append(_baugruppe)
        strbuild.Append(".")
        strbuild.Append(_einzelteil)
        Return strbuild.ToString
    End Function

    Overrides Function ToString() As String
        Dim strbuild As StringBuilder = New StringBuilder
        strbuild.Append(_projekt)
        strbuild.Append(".")
        strbuild.Append(_baugruppe)
        strbuild.Append(".")
        strbuild.Append(_einzelteil)
        strbuild.Append("-")
        strbuild.Append(_revision)
        Return strbuild.ToString
    End Function

    ''' <summary>
    ''' This instance test needs the part to be exactly "00", whereas the shared overload accepts
    ''' any third segment that starts with "00".
    ''' </summary>
    Public Overridable Function Baugruppenzeichnung() As Boolean
        If Einzelteil = "00" Then
            Return True
        End If
        Return False
    End Function

    Public Shared Function Baugruppenzeichnung(ByVal dftfilename As String) As Boolean
        ' For example, "P1.12.00-A.dft" splits into "P1", "12", "00-A" and "dft", and the third
        ' piece starts with "00", so the result is True. A name with fewer than three
        ' dot-separated pieces raises IndexOutOfRangeException.
        Dim bg As String() = dftfilename.Split(".")
        If bg(2).StartsWith("00") Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' After Helper.fnDateiendungAbschneiden, the title is the text after the last underscore, or
    ''' the whole text if there is none. For example, "P1_12_Welle" gives "Welle".
    ''' </summary>
    Public Shared Function TitleFromModelFilename(ByVal Filename As String) As String
        Filename = Helper.fnDateiendungAbschneiden(Filename)
        Dim titleparts As String() = Filename.Split("_")
        Return titleparts.Last()
    End Function

    Public Shared Function FormatlisteDefinierte() As String()
        Dim liste As New List(Of String)
        liste.AddRange(EnumHelper.GetEnumDescriptions(GetType(Format)))
        ' The list is sorted with the notdefined entry removed, and FormatlisteKomplett then puts
        ' that entry back at the front.
        liste.Remove(EnumHelper.GetEnumDescription(Format.notdefined))
        liste.Sort()
        Return liste.ToArray()
    End Function

    Public Shared Function FormatlisteKomplett() As String()
        Dim liste As New List(Of String)
        liste.Add(EnumHelper.GetEnumDescription(Format.notdefined))
        liste.AddRange(FormatlisteDefinierte())
        Return liste.ToArray()
    End Function


End Class
