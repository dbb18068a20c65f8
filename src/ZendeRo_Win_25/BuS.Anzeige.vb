' Switches this form between layouts and stores each panel's open or closed state through Reg
' under Key, so the layout comes back on the next call. AnzeigeAK picks the layout from the row
' counts of SVL and SNL. SVL_Auf, Ein_Auf and snlOptionenEA read a stored Boolean, flip it only
' when wechsel is True, then apply it and write it back. BreiteErweitert sets the splitter from
' the visible SNL column widths, and EingabeWechsel enables or clears the entry fields depending
' on whether a drawing number is present.
Imports Microsoft
Namespace ZendeRo_Win_25
Partial Friend Class BuS
    Inherits System.Windows.Forms.Form

    Public WithEvents mnuTsErw As System.Windows.Forms.ToolStripButton
    Public WithEvents SC1 As SplitContainer
    Public WithEvents mEin As System.Windows.Forms.ToolStrip
    Public WithEvents SNL As DataGridView
    Public WithEvents mnuTsOK1 As System.Windows.Forms.ToolStripButton

    Private Sub EingabeWechsel()
        ' aktuall is cleared while the fields are changed and set again afterwards, so a call made
        ' during those changes does nothing.
        If aktuall Then
            aktuall = False
            Dim LeerX As Boolean
            ' An empty drawing number disables the detail fields and also resets values that are
            ' not visible, such as the tag and E_KundenRefDaten.
            If E_ZeichnungNr.Text = "" Then
                LeerX = False '=> Leer
            Else
                LeerX = True '=> Gefüllt
            End If
            E_Bezeichnung1.Enabled = LeerX
            E_Bezeichnung2.Enabled = LeerX
            E_TeileMaß.Enabled = LeerX
            E_Breite.Enabled = LeerX
            E_Höhe.Enabled = LeerX
            E_Länge.Enabled = LeerX
            If Not LeerX Then
                E_URL.Text = ""
                E_ZeichnungNr.Text = ""
                E_ZeichnungNr.Tag = ""
                E_Bezeichnung1.Text = ""
                E_Bezeichnung2.Text = ""
                E_TeileMaß.Text = ""
                E_Breite.Value = 0
                E_Höhe.Value = 0
                E_Länge.Value = 0
                E_KundenRefDaten = ""
                TT.SetToolTip(E_ZeichnungNr, "")
            End If
            aktuall = True
        End If
    End Sub

    Private Sub StartOnlineBibliothek()

        Reg.Schreiben("OB", "Programm", "BS")
        ' ShowDialog blocks until the dialog closes, so saving the entries and rebuilding the
        ' layout happen only after it returns.
        OnlineBibliothek.ShowDialog()

        SVL_EinträgeSichern()

        AnzeigeAK()

    End Sub

    Public Sub AnzeigeAK()
        'Aktuelle und kommende Events 

        Dim TN As Boolean()
        Dim SP As Integer = 0

        ' SP is always 0, so the branches test for an empty SVL first, then an empty SNL, then an
        ' SNL with rows.
        If SP = SVL.Rows.Count Then

            Reg.Schreiben(Key, "TsErw", CStr(True))

            'Es ist keine Serie angelegt
            PanelSvl.Dock = DockStyle.Fill
            TN = {True, False, False, False, False, False, True}

        ElseIf SP = SNL.Rows.Count Then

            Reg.Schreiben(Key, "TsErw", CStr(True))

            PanelSvl.Dock = DockStyle.Top
            SC1.Panel1Collapsed = True

            TN = {True, True, True, False, False, False, True}

        ElseIf SP < SNL.Rows.Count Then

            PanelSvl.Dock = DockStyle.Top

            TN = {True, True, True, True, True, True, False}

        End If

        ' TN slots are: 0 list panel, 1 list buttons, 2 name panel, 3 rename and delete, 4 entry
        ' panel, 5 toolbar buttons, 6 Panel1Collapsed. For example, 3 SVL rows and 0 SNL rows take
        ' the second branch: the list and name panels show, and the entry panel and its buttons
        ' stay hidden.
        PanelSvl.Visible = TN(0)
        mSVL_Löschen.Visible = TN(1)
        mSVL_Aktuell.Visible = TN(1)
        mSVL_Öffnen.Visible = TN(1)
        mSVL_Auf.Visible = TN(1)
        'Name
        PanelSvn.Visible = TN(2)
        mSNL_Umbenennen.Visible = TN(3)
        mSNL_Löschen.Visible = TN(3)
        'Ein
        PanelEin.Visible = TN(4)
        mnuTsOK0.Visible = TN(5)
        mnuTsOK1.Visible = TN(5)
        mnuTsSVL.Visible = TN(5)
        mnuTsSNL.Visible = TN(5)
        mnuTsErw.Visible = TN(5)
        SC1.Panel1Collapsed = TN(6)

    End Sub

    Private Sub mSVL_Auf_Click(sender As Object, e As EventArgs) Handles mSVL_Auf.Click
        SVL_Auf(True)
    End Sub
    Private Sub mnuTe_Auf_Click(sender As Object, e As EventArgs) Handles mnuTe_Auf.Click
        Ein_Auf(True)
    End Sub

    Private Sub SVL_Auf(wechsel As Boolean)
        Dim Auf As Boolean = CBool(Reg.Lesen(Key, "SVLAuf"))
        If wechsel Then
            If Auf Then Auf = False Else Auf = True
        End If
        If Auf Then
            If CBool(Reg.Lesen("O_EI", "mTT")) Then mSVL_Auf.ToolTipText = "Liste schließen"
            ' When open, the list takes a third of the space left beside the entry panel, e.g.
            ' (600 - 260) / 3 = 113.33, which CInt rounds to 113.
            PanelSvl.Height = CInt((SC1.Height - PanelEin.Height) / 3)
            mSVL_Auf.Image = My.Resources.mnuTsKlein
        Else
            If CBool(Reg.Lesen("O_EI", "mTT")) Then mSVL_Auf.ToolTipText = "Liste öffnen"
            PanelSvl.Height = mSVL.Height
            mSVL_Auf.Image = My.Resources.mnuTsGroß
        End If
        Reg.Schreiben(Key, "SVLAuf", Auf)
    End Sub

    Private Sub Ein_Auf(wechsel As Boolean)
        Dim Auf As Boolean = CBool(Reg.Lesen(Key, "EINAuf"))
        If wechsel Then
            If Auf Then Auf = False Else Auf = True
        End If
        If Auf Then
            If CBool(Reg.Lesen("O_EI", "mTT")) Then mnuTe_Auf.ToolTipText = "Eingabe schließen"
            ' When open, the entry panel uses a fixed height of 260; when closed, it shrinks to
            ' its toolbar's height.
            PanelEin.Height = 260
            mnuTe_Auf.Image = My.Resources.mnuTsKlein
        Else
            If CBool(Reg.Lesen("O_EI", "mTT")) Then mnuTe_Auf.ToolTipText = "Eingabe öffnen"
            PanelEin.Height = mEin.Height
            mnuTe_Auf.Image = My.Resources.mnuTsGroß
        End If
        ' The list height depends on PanelEin.Height, so an open list is resized again after the
        ' entry panel changes.
        If CBool(Reg.Lesen(Key, "SVLAuf")) Then
            PanelSvl.Height = CInt((SC1.Height - PanelEin.Height) / 3)
        End If
        Reg.Schreiben(Key, "EINAuf", Auf)
    End Sub

    Public Sub snlOptionenEA(wechsel As Boolean)
        Dim snlOpt As Boolean = CBool(Reg.Lesen(Key, "SNLopt"))
        If wechsel Then
            If snlOpt Then snlOpt = False Else snlOpt = True
        End If
        ' The icon and grid colour change only on a toggle; with wechsel False, only the stored
        ' column visibility is applied again.
        If wechsel Then
            If snlOpt Then
                If CBool(Reg.Lesen("O_EI", "mTT")) Then mSNL_Auf.ToolTipText = "Listenoptionen schließen"
                mSNL_Auf.Image = My.Resources.mnuTsErw0
                SNL.GridColor = Color.FromName("ControlLight")
            Else
                If CBool(Reg.Lesen("O_EI", "mTT")) Then mSNL_Auf.ToolTipText = "Listenoptionen öffnen"
                mSNL_Auf.Image = My.Resources.mnuTsErw1
                SNL.GridColor = Color.FromName("White")
            End If
        End If
        SNL_SP2.Visible = snlOpt
        SNL_SP3.Visible = snlOpt
        SNL_SP4.Visible = snlOpt
        SNL_SP6.Visible = snlOpt
        Reg.Schreiben(Key, "SNLopt", snlOpt)
        BreiteErweitert()
    End Sub

    Private Sub BreiteErweitert()
        'Standartbreite Anpassen

        SNL.Refresh()

        Dim BreiteX As Short
        If CBool(Reg.Lesen(Key, "SNLopt")) Then
            ' With options on, widths 100+60+60+60+60 plus 40 give 380; with them off, 100+16
            ' gives 116, which the next line raises to 250.
            BreiteX = CShort(SNL_SP1.Width + SNL_SP2.Width + SNL_SP3.Width + SNL_SP4.Width + SNL_SP6.Width + 40)
        Else
            BreiteX = CShort(SNL_SP1.Width + 16)
        End If

        If BreiteX < 250 Then BreiteX = 250
        ' The right side gets BreiteX, so with Wmax 900 and BreiteX 250 the splitter sits at 650,
        ' and that value is stored as Wmin.
        SC1.SplitterDistance = CInt(Reg.Lesen(Key, "Wmax") - BreiteX)
        Reg.Schreiben(Key, "Wmin", SC1.SplitterDistance)

    End Sub

    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles Me.MouseMove, mnuTS.MouseMove, mnuTsFix.MouseMove, mnuTsAus.MouseMove, mnuTsHilf.MouseMove, mnuTsMin.MouseMove, mnuTsOK0.MouseMove, mDIA_Einfügen.MouseMove, mDIA_Öffnen.MouseMove, mDIA_Erstellen.MouseMove, mDIA_Löschen.MouseMove, mDIA_Zoom.MouseMove, mDIA_Hilfe.MouseMove, mDIA_VerschiebenEin.MouseMove, mDIA_TooltipsEin.MouseMove, mSVL_BibLad.MouseMove, mSVL_Hinzu.MouseMove, mSVL_Löschen.MouseMove, mSVL_Aktuell.MouseMove, mSVL_Hilfe.MouseMove, mSVL_Öffnen.MouseMove, SVL.MouseMove, mDIA.MouseMove, mSNL.MouseMove, mSVL.MouseMove

        ' Any pending cell edit in SNL is committed before the form is brought forward.
        SNL.EndEdit() 'SNL abschließen

        Fenster.InVordergrund(Me, Me.ContainsFocus)

    End Sub

End Class
End Namespace
