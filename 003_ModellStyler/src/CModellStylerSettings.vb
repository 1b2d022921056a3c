''' <summary>
''' Schalter und Stilnamen für CModellStyler; das Hauptfenster füllt sie aus My.Settings.
''' </summary>
Public Class CModellStylerSettings
    ''' <summary>
    ''' All Boolean switches start as False and all strings as Nothing; the tests hand such a bare
    ''' instance to CModellStyler when only its argument checks matter.
    ''' </summary>
    Public Property DimStylesUpdate As Boolean
    Public Property DimStyleDelete As Boolean
    Public Property DimStyleSet As Boolean
    Public Property FaceStylesUpdate As Boolean
    Public Property FaceStyleDelete As Boolean
    Public Property FaceStyleSet As Boolean
    Public Property FillStylesUpdate As Boolean
    Public Property FillStylesDelete As Boolean
    Public Property HatchPatternStylesUpdate As Boolean
    Public Property HatchPatternStylesDelete As Boolean
    Public Property LinearStylesUpdate As Boolean
    Public Property LinearStylesDelete As Boolean
    Public Property ViewStylesUpdate As Boolean
    Public Property ViewStyleDelete As Boolean
    Public Property ViewStyleSet As Boolean
    Public Property ViewOrientationSet As Boolean
    Public Property ViewOrientation As String
    Public Property UOMUpdate As Boolean
    Public Property PPOnSave As Boolean

    ''' <summary>
    ''' These hold style names as plain text, and nothing here checks that a style of that name
    ''' exists in the template.
    ''' </summary>
    Public Property StandardDimStyle As String
    Public Property StandardViewStyle As String
    Public Property KonstruktionsFaceStyle As String
    Public Property GewindeFaceStyle As String
    Public Property SchweißnahtFaceStyle As String

    Public Property HideRefPlanes As Boolean
    Public Property HideCoordinateSystems As Boolean
End Class
