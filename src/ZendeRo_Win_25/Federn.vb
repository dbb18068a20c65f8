' Designer part of a Windows Forms window that declares its tooltip, search text box, numeric
' selector, status panel and escape button, along with a key constant, a flag and a border-style
' constant; the constructor only runs the designer layout.
Option Explicit On
Namespace ZendeRo_Win_25
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class Federn
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Child components are disposed only on an explicit Dispose call, not during finalization.
        If Disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public TT As ToolTip
    Friend WithEvents SuchEingabe As TextBox
    Friend WithEvents Z_n As NumericUpDown
    Friend WithEvents StatusPanele As Panel
    Friend WithEvents ESC As Button

    Public Const Key As String = "M_FE"
    Public aktuall As Boolean
    ''' <summary>
    ''' Starts as an empty string rather than Nothing.
    ''' </summary>
    Dim ListeFederArtEingelesen As String = ""
    Const FensterArt As FormBorderStyle = FormBorderStyle.FixedSingle

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
End Namespace
