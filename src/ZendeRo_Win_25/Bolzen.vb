Namespace ZendeRo_Win_25
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Bolzen
    Inherits System.Windows.Forms.Form

#Region "Deklarationen"
    Public Const Key As String = "M_BZ"
    Const FensterArt As Windows.Forms.FormBorderStyle = FormBorderStyle.Sizable
    Public aktuall As Boolean
    Dim AkWahl As ListenWahl

#End Region

    ''' <summary>
    ''' Every control field below is Nothing until InitializeComponent has run.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Disposing clears the grid selection, which raises SelectionChanged; the handlers
            ' then must not read the tree that is already gone.
            aktuall = False
            ' When disposing is False the call comes from the finalizer, and managed objects must
            ' not be touched there. components stays Nothing if the form holds no designer
            ' components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally makes the base Dispose run even if disposing the components throws, so the
            ' window handle and child controls are still released.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public WithEvents mnuTsErw As ToolStripButton
    Public WithEvents mnuTsFix As ToolStripButton
    Friend WithEvents mnuTsAus As ToolStripButton
    Friend WithEvents mnuTsHilf As ToolStripButton
    Friend WithEvents mnuTsMin As ToolStripButton
    Friend WithEvents ME_F30 As RadioButton
    Friend WithEvents ME_F45 As RadioButton
    Friend WithEvents ME_L1 As Label
    Friend WithEvents Zusatzinfo As Label
    Friend WithEvents StatusPanele As Panel
    Friend WithEvents BrowserMGT As Button
    Friend WithEvents ESC As Button
End Class
End Namespace
