' Defines a Windows Forms form exposing a fixed string key and a public flag, whose constructor
' builds its controls via InitializeComponent.
Namespace ZendeRo_Win_25
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Bohrung3D
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Public Const Key As String = "3_BO"
    Public aktuall As Boolean
    Private Const FensterArt As FormBorderStyle = FormBorderStyle.FixedSingle

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
End Namespace
