' Declares, for the designer-generated partial form Ansicht, the WithEvents fields for its
' toolbar, split container, tooltip and the TabControl pages TabAnsicht, TabSchnitt, TabDetail and
' TabBruch, plus a few plain fields and constants. Because each control field is WithEvents, any
' other part of the class can attach handlers with Handles clauses. The fields start as Nothing
' until the designer's setup code creates and assigns them, so handlers must not touch them before
' that. The plain fields hold form-level state beside the controls.
Namespace ZendeRo_Win_25
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Ansicht
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The top toolbar whose buttons follow; the mnuTs prefix groups them by name only, since
    ''' membership comes from the designer's Items setup.
    ''' </summary>
    Friend WithEvents mnuTS As System.Windows.Forms.ToolStrip
    ''' <summary>
    ''' mnuTsErw, mnuTsFix and SC1 are Public, so code outside the assembly can reach them; the
    ''' other controls are Friend and visible only inside it.
    ''' </summary>
    Public WithEvents mnuTsErw As ToolStripButton
    Public WithEvents mnuTsFix As ToolStripButton
    Friend WithEvents mnuTsAus As ToolStripButton
    Friend WithEvents mnuTsHilf As ToolStripButton
    Friend WithEvents mnuTsMin As ToolStripButton
    Friend WithEvents mnuTsOK0 As ToolStripButton
    Public WithEvents SC1 As SplitContainer
    ''' <summary>
    ''' A single ToolTip component serves every control it is given text for, so one field is enough
    ''' for the whole form.
    ''' </summary>
    Friend WithEvents TT As ToolTip
    Friend WithEvents AFenster As CheckBox
    Friend WithEvents ViewAutoUpdate As CheckBox
    Friend WithEvents VerdecktKanten As CheckBox
    Friend WithEvents VerdeckTangential As CheckBox
    Friend WithEvents SichtbarTangential As CheckBox
    Friend WithEvents OptionenExport As Button
    Friend WithEvents OptionenUrsprung As Button
    Friend WithEvents ViewSection As Button
    Friend WithEvents OptionenScale As Button
    Friend WithEvents miniToolStrip As ToolStrip
    Friend WithEvents OptionenMasstab As ComboBox
    Friend WithEvents OptionenMasstabT As Label
    Friend WithEvents TabAnsicht As TabPage
    Friend WithEvents AnsichtAnordungA As RadioButton
    Friend WithEvents AnsichtMasstab As ComboBox
    Friend WithEvents AnsichtAnordungE As RadioButton
    Friend WithEvents AnsichtMasstabT As Label
    Friend WithEvents AnsichtZusätzlich As Button
    Friend WithEvents AnsichtVonUnten As Button
    Friend WithEvents AnsichtVonOben As Button
    Friend WithEvents AnsichtVonVorne As Button
    Friend WithEvents AnsichtVonHinten As Button
    Friend WithEvents AnsichtVonRechts As Button
    Friend WithEvents AnsichtVonLinks As Button
    ''' <summary>
    ''' The AnsichtWahl toolbar is followed by twelve numbered button fields, AnsichtWahl1 to
    ''' AnsichtWahl12.
    ''' </summary>
    Friend WithEvents AnsichtWahl As ToolStrip
    Friend WithEvents AnsichtWahl1 As ToolStripButton
    Friend WithEvents AnsichtWahl2 As ToolStripButton
    Friend WithEvents AnsichtWahl3 As ToolStripButton
    Friend WithEvents AnsichtWahl4 As ToolStripButton
    Friend WithEvents AnsichtWahl5 As ToolStripButton
    Friend WithEvents AnsichtWahl6 As ToolStripButton
    Friend WithEvents AnsichtWahl7 As ToolStripButton
    Friend WithEvents AnsichtWahl8 As ToolStripButton
    Friend WithEvents AnsichtWahl9 As ToolStripButton
    Friend WithEvents AnsichtWahl10 As ToolStripButton
    Friend WithEvents AnsichtWahl11 As ToolStripButton
    Friend WithEvents AnsichtWahl12 As ToolStripButton
    Friend WithEvents TabSchnitt As TabPage
    Friend WithEvents SchnittWahl1 As ToolStripButton
    Friend WithEvents SchnittWahl2 As ToolStripButton
    Friend WithEvents SchnittWahl3 As ToolStripButton
    Friend WithEvents SchnittWahl4 As ToolStripButton
    Friend WithEvents SchnittStil As Button
    Friend WithEvents SchnittMasstabT As Label
    Friend WithEvents TabDetail As TabPage
    Friend WithEvents DetailWahl1 As ToolStripButton
    Friend WithEvents DetailWahl2 As ToolStripButton
    Friend WithEvents DetailMasstabT As Label
    Friend WithEvents DetailStil As Button
    Friend WithEvents OptionenAUTOVP As CheckBox
    Friend WithEvents DetailRadiusT As Label
    Friend WithEvents DetailRadius As NumericUpDown
    Friend WithEvents DetailRadiusM As Button
    Friend WithEvents VorwahlStandard As Button
    Friend WithEvents VorwahDraufsicht As Button
    Friend WithEvents VorwahlAlle As Button
    Friend WithEvents TabBruch As TabPage
    ''' <summary>
    ''' The TabControl holding the four TabPage fields declared above and below it.
    ''' </summary>
    Friend WithEvents Tab As System.Windows.Forms.TabControl
    Friend WithEvents BruchWahl As ToolStrip
    Friend WithEvents BruchWahl1 As ToolStripButton
    Friend WithEvents BruchWahl2 As ToolStripButton
    Friend WithEvents BruchWahlLinien As ToolStrip
    Friend WithEvents BruchWahlLinien1 As ToolStripButton
    Friend WithEvents BruchWahlLinien2 As ToolStripButton
    Friend WithEvents BruchWahlLinien3 As ToolStripButton
    Friend WithEvents BruchWahlLinien4 As ToolStripButton
    ''' <summary>
    ''' Each NumericUpDown here is paired by name with a Button ending in M and a Label ending in T,
    ''' as with DetailRadius.
    ''' </summary>
    Friend WithEvents BruchLinienWellenHöheM As Button
    Friend WithEvents BruchLinienWellenHöhe As NumericUpDown
    Friend WithEvents BruchLinienWellenHöheT As Label
    Friend WithEvents BruchLinienWellenAbstandM As Button
    Friend WithEvents BruchLinienWellenAbstand As NumericUpDown
    Friend WithEvents BruchLinienWellenAbstandT As Label
    Friend WithEvents BruchLinienÜberstandM As Button
    Friend WithEvents BruchLinienÜberstand As NumericUpDown
    Friend WithEvents BruchLinienÜberstandT As Label
    Friend WithEvents BruchLinienAbstandM As Button
    Friend WithEvents BruchLinienAbstand As NumericUpDown
    Friend WithEvents BruchLinienAbstandT As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents ESC As Button
    Friend WithEvents mnuTsAktu As ToolStripButton
    Friend WithEvents OptionenMassstabNeu As Button

    ''' <summary>
    ''' A Const is shared by all instances and can be read as Ansicht.Key without creating the form.
    ''' </summary>
    Public Const Key As String = "V_AN"
    ''' <summary>
    ''' A Public Boolean field, so it is False until some code sets it.
    ''' </summary>
    Public aktuall As Boolean


    ''' <summary>
    ''' Typed only as Array, so it is Nothing until assigned, and its elements are read through late
    ''' binding or GetValue.
    ''' </summary>
    Private ListeMass As Array



    ''' <summary>
    ''' FixedSingle gives a thin border that the user cannot drag to resize.
    ''' </summary>
    Private Const FensterArt As FormBorderStyle = FormBorderStyle.FixedSingle
    ''' <summary>
    ''' Declared As Object, so member calls on it are resolved at run time and fail there if the
    ''' member is missing.
    ''' </summary>
    Private Li As Object

End Class
End Namespace
