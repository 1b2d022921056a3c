' Parses names of the form "project_assembly_part-R__title", where the fields are separated by
' underscores. A name without "__" leaves every field at the base class's empty string and raises
' no error. ToString writes "/" before the revision, and an assembly drawing needs the part "000".
Imports System.Text

Public Class CZNRP : Inherits CZN

    Public Sub New(ByVal dftfilename As String)
        MyBase.New()
        Dim strbuilFile As StringBuilder = New StringBuilder
        Dim bg(2) As String

        If dftfilename.Contains("__") Then
            Dim cFilename As New CFilename(dftfilename)
            strbuilFile.Append(cFilename.Filename)
            ' Everything from the first "__" to the end is removed. For example,
            ' "P1_12_003-A__Welle" becomes "P1_12_003-A", which then gives revision "A" and the
            ' pieces "P1", "12" and "003".
            strbuilFile.Remove(cFilename.Filename.IndexOf("__"), cFilename.Filename.Length - cFilename.Filename.IndexOf("__"))

            '###Rev
            Revision = strbuilFile.ToString.Substring(strbuilFile.ToString.LastIndexOf("-"c) + 1, 1)
            strbuilFile.Remove(strbuilFile.Length - 2, 2)
            '###

            bg = strbuilFile.ToString.Split("_")
            Projekt = bg(0)
            Baugruppe = bg(1)
            Einzelteil = bg(2)
        Else
            Exit Sub
        End If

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
        strbuild.Append("/")
        strbuild.Append(Revision)
        Return strbuild.ToString
    End Function

    Public Overrides Function Baugruppenzeichnung() As Boolean
        If Einzelteil = "000" Then
            Return True
        End If
        Return False
    End Function

    Public Overloads Shared Function Baugruppenzeichnung(ByVal dftfilename As String) As Boolean
        Dim bg As String() = dftfilename.Split("_")
        If bg(2).StartsWith("000") Then
            Return True
        End If
        Return False
    End Function

    Public Shared Shadows Function TitleFromModelFilename(ByVal Filename As String) As String
        Filename = Helper.fnDateiendungAbschneiden(Filename)
        ' The title is the text after the last "__"; for example, "P1_12_003__Welle.par" gives
        ' "Welle".
        Dim titlestart As Integer = Filename.LastIndexOf("__") + 2
        Return Filename.Substring(titlestart)
    End Function

    Public Shared Function DNFromModelFilename(ByVal Filename As String) As String
        ' Only the text before the first "__" is kept. Two underscore pieces give
        ' "Hilfsbaugruppe"; otherwise the underscores become dots, so "P1_12_003__Welle" gives
        ' "P1.12.003".
        Filename = Filename.Remove(Filename.IndexOf("__"))
        If Filename.Split("_").Length = 2 Then
            Return "Hilfsbaugruppe"
        Else
            Return Filename.Replace("_"c, "."c)
        End If
    End Function

End Class
