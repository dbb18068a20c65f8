' Regenerates and loads this program's menu in the CAD host. MenüErstellen deletes old menu files,
' builds menu text through MenüErstellenPM, writes it as an .mns file and loads it. It then shows
' or hides and stacks that group's toolbars, and for selection 2 also writes and loads a ribbon
' .cui produced by MenüErstellenPMRibbon. MenüGruppeVorhanden detects, and can unload, any loaded
' group whose name starts with "PMmechanical". The folder read from the "Pfad"/"Menü" setting is
' shared by both builders: menu files are written there and ribbon images are expected there.
Option Explicit On
Imports BricscadApp
Imports System.IO

Namespace ZendeRo_Win_25
Partial Class CAD

#Region "Menü"
    Public Shared Sub MenüErstellen()
        'Bedienmenü suchen und erstellen
        Dim BefehlPM As String
        Dim Befehl1 As String
        Dim Befehl2 As String
        Dim Befehl3 As String
        Dim Befehl4 As String
        Dim ToolBarPfad As String = CStr(Reg.Lesen("Pfad", "APP"))
        ' Forward slashes are used so the path can sit inside the quoted startapp argument of the
        ' menu macro, e.g. C:\App\ becomes C:/App/.
        ToolBarPfad = ToolBarPfad.Replace("\", "/")
        ' The macro begins with ^C^C to cancel any running command and ^P to toggle menu echo,
        ' then calls startapp with the program's .exe in that folder.
        BefehlPM = "]^C^C^P(startapp""" & ToolBarPfad & My.Application.Info.AssemblyName & ".exe" & """" & """"
        ' Befehl1 closes the startapp call, adds (princ) and toggles echo back with ^P; it and
        ' Befehl2 to Befehl4 are handed to MenüErstellenPM, which assembles the menu lines from
        ' them.
        Befehl1 = """)(princ) ^P" & vbCrLf
        Befehl2 = "[_Button(""" : Befehl3 = """, """ : Befehl4 = """)" & BefehlPM
        'Menülisten
        Dim FileMenüListe() As String = {"PMmechanical2D", "PMmechanical3D", "PMmechanical3D²", "PMmechanical3D²R", "PMmechanicalBuS_Manger", "PMmechanicalTablett_Emulator"}
        ' Index 1 (.mns) is the menu file that gets written and loaded, and index 3 (.cui) is the
        ' ribbon file.
        Dim FileMenüTypListe() As String = {".mnr", ".mns", ".mnu", ".cui"}
        Dim MenuFile As String = CStr(Reg.Lesen("Pfad", "Menü"))
        Dim MenuGroups As AcadMenuGroups = BCadObj.MenuGroups
        'Alle Menüdateien löschen
        Try
            ' All 6 × 4 = 24 name and extension combinations are deleted before writing. An
            ' exception stops the loop at that file, shows a message and leaves the remaining
            ' files in place.
            For mx As Short = 0 To FileMenüListe.Length - 1
                For tx As Short = 0 To FileMenüTypListe.Length - 1
                    Dim DateiName As String = MenuFile & FileMenüListe(mx) & FileMenüTypListe(tx)
                    If File.Exists(DateiName) = True Then System.IO.File.Delete(DateiName)
                Next
            Next
        Catch ex As Exception
            MsgBox("Fehler beim Löschen von der Menü-Datei" & vbCrLf & ex.Message)
        End Try
        'Menü einlesen und aktualisieren
        Dim Menu3DPMmechanical As String = _
      "//  " & My.Application.Info.ProductName & " " & My.Application.Info.Version.ToString & " " & Sp.Sprache(Sp.Nr) & vbCrLf & _
      "//  Beispiel GmbH" & vbCrLf & _
      "//  Konstruktions-Software" & vbCrLf & _
      "//  12345 Musterstadt" & vbCrLf & _
      "//  Musterstraße 1" & vbCrLf & _
      "//  TEL:+49 (0)000 000000" & vbCrLf & _
      "//  FAX:+49 (0)000 000001" & vbCrLf & _
      "//  EMAIL: info@beispiel.example" & vbCrLf & _
      "//  URL " & UrlHomepage & vbCrLf & _
      "//  Letzte Änderung: 04.10.2023" & vbCrLf & _
      "//  Erstellt: " & DateTime.Now.ToString & vbCrLf & _
      "//  Alle Rechte vorbehalten" & vbCrLf & vbCrLf
        Dim AcadVersionString As String
        Dim MenuGroupsName As String = ""
        ' The selection picks both the file and group name (FileMenüListe 0 to 2) and the text
        ' passed from Sp.Sich(49), (50) or (51).
        Select Case Programm.ProgArtWahl
            Case 0
                MenuGroupsName = FileMenüListe(0)
                Menu3DPMmechanical = MenüErstellenPM(Sp.Sich(49), MenuGroupsName, Menu3DPMmechanical, BefehlPM, Befehl1, Befehl2, Befehl3, Befehl4)
            Case 1
                MenuGroupsName = FileMenüListe(1)
                Menu3DPMmechanical = MenüErstellenPM(Sp.Sich(50), MenuGroupsName, Menu3DPMmechanical, BefehlPM, Befehl1, Befehl2, Befehl3, Befehl4)
            Case 2
                MenuGroupsName = FileMenüListe(2)
                Menu3DPMmechanical = MenüErstellenPM(Sp.Sich(51), MenuGroupsName, Menu3DPMmechanical, BefehlPM, Befehl1, Befehl2, Befehl3, Befehl4)
        End Select
        ' The menu is written in the system ANSI code page, while the ribbon file below is written
        ' in UTF-8 to match its XML declaration.
        System.IO.File.WriteAllText(MenuFile & MenuGroupsName & FileMenüTypListe(1), Menu3DPMmechanical, System.Text.Encoding.Default)
        'Menü laden
        MenuGroups.Load(MenuFile & MenuGroupsName & FileMenüTypListe(1))
        Prompt("  - Menügruppe  " & MenuGroupsName & "  geladen!", True, False)
        ' The group is looked up by the same name used for the file, so the group name inside the
        ' generated menu text has to match it.
        Dim MenuGroup As AcadMenuGroup = MenuGroups.Item(MenuGroupsName)
        'Toolbar definieren und einschalten
        Dim ix As Short = 0
        For Me1 As Short = 0 To MenuGroup.Toolbars.Count - 1
            ' A Boolean compared with Nothing tests for False, so all toolbars are hidden when the
            ' setting reads False.
            If CBool(Reg.Lesen("O_EI", "CAD_WKon")) = Nothing Then
                MenuGroup.Toolbars.Item(Me1).Visible = False
                Prompt("  - Werkzeugkasten  " & MenuGroup.Toolbars.Item(Me1).Name & "  ausgeschaltet!", True, False)
            Else
                MenuGroup.Toolbars.Item(Me1).Visible = True
                ' Visible toolbars are stacked at the left edge, each moved down by 110 with large
                ' buttons or 60 otherwise; three small-button toolbars land at top 0, 60 and 120.
                MenuGroup.Toolbars.Item(Me1).left = 0
                MenuGroup.Toolbars.Item(Me1).top = ix
                If MenuGroup.Toolbars.LargeButtons = True Then ix += 110 Else ix += 60
                Prompt("  - Werkzeugkasten  " & MenuGroup.Toolbars.Item(Me1).Name & "  eingeschaltet!", True, False)
            End If
        Next

        'Ribbon
        Select Case Programm.ProgArtWahl
            Case 2
                ' Only selection 2 gets a ribbon, stored as PMmechanical3D²R.cui and loaded as a
                ' separate menu group after the toolbars are arranged.
                Menu3DPMmechanical = MenüErstellenPMRibbon(FileMenüListe(3))
                System.IO.File.WriteAllText(MenuFile & FileMenüListe(3) & FileMenüTypListe(3), Menu3DPMmechanical, System.Text.Encoding.UTF8)
                MenuGroups.Load(MenuFile & FileMenüListe(3) & FileMenüTypListe(3))
                Prompt("  - Menügruppe  " & FileMenüListe(3).ToString & "  geladen!", True, False)
        End Select

    End Sub

    ''' <summary>
    ''' Returns True if any loaded menu group name starts with "PMmechanical". If
    ''' WennVorhandenLöschen is True, every such group is also unloaded.
    ''' </summary>
    Public Shared Function MenüGruppeVorhanden(ByVal WennVorhandenLöschen As Boolean) As Boolean
        'Menü vorhanden ?
        Dim MenuGroup As AcadMenuGroup
        Dim MenuGroups As AcadMenuGroups = BCadObj.MenuGroups
        Dim I As Int16
        MenüGruppeVorhanden = False
        ' The loop walks from the last index down, so unloading a group does not shift the indices
        ' still to be visited.
        For I = MenuGroups.Count - 1 To 0 Step -1
            If MenuGroups.Item(CShort(I)).Name.StartsWith("PMmechanical") = True Then
                MenüGruppeVorhanden = True
                'Löschen ?
                If WennVorhandenLöschen = True Then MenuGroup = MenuGroups.Item(CShort(I)) : MenuGroup.Unload()
            End If
        Next
    End Function

    ''' <summary>
    ''' Returns a complete CUI XML document with twelve macros (hole, thread, stud thread, slot,
    ''' countersink, groove, text, undercut, knurl, centre hole, hole pattern, real thread) and one
    ''' ribbon tab with one panel holding twelve large buttons.
    ''' </summary>
    Public Shared Function MenüErstellenPMRibbon(ByVal MenuGroupName As String) As String
        ''Bedienmenü suchen und erstellen
        Dim MenuFile As String = CStr(Reg.Lesen("Pfad", "Menü"))
        Try
            ' Each button's MenuMacroID must equal its macro's UID exactly, including the leading
            ' space, or the button loses its command. Each macro takes its name from Sp.CADmenu,
            ' its command from MultiFunkLeisteBefehl and its image from ZENDERO_<code>.bmp in the
            ' menu folder.
            Return _
        "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""no"" ?><CustSection xml:lang="" en-US""><MenuGroup Name=""" & MenuGroupName & """><MacroGroup Name="" PM mechanical 3D²""><MenuMacro UID="" pmbohrung""><Macro><Name>" & Sp.CADmenu(19) & "</Name>" & MultiFunkLeisteBefehl("3_BO") & "<HelpString>" & Sp.BO3(0) & "</HelpString><Image ID=""" & MenuFile & "ZENDERO_3_BO.bmp""/></Macro></MenuMacro><MenuMacro UID="" pmgewinde""><Macro><Name>" & Sp.CADmenu(20) & "</Name>" & MultiFunkLeisteBefehl("3_GE") & "<HelpString>" & Sp.GE3(0) & "</HelpString><Image ID=""" & MenuFile & "ZENDERO_3_GE.bmp""/></Macro></MenuMacro><MenuMacro UID="" pmgewindezapfen""><Macro><Name>" & Sp.CADmenu(21) & "</Name>" & MultiFunkLeisteBefehl("3_GZ") & "<HelpString>" & Sp.GZ3(0) & "</HelpString><Image ID=""" & MenuFile & "ZENDERO_3_GZ.bmp""/></Macro></MenuMacro><MenuMacro UID="" pmnutfrästaschet-nut""><Macro><Name>" & Sp.CADmenu(22) & "</Name>" & MultiFunkLeisteBefehl("3_NT") & "<HelpString>" & Sp.NT3(0) & "</HelpString><Image ID=""" & MenuFile & "ZENDERO_3_NT.bmp""/></Macro></MenuMacro><MenuMacro UID="" pmsenkungen""><Macro><Name>" & Sp.CADmenu(23) & "</Name>" & MultiFunkLeisteBefehl("3_SE") & "<HelpString>" & Sp.SE3(0) & "</HelpString><Image ID=""" & MenuFile & "ZENDERO_3_SE.bmp""/></Macro></MenuMacro><MenuMacro UID="" pmeinstiche""><Macro><Name>" & Sp.CADmenu(24) & "</Name>" & MultiFunkLeisteBefehl("3_EI") & "<HelpString>" & Sp.EI3(0) & "</HelpString><Image ID=""" & MenuFile & "ZENDERO_3_EI.bmp""/></Macro></MenuMacro><MenuMacro UID="" pmtext""><Macro><Name>" & Sp.CADmenu(25) & "</Name>" & MultiFunkLeisteBefehl("3_TE") & "<HelpString>" & Sp.TE3(0) & "</HelpString><Image ID=""" & MenuFile & "ZENDERO_3_TE.bmp""/></Macro></MenuMacro><MenuMacro UID="" pmfreistich""><Macro><Name>" & Sp.CADmenu(26) & "</Name>" & MultiFunkLeisteBefehl("3_FS") & "<HelpString>" & Sp.FR3(0) & ".</HelpString><Image ID=""" & MenuFile & "ZENDERO_3_FS.bmp""/></Macro></MenuMacro><MenuMacro UID="" pmrändeln""><Macro><Name>" & Sp.CADmenu(27) & "</Name>" & MultiFunkLeisteBefehl("3_RA") & "<HelpString>" & Sp.RA3(0) & ".</HelpString><Image ID=""" & MenuFile & "ZENDERO_3_RA.bmp""/></Macro></MenuMacro><MenuMacro UID="" pmzentrierbohrung""><Macro><Name>" & Sp.CADmenu(28) & "</Name>" & MultiFunkLeisteBefehl("3_ZB") & "<HelpString>" & Sp.ZE3(0) & "</HelpString><Image ID=""" & MenuFile & "ZENDERO_3_ZB.bmp""/></Macro></MenuMacro><MenuMacro UID="" pmbohrbild""><Macro><Name>" & Sp.CADmenu(29) & "</Name>" & MultiFunkLeisteBefehl("3_BB") & "<HelpString>" & Sp.BB3(0) & ".</HelpString><Image ID=""" & MenuFile & "ZENDERO_3_BB.bmp""/></Macro></MenuMacro><MenuMacro UID="" pmechtgewinde""><Macro><Name>" & Sp.CADmenu(32) & "</Name>" & MultiFunkLeisteBefehl("3_GC") & "<HelpString>" & Sp.GC3(0) & ".</HelpString><Image ID=""" & MenuFile & "ZENDERO_3_GC.bmp""/></Macro></MenuMacro></MacroGroup><MenuRoot><PopMenuRoot/><RibbonRoot><RibbonTabSourceCollection><RibbonTabSource Text="" PM mechanical 3D²"" UID="" PM1""><Name>PM mechanical</Name><RibbonPanelSourceReference PanelId="" PM2""/></RibbonTabSource></RibbonTabSourceCollection><RibbonPanelSourceCollection><RibbonPanelSource Text=""" & Sp.CADmenu(31) & """ UID="" PM2""><Name/><RibbonRow><RibbonCommandButton ButtonStyle=""LargeWithoutText"" MenuMacroID="" pmbohrung"" Text=""" & Sp.CADmenu(19) & """/><RibbonCommandButton ButtonStyle=""LargeWithoutText"" MenuMacroID="" pmgewinde"" Text=""" & Sp.CADmenu(20) & """/><RibbonCommandButton ButtonStyle=""LargeWithoutText"" MenuMacroID="" pmgewindezapfen"" Text=""" & Sp.CADmenu(21) & """/><RibbonCommandButton ButtonStyle=""LargeWithoutText"" MenuMacroID="" pmnutfrästaschet-nut"" Text=""" & Sp.CADmenu(22) & """/><RibbonCommandButton ButtonStyle=""LargeWithoutText"" MenuMacroID="" pmsenkungen"" Text=""" & Sp.CADmenu(23) & """/><RibbonCommandButton ButtonStyle=""LargeWithoutText"" MenuMacroID="" pmeinstiche"" Text=""" & Sp.CADmenu(24) & """/><RibbonCommandButton ButtonStyle=""LargeWithoutText"" MenuMacroID="" pmtext"" Text=""" & Sp.CADmenu(25) & """/><RibbonCommandButton ButtonStyle=""LargeWithoutText"" MenuMacroID="" pmfreistich"" Text=""" & Sp.CADmenu(26) & """/><RibbonCommandButton ButtonStyle=""LargeWithoutText"" MenuMacroID="" pmrändeln"" Text=""" & Sp.CADmenu(27) & """/><RibbonCommandButton ButtonStyle=""LargeWithoutText"" MenuMacroID="" pmzentrierbohrung"" Text=""" & Sp.CADmenu(28) & """/><RibbonCommandButton ButtonStyle=""LargeWithoutText"" MenuMacroID="" pmbohrbild"" Text=""" & Sp.CADmenu(29) & """/><RibbonCommandButton ButtonStyle=""LargeWithoutText"" MenuMacroID="" pmechtgewinde"" Text=""" & Sp.CADmenu(32) & """/></RibbonRow></RibbonPanelSource></RibbonPanelSourceCollection></RibbonRoot><MouseButtonRoot/><DoubleClickRoot/><DigitizerButtonRoot/><TabletMenuRoot/></MenuRoot></MenuGroup></CustSection>"
        Catch ex As Exception
            ' The error message is shown only in expert mode, but an empty string is returned
            ' either way, and MenüErstellen writes it out as the .cui content.
            If Expert = True Then
                MsgBox("Fehler beim Erstellen von der Menü-TXT-Datei PM Ribbon" & vbCrLf & ex.Message)
            Else
            End If
            Return ""
        End Try
    End Function
#End Region

End Class
End Namespace
