Namespace ZendeRo_Win_25
''' <summary>
''' Tablet emulator (Fenster key "P_TE"). The tablet itself is not in the program yet; the window
''' holds the tablet menus (the *.MNU files in Pfad\Vorlagen, where the online library puts the
''' TE downloads), lists them in B and opens their editor mnuEditor, which reads Menü, TopMost,
''' DatenEinlesen, EditMenü and B. The active menu is stored as TaEm\MENUNamen.
''' </summary>
Public Class TaEm
    Inherits LeeresFenster

    Public Const Key As String = "P_TE"

    Public Structure MenüDatei
        Public Namen As String
        Public TextPfad As String
    End Structure

    Public Structure MenüDateien
        ''' <summary>
        ''' Anzahl is kept apart from the array length; with no menu Datei still holds one empty entry.
        ''' </summary>
        Public Datei() As MenüDatei
        Public Anzahl As Short
        Public aktiv As Short
    End Structure

    ''' <summary>
    ''' Menü.Datei(Menü.aktiv) is the menu file that mnuEditor edits.
    ''' </summary>
    Public Menü As MenüDateien
    Public WithEvents B As ListBox
    Public WithEvents mnuTsEditor As ToolStripButton
    Public WithEvents mnuTsOnlBib As ToolStripButton

    Public Sub New()
        MyBase.New(Key, Function() Sp.Te(0), 260, 260)
        B = New ListBox()
        mnuTsEditor = New ToolStripButton()
        mnuTsOnlBib = New ToolStripButton()

        ' Owner drawn, so B.Refresh shows a new Menü.aktiv in bold.
        B.Dock = DockStyle.Fill
        B.DrawMode = DrawMode.OwnerDrawFixed
        B.IntegralHeight = False
        B.Name = "B"
        SC1.Panel1.Controls.Add(B)

        mnuTsEditor.DisplayStyle = ToolStripItemDisplayStyle.Image
        mnuTsEditor.Image = My.Resources.Resources.mnuTsEditor
        mnuTsEditor.ImageTransparentColor = Color.White
        mnuTsEditor.Name = "mnuTsEditor"
        mnuTsOnlBib.DisplayStyle = ToolStripItemDisplayStyle.Image
        mnuTsOnlBib.Image = My.Resources.Resources.mnuTsOnlBib
        mnuTsOnlBib.ImageTransparentColor = Color.White
        mnuTsOnlBib.Name = "mnuTsOnlBib"
        mnuTS.Items.Insert(0, mnuTsEditor)
        mnuTS.Items.Insert(1, mnuTsOnlBib)
    End Sub

    Protected Overrides Sub Füllen()
        DatenEinlesen()
        EditMenü(True)
        If Reg.Lesen("O_EI", "mTT") Then
            mnuTsEditor.ToolTipText = Sp.Te(48)
            mnuTsOnlBib.ToolTipText = Sp.OB(0)
        End If
    End Sub

    ''' <summary>
    ''' Reads the menu files anew (any *.MNU in Pfad\Vorlagen, sorted by name) and makes the one
    ''' named TaEm\MENUNamen active, else the first.
    ''' </summary>
    Public Sub DatenEinlesen()
        Dim Pfad As String = CStr(Reg.Lesen("Pfad", "Vorlagen"))
        Dim AktivNamen As String = CStr(Reg.Lesen("TaEm", "MENUNamen"))
        Dim Dateien As New List(Of String)
        If Pfad <> "" AndAlso IO.Directory.Exists(Pfad) Then
            For Each Datei As String In IO.Directory.GetFiles(Pfad)
                If IO.Path.GetExtension(Datei).ToUpper = ".MNU" Then Dateien.Add(Datei)
            Next
        End If
        Dateien.Sort()

        Menü.Anzahl = Dateien.Count
        Menü.aktiv = 0
        ReDim Menü.Datei(Math.Max(Dateien.Count - 1, 0))
        B.Items.Clear()
        For i As Short = 0 To Menü.Anzahl - 1
            Menü.Datei(i).TextPfad = Dateien(i)
            Menü.Datei(i).Namen = IO.Path.GetFileNameWithoutExtension(Dateien(i))
            If Menü.Datei(i).Namen = AktivNamen Then Menü.aktiv = i
            B.Items.Add(Menü.Datei(i).Namen)
        Next
    End Sub

    ''' <summary>
    ''' False while mnuEditor edits Menü.Datei(aktiv): the list and the editor button are locked,
    ''' so the file being edited stays the active one. mnuEditor frees them with True when it closes.
    ''' </summary>
    Public Sub EditMenü(Frei As Boolean)
        B.Enabled = Frei
        mnuTsEditor.Enabled = Frei And Menü.Anzahl > 0
        B.Refresh()
    End Sub

    Private Sub mnuTsEditor_Click(sender As Object, e As EventArgs) Handles mnuTsEditor.Click
        EditMenü(False)
        mnuEditor.Show()
    End Sub

    Private Sub mnuTsOnlBib_Click(sender As Object, e As EventArgs) Handles mnuTsOnlBib.Click
        Reg.Schreiben("OB", "Programm", "TE")
        OnlineBibliothek.ShowDialog()
        DatenEinlesen()
        B.Refresh()
    End Sub

    Private Sub B_SelectedIndexChanged(sender As Object, e As EventArgs) Handles B.SelectedIndexChanged
        If aktuall And B.SelectedIndex >= 0 Then
            Menü.aktiv = B.SelectedIndex
            Reg.Schreiben("TaEm", "MENUNamen", Menü.Datei(Menü.aktiv).Namen)
            B.Refresh()
        End If
    End Sub

    Private Sub B_DrawItem(sender As Object, e As DrawItemEventArgs) Handles B.DrawItem
        If e.Index < 0 Then Exit Sub
        e.DrawBackground()
        Using Schrift As New Font(e.Font, If(e.Index = Menü.aktiv, FontStyle.Bold, FontStyle.Regular))
            TextRenderer.DrawText(e.Graphics, B.Items(e.Index).ToString, Schrift, e.Bounds, e.ForeColor, TextFormatFlags.Left)
        End Using
    End Sub
End Class
End Namespace
