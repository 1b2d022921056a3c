# Baugruppe im Textformat des CAD-Stand-ins (stubs/SolidEdge): Teil.par zweimal und als Musterteil,
# ein Normteil, ein Rahmenteil, eine Unterbaugruppe und ein schreibgeschütztes Teil
Type: Assembly
FaceStyle: Default | Color=160 160 160
FaceStyle: Alt | Color=255 0 255
ViewStyle: Normal | RenderMode=1
DimensionStyle: ANSI
Unit: 1 | 1 | 5
Unit: 2 | 1 | 5
Unit: 3 | 1 | 5
CoordinateSystem: Base | Visible=True
Property: ExtendedSummaryInformation | 7 | Status | 0
Occurrence: Teil.par
Occurrence: Teil.par
Occurrence: Teil.par | PatternItem=True
Occurrence: standard parts/Schraube.par
Occurrence: Rahmen.par | StructuralFrame=True
Occurrence: Unterbaugruppe.asm
Occurrence: Schreibgeschuetzt.par
View: ViewStyle=Normal | Orientation=Iso | Fit=False
