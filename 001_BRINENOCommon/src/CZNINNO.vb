' Parses base names of the form "project.assembly.part.sheets-RR" with a two-character revision
' and stores the fourth piece as a sheet count. ToString writes that count between the part and
' the revision.
Imports System.Text

Public Class CZNINNO : Inherits CZN

    Private _blattanzahl As Integer
    Public Property Blattanzahl() As Integer
        Get
            Return _blattanzahl
        End Get
        Set(ByVal value As Integer)
            _blattanzahl = value
        End Set
    End Property


    Public Sub New(ByVal dftfilename As String)
        MyBase.New()
        Dim strbuilFile As StringBuilder = New StringBuilder
        Dim bg(3) As String

        Dim cFilename As New CFilename(dftfilename)
        strbuilFile.Append(cFilename.Filename)

        '###Rev
        Revision = strbuilFile.ToString.Substring(strbuilFile.ToString.LastIndexOf("-"c) + 1, 2)
        strbuilFile.Remove(strbuilFile.Length - 3, 3)
        '###

        bg = strbuilFile.ToString.Split(".")
        Projekt = bg(0)
        Baugruppe = bg(1)
        Einzelteil = bg(2)
        _blattanzahl = CInt(bg(3))
    End Sub

    Public Sub New(ByVal proj As String, ByVal bg As String, ByVal et As String, ByVal rev As String)
        MyBase.New(proj, bg, et, rev)
    End Sub

    Overrides Function ToString() As String
        Dim strbuild As StringBuilder = New StringBuilder
        strbuild.Append(Projekt)
        strbuild.Append(".")
        strbuild.Append(Baugruppe)
        strbuild.Append(".")
        strbuild.Append(Einzelteil)
        strbuild.Append(".")
        strbuild.Append(_blattanzahl)
        strbuild.Append("-")
        strbuild.Append(Revision)
        Return strbuild.ToString
    End Function

    Public Overrides Function Baugruppenzeichnung() As Boolean
        ' This test accepts any part that starts with "00", such as "001", while the base class
        ' needs exactly "00".
        If Einzelteil.StartsWith("00") Then
            Return True
        End If
        Return False
    End Function

    Public Overloads Shared Function Baugruppenzeichnung(ByVal dftfilename As String) As Boolean
        Dim bg As String() = dftfilename.Split(".")
        If bg(2).StartsWith("00") Then
            Return True
        End If
        Return False
    End Function


End Class
