' Names five image placements, with Center as zero and the others numbered one to four.
Namespace ValmeRex
<Flags()> Public Enum ImagePosition
    Center = 0
    TopLeft = 1
    TopRight = 2
    BottomLeft = 3
    BottomRight = 4
End Enum
End Namespace
