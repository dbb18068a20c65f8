Namespace ZendeRo_Win_25
Partial Class Schweisszeichen
    Inherits System.Windows.Forms.Form

    Public WithEvents WahlA2 As System.Windows.Forms.ToolStripButton
    Public WithEvents WahlA4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Eingabe_0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Eingabe_1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Eingabe_2 As System.Windows.Forms.NumericUpDown
    Public WithEvents EingabeText_2 As System.Windows.Forms.Label
    Public WithEvents OP_2 As System.Windows.Forms.CheckBox
    Public WithEvents OP_5 As System.Windows.Forms.CheckBox
    Friend WithEvents Eingabe_4 As System.Windows.Forms.TextBox
    Public WithEvents L8 As System.Windows.Forms.ComboBox
    Friend WithEvents Eingabe_5 As System.Windows.Forms.NumericUpDown
    Public WithEvents Messen_5 As System.Windows.Forms.Button
    Public WithEvents EingabeText_5 As System.Windows.Forms.Label
    Public WithEvents LiText_8 As System.Windows.Forms.Label
    Friend WithEvents Wahl3Eingabe As System.Windows.Forms.Panel
    Friend WithEvents Wahl12Eingabe As System.Windows.Forms.Panel
    Friend WithEvents OptionenPanel As System.Windows.Forms.Panel
    Friend WithEvents Wahl4Eingabe As System.Windows.Forms.Panel
    Public WithEvents L9 As System.Windows.Forms.ComboBox
    Friend WithEvents Eingabe_7 As System.Windows.Forms.NumericUpDown
    Public WithEvents LiText_9 As System.Windows.Forms.Label
    Public WithEvents Messen_6 As System.Windows.Forms.Button
    Public WithEvents EingabeText_7 As System.Windows.Forms.Label
    Friend WithEvents Eingabe_6 As System.Windows.Forms.NumericUpDown
    Public WithEvents EingabeText_6 As System.Windows.Forms.Label
    Friend WithEvents Eingabe_8 As System.Windows.Forms.NumericUpDown
    Public WithEvents Messen_7 As System.Windows.Forms.Button
    Public WithEvents EingabeText_8 As System.Windows.Forms.Label
    Public WithEvents ElementWählen As System.Windows.Forms.Button
    Friend WithEvents Eingabe_9 As System.Windows.Forms.NumericUpDown
    Public WithEvents EingabeText_9 As System.Windows.Forms.Label
    Public WithEvents AnzeigeText As System.Windows.Forms.Label
    Public WithEvents Messen_8 As System.Windows.Forms.Button
    Friend WithEvents Eingabe_10 As System.Windows.Forms.NumericUpDown
    Public WithEvents EingabeText_10 As System.Windows.Forms.Label
    Public WithEvents Messen_9 As System.Windows.Forms.Button
    Friend WithEvents ToolStripMenuItem24 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSplitButton1 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WahlE As System.Windows.Forms.ToolStrip
    Friend WithEvents WahlEu As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents WahlEu0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WahlEu1 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mB As System.Windows.Forms.CheckBox
    Public WithEvents SC1 As System.Windows.Forms.SplitContainer
    Friend WithEvents TabImage As System.Windows.Forms.ImageList
    Friend WithEvents Wahl2 As System.Windows.Forms.TabPage
    Friend WithEvents Wahl3 As System.Windows.Forms.TabPage
    Friend WithEvents Wahl4 As System.Windows.Forms.TabPage
    Public WithEvents W3 As System.Windows.Forms.ToolStrip
    Friend WithEvents WahlF0 As System.Windows.Forms.ToolStripButton
    Friend WithEvents WahlF3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents WahlF6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents WahlF18 As System.Windows.Forms.ToolStripButton
    Friend WithEvents WahlF9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents WahlF12 As System.Windows.Forms.ToolStripButton
    Friend WithEvents WahlF21 As System.Windows.Forms.ToolStripButton

End Class
End Namespace
