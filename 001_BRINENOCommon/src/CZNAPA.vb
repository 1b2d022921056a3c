' Parses a numbering scheme in which the fields sit at fixed widths at the end of the base name,
' with no separators. The last character is the revision, the two before it are the part, the next
' two are the assembly, and the rest is the project. ToString puts dots between project, assembly
' and part and appends the revision directly.
Imports System.Text

Public Class CZNAPA : Inherits CZN

    Public Sub New(ByVal dftfilename As String)
        MyBase.New()
        Dim strbuilFile As New StringBuilder

        Dim cFilename As New CFilename(dftfilename)
        strbuilFile.Append(cFilename.Filename)

        '###Rev
        Revision = strbuilFile.ToString.Substring(strbuilFile.Length - 1)
        ' Each field is cut from the end of the builder, so the next Substring sees the shortened
        ' text. For example, "PRJ1203A" gives revision "A", part "03", assembly "12" and project
        ' "PRJ". Base names shorter than five characters make Substring throw.
        strbuilFile.Remove(strbuilFile.Length - 1, 1)
        '###

        '###Teilenr
        Einzelteil = strbuilFile.ToString.Substring(strbuilFile.Length - 2)
        strbuilFile.Remove(strbuilFile.Length - 2, 2)
        '###

        '###Bg
        Baugruppe = strbuilFile.ToString.Substring(strbuilFile.Length - 2)
        strbuilFile.Remove(strbuilFile.Length - 2, 2)
        '###

        Projekt = strbuilFile.ToString
    End Sub

    Public Sub New(ByVal proj As String, ByVal bg As String, ByVal et As String, ByVal rev As String)
        MyBase.New(proj, bg, et, rev)
    End Sub

    Overrides Function ToString() As String
        Dim strbuild As New StringBuilder
        strbuild.Append(Projekt)
        strbuild.Append(".")
        strbuild.Append(Baugruppe)
        strbuild.Append(".")
        strbuild.Append(Einzelteil)
        strbuild.Append(Revision)
        Return strbuild.ToString
    End Function

    Public Shared Shadows Function Baugruppenzeichnung(ByVal dftfilename As String) As Boolean
        dftfilename = Helper.fnDateiendungAbschneiden(dftfilename)
        ' The test checks the two characters just before the revision; for example, "PRJ1200A"
        ' gives "00", so the result is True.
        If dftfilename.Substring(dftfilename.Length - 3, 2) = "00" Then
            Return True
        End If
        Return False
    End Function

End Class
