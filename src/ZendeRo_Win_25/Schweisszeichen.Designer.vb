Namespace ZendeRo_Win_25
Partial Friend Class Schweisszeichen
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    '
    ' Zur Übergabe der Art der Daten 
    '
    Public aktuall As Boolean = False
    Private T1(5) As Boolean

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    '
    ' Deklaration
    '
    Public WithEvents L7 As System.Windows.Forms.ComboBox
    Public WithEvents L6 As System.Windows.Forms.ComboBox
    Public WithEvents W2 As System.Windows.Forms.Panel
    Public WithEvents OP_1 As System.Windows.Forms.CheckBox
    Public WithEvents SonstigesBild As System.Windows.Forms.Panel
    Public WithEvents InfoBild As System.Windows.Forms.PictureBox
    Public WithEvents EingabeText_1 As System.Windows.Forms.Label
    Public WithEvents EingabeText_0 As System.Windows.Forms.Label
End Class
End Namespace
