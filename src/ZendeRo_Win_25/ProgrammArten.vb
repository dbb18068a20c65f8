Namespace ZendeRo_Win_25
    ' The editions that Programm.ProgArtWahl holds (Si.VersionsArtPrüfen): -1 none, 0 PM 2D,
    ' 1 PM 3D, 2 PM 3D². The forms compare ProgArtWahl with these names.

    ' Radius: the 3D fillet modes (Wahl5, Wahl6) are disabled in the 2D edition.
    Public Enum ProgArt As Short
        AutoCAD = 0
        progCAD = 1
        ZwCAD = 2
    End Enum

    ' Fase: the 3D chamfer modes (Wahl7, Wahl8) are disabled in the 2D edition.
    Public Enum ProgArtW As Short
        C_3D = 0
        C_2D = 1
        GC_1 = 2
    End Enum

    ' Bolzen: the 3D view is greyed in the 2D edition, as in the other norm-part forms.
    Public Enum enuProbArt As Short
        Mdi_3D = 0
    End Enum

    ' CAD.10: the 3D machining menu and toolbar belong to the edition with the 3D machining
    ' buttons (Übersicht reads the A_3_ buttons only in edition 2).
    Public Enum ArtDesProgramms As Short
        ProgOpenInventor9 = 2
    End Enum

    Public Module ProgrammArtKonstanten
        ' Sechskantschrauben: the 3D view is greyed in the 2D edition.
        Public Const er2 As Short = 0
    End Module
End Namespace
