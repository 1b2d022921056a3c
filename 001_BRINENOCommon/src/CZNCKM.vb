' Parses base names of the form "project.assembly.part-R" with a one-character revision. Dropping
' the last two characters removes "-R" before the split at dots, so "P1.12.03-B" gives "P1", "12",
' "03" and "B".
Imports System.Text

Public Class CZNCKM : Inherits CZN

    Public Sub New(ByVal dftfilename As String)
        MyBase.New()
        Dim strbuilFile As StringBuilder = New StringBuilder
        Dim bg(2) As String

        Dim cFilename As New CFilename(dftfilename)
        strbuilFile.Append(cFilename.Filename)

        '###Rev
        Revision = strbuilFile.ToString.Substring(strbuilFile.ToString.LastIndexOf("-"c) + 1, 1)
        strbuilFile.Remove(strbuilFile.Length - 2, 2)
        '###

        bg = strbuilFile.ToString.Split(".")
        Projekt = bg(0)
        Baugruppe = bg(1)
        Einzelteil = bg(2)
    End Sub

    Public Sub New(ByVal proj As String, ByVal bg As String, ByVal et As String, ByVal rev As String)
        MyBase.New(proj, bg, et, rev)
    End Sub
End Class
