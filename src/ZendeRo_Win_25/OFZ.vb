' Holds the designer-side half of a partial form class: each control is a Friend WithEvents field,
' so event handlers in the class can attach through Handles clauses, alongside a few shared
' constants and public values.
Namespace ZendeRo_Win_25
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class OFZ
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each WithEvents field raises the Handles-bound events of whatever control is currently
    ''' assigned to it; reassigning the field moves the handlers to the new control.
    ''' </summary>
    Friend WithEvents W1_4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents W1_5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents W1_6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents W1_7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents W1_8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents W1_9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents W1_10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents W1_11 As System.Windows.Forms.ToolStripButton
    Friend WithEvents W4 As System.Windows.Forms.ToolStrip
    Friend WithEvents W4_0 As System.Windows.Forms.ToolStripButton
    Friend WithEvents W4_1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents W4_2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents W4_3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents W4_4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents W4_5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents W4_6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents W4_7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents GenWahl As System.Windows.Forms.ToolStrip
    Friend WithEvents GenWahl0 As System.Windows.Forms.ToolStripButton
    Friend WithEvents GenWahl1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents GenWahl2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents GenBild As System.Windows.Forms.PictureBox
    Friend WithEvents Wahl_1_7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents W4_8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TT As System.Windows.Forms.ToolTip
    Friend WithEvents StatusPanele As Panel
    Friend WithEvents ESC As System.Windows.Forms.Button

    ''' <summary>
    ''' Being a Public Const, the string is copied into any caller's compiled code, so changing it
    ''' needs those callers rebuilt.
    ''' </summary>
    Public Const Key As String = "S_OF"
    ''' <summary>
    ''' Starts as False until some code sets it.
    ''' </summary>
    Public aktuall As Boolean
    '-----------Feste Werte---------------
    Private Const FensterArt As FormBorderStyle = FormBorderStyle.FixedSingle
    ''' <summary>
    ''' Starts at 0.0 until assigned.
    ''' </summary>
    Public SC As Double
End Class
End Namespace
