' Reads the DescriptionAttribute texts of enum members through reflection and maps a description
' back to its member. The name-based lists in the numbering classes depend on these methods.
Imports System.ComponentModel

Public Class EnumHelper

    'Get Description-Array of an Enum
    Public Shared Function GetEnumDescriptions(ByVal EnumConstant As Type) As String()
        Dim listOfDescriptions As New List(Of String)
        ' Enum.GetValues returns the members sorted by their underlying values, so the
        ' descriptions come back in that order.
        For Each value As [Enum] In [Enum].GetValues(EnumConstant)
            listOfDescriptions.Add(GetEnumDescription(value))
        Next
        Return listOfDescriptions.ToArray()
    End Function

    'Get Description of an Emum
    Public Shared Function GetEnumDescription(ByVal EnumConstant As [Enum]) As String
        Dim fi As System.Reflection.FieldInfo = EnumConstant.GetType().GetField(EnumConstant.ToString())
        Dim attributes As DescriptionAttribute() = DirectCast(fi.GetCustomAttributes(GetType(DescriptionAttribute), False), DescriptionAttribute())
        ' A member without a Description attribute falls back to its own name.
        If attributes.Length > 0 Then
            Return attributes(0).Description
        Else
            Return EnumConstant.ToString()
        End If
    End Function

    'Parse Enum from Description
    Public Shared Function ParseEnumDescrition(ByVal EnumConstant As Type, ByVal Description As String) As [Enum]
        Dim curEnum As [Enum] = Nothing
        ' When no description matches, Nothing is returned.
        For Each curEnum In [Enum].GetValues(EnumConstant)
            ' The comparison is exact and case-sensitive, and the first member that matches wins.
            If GetEnumDescription(curEnum) = Description Then
                Return curEnum
            End If
        Next
        Return Nothing
    End Function

End Class
