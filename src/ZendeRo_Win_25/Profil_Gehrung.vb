Namespace ZendeRo_Win_25
''' <summary>
''' Mitre dialog of the profiles (Fenster key "M_PG"). Profile.8.vb shows it with ShowDialog when
''' a profile is replaced with a mitre (OK3) and, after OK, reads AKGehrung, WIUn and WiRi under
''' M_PG. Its caption is the tooltip of that button (Sp.Pro(32)).
''' </summary>
Public Class Profil_Gehrung
    Inherits LeeresFenster

    Public Const Key As String = "M_PG"
    Public WithEvents mnuTsOK0 As ToolStripButton
    Public WithEvents WIUn As NumericUpDown
    Friend WithEvents WIUnT As Label
    Public WithEvents WiRi0 As RadioButton
    Public WithEvents WiRi1 As RadioButton
    Public WithEvents WiRi2 As RadioButton
    Public WithEvents WiRi3 As RadioButton
    Public WithEvents WiRi4 As RadioButton

    Public Sub New()
        MyBase.New(Key, Function() Sp.Pro(32), 300, 120)
        mnuTsOK0 = New ToolStripButton()
        WIUn = New NumericUpDown()
        WIUnT = New Label()
        WiRi0 = New RadioButton()
        WiRi1 = New RadioButton()
        WiRi2 = New RadioButton()
        WiRi3 = New RadioButton()
        WiRi4 = New RadioButton()

        WIUnT.AutoSize = True
        WIUnT.Location = New Point(10, 14)
        WIUnT.Name = "WIUnT"
        WIUnT.Text = "Winkel °"
        WIUn.DecimalPlaces = 1
        WIUn.Location = New Point(90, 10)
        WIUn.Maximum = 89.9D
        WIUn.Name = "WIUn"
        WIUn.Size = New Size(70, 20)
        ' Profile.8.vb (Tauschen Gehrung) reads the index of the checked button as WiRi: 0 keeps the
        ' part, 1 and 3 turn it about Y, 2 and 4 about X, each pair with opposite signs.
        WiRi0.AutoSize = True
        WiRi0.Location = New Point(10, 44)
        WiRi0.Name = "WiRi0"
        WiRi0.Text = "keine"
        WiRi1.AutoSize = True
        WiRi1.Location = New Point(66, 44)
        WiRi1.Name = "WiRi1"
        WiRi1.Text = "Y −"
        WiRi2.AutoSize = True
        WiRi2.Location = New Point(122, 44)
        WiRi2.Name = "WiRi2"
        WiRi2.Text = "X +"
        WiRi3.AutoSize = True
        WiRi3.Location = New Point(178, 44)
        WiRi3.Name = "WiRi3"
        WiRi3.Text = "Y +"
        WiRi4.AutoSize = True
        WiRi4.Location = New Point(234, 44)
        WiRi4.Name = "WiRi4"
        WiRi4.Text = "X −"
        SC1.Panel1.Controls.AddRange(New Control() {WIUnT, WIUn, WiRi0, WiRi1, WiRi2, WiRi3, WiRi4})
        ' Mono applies no AutoSize here: at its default width each button would hide the next.
        For Each Richtung As RadioButton In Richtungen() : Richtung.Size = Richtung.PreferredSize : Next

        mnuTsOK0.DisplayStyle = ToolStripItemDisplayStyle.Image
        mnuTsOK0.Image = My.Resources.Resources.mnuGehrungEin
        mnuTsOK0.ImageScaling = ToolStripItemImageScaling.None
        mnuTsOK0.ImageTransparentColor = Color.White
        mnuTsOK0.Name = "mnuTsOK0"
        mnuTsOK0.Text = "OK"
        mnuTS.Items.Insert(0, mnuTsOK0)
    End Sub

    Protected Overrides Sub Füllen()
        Reg.Vorgabe(Key, "WIUn", 45)
        Reg.Vorgabe(Key, "WiRi", 1)
        WIUn.Value = CDec(Reg.Lesen(Key, "WIUn"))
        Richtungen()(CInt(Reg.Lesen(Key, "WiRi"))).Checked = True
    End Sub

    Private Function Richtungen() As RadioButton()
        Return {WiRi0, WiRi1, WiRi2, WiRi3, WiRi4}
    End Function

    ''' <summary>
    ''' Writes the mitre for Profile.8.vb: WIUn the angle in degrees, WiRi the direction and
    ''' AKGehrung the text appended to the part's dimension (TP.Maß), empty when no mitre is chosen.
    ''' </summary>
    Private Sub mnuTsOK0_Click(sender As Object, e As EventArgs) Handles mnuTsOK0.Click
        Dim Richtung As Integer = Array.FindIndex(Richtungen(), Function(R) R.Checked)
        Reg.Schreiben(Key, "WIUn", CDbl(WIUn.Value))
        Reg.Schreiben(Key, "WiRi", Richtung)
        Reg.Schreiben(Key, "AKGehrung", If(Richtung = 0, "", " Gehrung " & CDbl(WIUn.Value) & "°"))
        DialogResult = DialogResult.OK
        If Not Modal Then Close()
    End Sub
End Class
End Namespace
