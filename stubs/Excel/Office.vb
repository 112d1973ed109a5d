' Stand-in for the Microsoft.Office.Core enumerations VALLATO names (see Application.vb).
Namespace Microsoft.Office.Core

    Public Enum MsoAutoShapeType
        msoShapeOval = 9
    End Enum

    Public Enum MsoTriState
        msoTrue = -1
        msoFalse = 0
    End Enum

End Namespace
