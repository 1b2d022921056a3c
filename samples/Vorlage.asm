# Stilvorlage: Vorlagebaugruppe im Textformat des CAD-Stand-ins (stubs/SolidEdge)
Type: Assembly
FaceStyle: BRINENO Blau | Color=0 64 192 | Shininess=0.6
FaceStyle: BRINENO Gewinde | Color=200 180 0
FaceStyle: BRINENO Konstruktion | Color=255 128 0 | Transparency=0.5
FaceStyle: BRINENO Schweißnaht | Color=128 0 0
FaceStyle: Sketch3DSegmentCnstStyle | Color=0 255 0
ViewStyle: BRINENO Ansicht | AmbientRed=0.3 | AmbientGreen=0.3 | AmbientBlue=0.35 | Perspective=True | AntialiasLevel=4 | RenderMode=2 | Silhouettes=True | SilhouettesEnabled=True | DropShadow=True | Light=1 1 1 0.5 0.7
ViewStyle: BRINENO Drahtmodell | RenderMode=0 | HiddenLines=True
DimensionStyle: BRINENO ISO | TextHeight=3.5
DimensionStyle: BRINENO DIN | TextHeight=5
FillStyle: BRINENO Füllung
HatchPatternStyle: BRINENO Schraffur
LinearStyle: BRINENO Linie
BaseStyle: 1 | BRINENO Konstruktion
ActiveDimensionStyle: BRINENO ISO
Unit: 1 | 59 | 3
Unit: 2 | 57 | 2
Unit: 3 | 62 | 1
