# Unterbaugruppe im Textformat des CAD-Stand-ins (stubs/SolidEdge)
Type: Assembly
FaceStyle: Default | Color=160 160 160
ViewStyle: Normal | RenderMode=1
DimensionStyle: ANSI
Unit: 1 | 1 | 5
Unit: 2 | 1 | 5
Unit: 3 | 1 | 5
CoordinateSystem: Base | Visible=True
Occurrence: Blech.psm
