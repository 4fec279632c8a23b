' Defines corner flags with one bit per corner that can be combined, plus named unions of them;
' All equals 15, and AllxBottomRight equals 7, which is every corner except bottom right.
Namespace ValmeRex
<Flags()> Public Enum Corner
    None = 0
    TopLeft = &H1
    TopRight = &H2
    BottomLeft = &H4
    BottomRight = &H8
    All = TopLeft Or TopRight Or BottomLeft Or BottomRight
    TLBR = TopLeft Or BottomRight
    TRBL = TopRight Or BottomLeft
    TRBR = TopRight Or BottomRight
    TLBL = TopLeft Or BottomLeft
    TRTL = TopRight Or TopLeft
    BRBL = BottomRight Or BottomLeft
    AllxBottomRight = TopLeft Or TopRight Or BottomLeft
End Enum
End Namespace
