Namespace ZendeRo_Win_25
''' <summary>
''' Window of Fenster key "P_CN". The program holds no work of this window yet, so it opens,
''' is placed and closes like the other windows and does no more. Its caption is the text
''' Sp.CNC(0), the same text the CAD menu shows for "P_CN" (CAD.10.vb).
''' </summary>
Public Class CncP
    Inherits LeeresFenster

    Public Const Key As String = "P_CN"

    Public Sub New()
        MyBase.New(Key, Function() Sp.CNC(0))
    End Sub
End Class
End Namespace
