' Declares the designer-managed half of the FLT window: its toolbar buttons, split container,
' context menus, panels, picture boxes, text boxes and buttons, plus a few constants and public
' state fields. The controls are WithEvents fields, so event handlers declared with Handles
' clauses in other parts of the partial class attach to whatever object each field currently
' holds. Key, aktuall, BildObj and SC are public, so code outside the form can read or set them.
Namespace ZendeRo_Win_25
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class FLT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' An IContainer disposes every component added to it when it is itself disposed, so non-visual
    ''' components registered here need no separate cleanup.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Public, so other code can assign tool tips to this form's controls through this one ToolTip
    ''' instance.
    ''' </summary>
    Public TT As System.Windows.Forms.ToolTip

    ''' <summary>
    ''' Assigning a new object to a WithEvents field detaches Handles-clause handlers from the old
    ''' object and attaches them to the new one. Setting the field to Nothing leaves those handlers
    ''' attached to nothing.
    ''' </summary>
    Friend WithEvents WahlA1 As ToolStripButton
    Friend WithEvents WahlA2 As ToolStripButton
    Friend WithEvents WahlA As ToolStrip
    Friend WithEvents mnuTS As ToolStrip
    ''' <summary>
    ''' FLT itself is Friend, so these Public members can still be reached only from inside the same
    ''' assembly, just like the Friend ones.
    ''' </summary>
    Public WithEvents mnuTsErw As ToolStripButton
    Public WithEvents mnuTsFix As ToolStripButton
    Friend WithEvents mnuTsAus As ToolStripButton
    Friend WithEvents mnuTsHilf As ToolStripButton
    Friend WithEvents mnuTsMin As ToolStripButton
    Public WithEvents SC1 As SplitContainer
    Friend WithEvents mnuTsOK0 As ToolStripButton
    Friend WithEvents mnuM As ContextMenuStrip
    Friend WithEvents mnuM_Leer As ToolStripMenuItem
    Friend WithEvents mnuM_M As ToolStripMenuItem
    Friend WithEvents mnuM_L As ToolStripMenuItem
    Friend WithEvents mnuM_S As ToolStripMenuItem
    Friend WithEvents mnuD As ContextMenuStrip
    Friend WithEvents mnuD_Leer As ToolStripMenuItem
    Friend WithEvents mnuD_mD As ToolStripMenuItem
    Friend WithEvents P1D1 As PictureBox
    Friend WithEvents PE1 As Panel
    Friend WithEvents P1S As PictureBox
    Friend WithEvents mnuS As ContextMenuStrip
    Friend WithEvents mnuS2 As ToolStripMenuItem
    Friend WithEvents mnuS3 As ToolStripMenuItem
    Friend WithEvents mnuS4 As ToolStripMenuItem
    Friend WithEvents mnuS5 As ToolStripMenuItem
    Friend WithEvents mnuS6 As ToolStripMenuItem
    Friend WithEvents mnuS7 As ToolStripMenuItem
    Friend WithEvents mnuS8 As ToolStripMenuItem
    Friend WithEvents mnuS9 As ToolStripMenuItem
    Friend WithEvents mnuS10 As ToolStripMenuItem
    Friend WithEvents mnuS12 As ToolStripMenuItem
    Friend WithEvents mnuS13 As ToolStripMenuItem
    Friend WithEvents mnuS14 As ToolStripMenuItem
    Friend WithEvents mnuS15 As ToolStripMenuItem
    Friend WithEvents T1W1 As TextBox
    Friend WithEvents mnuE1 As ContextMenuStrip
    Friend WithEvents mnuE2 As ContextMenuStrip
    Friend WithEvents mnuE2_1 As ToolStripMenuItem
    Friend WithEvents mnuE2_2 As ToolStripMenuItem
    Friend WithEvents mnuE2_3 As ToolStripMenuItem
    Friend WithEvents mnuE2_4 As ToolStripMenuItem
    Friend WithEvents mnuE2_5 As ToolStripMenuItem
    Friend WithEvents mnuE2_6 As ToolStripMenuItem
    Friend WithEvents mnuE2_7 As ToolStripMenuItem
    Friend WithEvents mnuE2_8 As ToolStripMenuItem
    Friend WithEvents mnuE2_9 As ToolStripMenuItem
    Friend WithEvents mnuE1_2 As ToolStripMenuItem
    Friend WithEvents mnuE1_3 As ToolStripMenuItem
    Friend WithEvents mnuE1_4 As ToolStripMenuItem
    Friend WithEvents mnuE1_5 As ToolStripMenuItem
    Friend WithEvents mnuE1_6 As ToolStripMenuItem
    Friend WithEvents mnuE1_7 As ToolStripMenuItem
    Friend WithEvents mnuE1_8 As ToolStripMenuItem
    Friend WithEvents mnuE1_9 As ToolStripMenuItem
    Friend WithEvents mnuE1_10 As ToolStripMenuItem
    Friend WithEvents mnuS11 As ToolStripMenuItem
    Friend WithEvents PE2 As Panel
    Friend WithEvents T2W3 As TextBox
    Friend WithEvents PE3 As Panel
    Friend WithEvents T3W2 As TextBox
    Friend WithEvents P3D2 As PictureBox
    Friend WithEvents P3M2 As PictureBox
    Friend WithEvents T3W5 As TextBox
    Friend WithEvents T3W4 As TextBox
    Friend WithEvents T3W3 As TextBox
    Friend WithEvents T3W1 As TextBox
    Friend WithEvents P3M5 As PictureBox
    Friend WithEvents P3M4 As PictureBox
    Friend WithEvents P3M3 As PictureBox
    Friend WithEvents P3S As PictureBox
    Friend WithEvents P3D1 As PictureBox
    Friend WithEvents P3M1 As PictureBox
    Friend WithEvents PE4 As Panel
    Friend WithEvents T4W2 As TextBox
    Friend WithEvents P4D2 As PictureBox
    Friend WithEvents P4M2 As PictureBox
    Friend WithEvents T4W5 As TextBox
    Friend WithEvents T4W4 As TextBox
    Friend WithEvents T4W3 As TextBox
    Friend WithEvents T4W1 As TextBox
    Friend WithEvents P4M5 As PictureBox
    Friend WithEvents P4M4 As PictureBox
    Friend WithEvents P4M3 As PictureBox
    Friend WithEvents P4S As PictureBox
    Friend WithEvents P4D1 As PictureBox
    Friend WithEvents P4M1 As PictureBox
    Friend WithEvents WahlA3 As ToolStripButton
    Friend WithEvents WahlA4 As ToolStripButton
    Friend WithEvents T1W3 As TextBox
    Friend WithEvents mnuS0 As ToolStripMenuItem
    Friend WithEvents mnuD_Ab As ToolStripMenuItem
    Friend WithEvents mnuM_Ab As ToolStripMenuItem
    Friend WithEvents mnuE1_0 As ToolStripMenuItem
    Friend WithEvents mnuE2_0 As ToolStripMenuItem
    Friend WithEvents mnuS1 As ToolStripMenuItem
    Friend WithEvents mnuE1_1 As ToolStripMenuItem
    Friend WithEvents mnuE2_10 As ToolStripMenuItem
    Friend WithEvents EingabeZurückSetzen As Button
    Friend WithEvents mnuE1_11 As ToolStripMenuItem
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents mnuTMassStab As ToolStripButton
    Friend WithEvents mnuTsOK1 As ToolStripButton
    Friend WithEvents Panel5 As Panel
    Friend WithEvents ESC As Button

    ''' <summary>
    ''' A Const is compiled into every caller as the literal "S_FL", so changing it means rebuilding
    ''' the code that reads it.
    ''' </summary>
    Public Const Key As String = "S_FL"
    ''' <summary>
    ''' A Boolean field starts as False until some code sets it.
    ''' </summary>
    Public aktuall As Boolean
    ''' <summary>
    ''' These Short constants are private to FLT and are substituted as literal values wherever they
    ''' are used.
    ''' </summary>
    Private Const RandOben As Short = 10
    Private Const RandLinks As Short = 5
    ''' <summary>
    ''' With no As clause this field is Object when Option Strict is off. Members used on it are
    ''' then resolved late, at run time, so a misspelled member fails only when that line runs.
    ''' </summary>
    Public BildObj
    ''' <summary>
    ''' FixedSingle gives the window a single-line border that the user cannot drag to resize it.
    ''' </summary>
    Private Const FensterArt As System.Windows.Forms.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle

    ''' <summary>
    ''' SC starts at 0.0. Dividing a Double by zero yields Infinity or NaN instead of raising an
    ''' exception.
    ''' </summary>
    Public SC As Double

End Class
End Namespace
