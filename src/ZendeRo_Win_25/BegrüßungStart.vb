Namespace ZendeRo_Win_25
''' <summary>
''' Welcome dialog, shown with ShowDialog at start while the program is not licensed
''' (My/MyApplication.vb). It shows why the licence check failed (Programm.FehlerMeldung) and takes
''' the licence holder and code (O_EI\AkName, O_EI\AkCode). OK stores both and runs the licence check
''' Si.VersionsArtPrüfen again; only that check decides, so with a wrong code the program stays
''' unlicensed and the dialog shows the new message. The disk code of Si.AnCodeErstellen is shown
''' for codes bound to the disk.
''' </summary>
Public Class BegrüßungStart
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Public WithEvents Info As Label
    Friend WithEvents AkNameT As Label
    Public WithEvents AkName As TextBox
    Friend WithEvents AkCodeT As Label
    Public WithEvents AkCode As TextBox
    Friend WithEvents AnCodeT As Label
    Public WithEvents AnCode As TextBox
    Public WithEvents mnuTS As ToolStrip
    Public WithEvents mnuTsOK0 As ToolStripButton
    Friend WithEvents mnuTsAus As ToolStripButton

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then components.Dispose()
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' Designer part, written in code.
    ''' </summary>
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Info = New Label()
        AkNameT = New Label()
        AkName = New TextBox()
        AkCodeT = New Label()
        AkCode = New TextBox()
        AnCodeT = New Label()
        AnCode = New TextBox()
        mnuTS = New ToolStrip()
        mnuTsOK0 = New ToolStripButton()
        mnuTsAus = New ToolStripButton()
        mnuTS.SuspendLayout()
        SuspendLayout()

        Info.ForeColor = Color.DarkRed
        Info.Location = New Point(10, 10)
        Info.Name = "Info"
        Info.Size = New Size(400, 48)

        AkNameT.AutoSize = True
        AkNameT.Location = New Point(10, 68)
        AkNameT.Name = "AkNameT"
        AkNameT.Text = "Lizenzname"
        AkName.Location = New Point(120, 65)
        AkName.Name = "AkName"
        AkName.Size = New Size(290, 20)

        AkCodeT.AutoSize = True
        AkCodeT.Location = New Point(10, 96)
        AkCodeT.Name = "AkCodeT"
        AkCodeT.Text = "Lizenzcode"
        AkCode.Location = New Point(120, 93)
        AkCode.Name = "AkCode"
        AkCode.Size = New Size(290, 20)

        AnCodeT.AutoSize = True
        AnCodeT.Location = New Point(10, 124)
        AnCodeT.Name = "AnCodeT"
        AnCodeT.Text = "Festplattencode"
        AnCode.Location = New Point(120, 121)
        AnCode.Name = "AnCode"
        AnCode.ReadOnly = True
        AnCode.Size = New Size(290, 20)

        mnuTS.AutoSize = False
        mnuTS.Dock = DockStyle.Bottom
        mnuTS.GripStyle = ToolStripGripStyle.Hidden
        mnuTS.Items.AddRange(New ToolStripItem() {mnuTsOK0, mnuTsAus})
        mnuTS.Name = "mnuTS"
        mnuTS.Padding = New Padding(2)
        mnuTS.RenderMode = ToolStripRenderMode.Professional
        mnuTS.Size = New Size(420, 42)

        mnuTsOK0.DisplayStyle = ToolStripItemDisplayStyle.Image
        mnuTsOK0.Image = My.Resources.Resources.mnuTsOK
        mnuTsOK0.ImageScaling = ToolStripItemImageScaling.None
        mnuTsOK0.ImageTransparentColor = Color.White
        mnuTsOK0.Name = "mnuTsOK0"
        mnuTsOK0.Text = "OK"

        mnuTsAus.Alignment = ToolStripItemAlignment.Right
        mnuTsAus.DisplayStyle = ToolStripItemDisplayStyle.Image
        mnuTsAus.Image = My.Resources.Resources.mnuTsAus
        mnuTsAus.ImageTransparentColor = Color.White
        mnuTsAus.Name = "mnuTsAus"

        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(420, 196)
        Controls.AddRange(New Control() {Info, AkNameT, AkName, AkCodeT, AkCode, AnCodeT, AnCode, mnuTS})
        FormBorderStyle = FormBorderStyle.FixedSingle
        MaximizeBox = False
        MinimizeBox = False
        Name = "BegrüßungStart"
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterScreen
        Text = "BegrüßungStart"
        TopMost = True
        mnuTS.ResumeLayout(False)
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Private Sub BegrüßungStart_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Like the other windows' titles, with the program's name before " - nicht lizenziert".
        Text = Sp.Sich(1) & Programm.Überschrift
        Info.Text = Programm.FehlerMeldung
        AkName.Text = CStr(Reg.Lesen("O_EI", "AkName"))
        AkCode.Text = CStr(Reg.Lesen("O_EI", "AkCode"))
        Try
            AnCode.Text = Si.AnCodeErstellen()
        Catch ex As Exception
            ' Where WMI is missing (Mono), the searcher in AnCodeErstellen cannot be created.
            AnCode.Text = ""
        End Try
        If Reg.Lesen("O_EI", "mTT") Then mnuTsAus.ToolTipText = Sp.A(29)
        mnuTS.Cursor = Cursors.Hand
    End Sub

    Private Sub mnuTsOK0_Click(sender As Object, e As EventArgs) Handles mnuTsOK0.Click
        Reg.Schreiben("O_EI", "AkName", AkName.Text.Trim)
        Reg.Schreiben("O_EI", "AkCode", AkCode.Text.Trim)
        Si.VersionsArtPrüfen()
        Text = Sp.Sich(1) & Programm.Überschrift
        If Programm.Lizenziert Then
            DialogResult = DialogResult.OK
        Else
            Info.Text = Programm.FehlerMeldung
        End If
    End Sub

    ''' <summary>
    ''' Goes on without a licence.
    ''' </summary>
    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub
End Class
End Namespace
