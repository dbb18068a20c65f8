' Builds the full text of a CAD menu definition as one string: a menu group header, a cascading
' pull-down menu, a set of floating toolbars, and help strings for a few items. Every visible
' label comes from the shared Sp text arrays. Every command entry is assembled from the
' caller-supplied delimiter strings SA, SE, SB1, SB2 and SB3, so the same routine can emit
' different command syntaxes. The program kind in Programm.ProgArtWahl decides which extra items
' appear, and the same check recurs wherever those items show up in the pull-down and in the
' toolbars, keeping both in step. Text is appended strictly in output order, and any exception
' yields an empty string rather than a partial menu.
Namespace ZendeRo_Win_25
Friend Partial Class CAD

	''' <summary>
	''' Returns the menu text. MenüÜberschrift becomes the pull-down title, and MenuGroupName
	''' prefixes every toolbar name that the show and hide macros address. S1 is reassigned on its
	''' first use, so text passed in is not kept, and the result reaches the caller only as the
	''' return value. Pull-down items follow the pattern "ID [label" &amp; SA &amp; key &amp; SE.
	''' Toolbar buttons follow SB1 &amp; label &amp; SB2 &amp; bitmap &amp; SB2 &amp; bitmap &amp;
	''' SB3 &amp; key &amp; SE.
	''' </summary>
	Public Shared Function MenüErstellenPM(MenüÜberschrift As String, MenuGroupName As String, S1 As String, SA As String, SE As String, SB1 As String, SB2 As String, SB3 As String) As String
		' Any failure while reading Sp, Programm or the URL members ends in the Catch below. An
		' example is an index beyond the end of an Sp array; the highest indexes read are
		' Sp.A(73), Sp.CADmenu(42), Sp.Bem(39) and Sp.Tol(22).
		Try
			' No vbNewLine follows SE between entries, so the code depends on SE to end each line,
			' while entries closed with a plain "]" add vbNewLine themselves. "[->" opens a
			' submenu and "[<-" marks its last item, so in each group the arrow has to stay on
			' whichever entry is appended last. The rows keyed Z_LI7 to Z_BO7 use label
			' Sp.CADmenu(41) and IDs ending in 4, and are written after the rows for
			' Sp.CADmenu(42). TB1B repeats the same pairing and order, so the two blocks must
			' change together.
			S1 = "***MENUGROUP=" & MenuGroupName & vbNewLine &
				 vbNewLine &
				 "***POP1" & vbNewLine &
				 "[" & MenüÜberschrift & "]" & vbNewLine &
				 "ID_ASK_U     [" & Sp.Ues(0) & SA & "UE" & SE & "ID_ASK_Z     [->" & Sp.CADmenu(0) & " 1]" & vbNewLine &
				 "ID_ASK_ZBO   [" & Sp.Bo(0) & SA & "Z_BO" & SE & "ID_ASK_ZGE   [" & Sp.Ge(0) & SA & "Z_GE" & SE & "ID_ASK_ZNU   [" & Sp.Nu(0) & SA & "Z_NU" & SE & "ID_ASK_ZSE   [" & Sp.Se(0) & SA & "Z_SE" & SE & "ID_ASK_ZEI   [" & Sp.Eins(0) & SA & "Z_EI" & SE & "ID_ASK_ZMI   [" & Sp.Lin(0) & SA & "Z_MI" & SE & "ID_ASK_ZSR   [" & Sp.SRA(0) & SA & "Z_SR" & SE & "ID_ASK_ZRA   [" & Sp.Rad(0) & SA & "Z_RA" & SE & "ID_ASK_ZFA   [<-" & Sp.Fas(0) & SA & "Z_FA" & SE &
				 "ID_ASK_Z     [->" & Sp.CADmenu(0) & " 2]" & vbNewLine &
				 "ID_ASK_ZLI1  [" & Sp.CADmenu(33) & " - " & Sp.CADmenu(38) & SA & "Z_LI1" & SE & "ID_ASK_ZCI1  [" & Sp.CADmenu(34) & " - " & Sp.CADmenu(38) & SA & "Z_CI1" & SE & "ID_ASK_ZRE1  [" & Sp.CADmenu(35) & " - " & Sp.CADmenu(38) & SA & "Z_RE1" & SE & "ID_ASK_ZP31  [" & Sp.CADmenu(36) & " - " & Sp.CADmenu(38) & SA & "Z_P31" & SE & "ID_ASK_ZBO1  [" & Sp.CADmenu(37) & " - " & Sp.CADmenu(38) & SA & "Z_BO1" & SE & "ID_ASK_L1    [--]" & vbNewLine &
				 "ID_ASK_ZLI2  [" & Sp.CADmenu(33) & " - " & Sp.CADmenu(39) & SA & "Z_LI2" & SE & "ID_ASK_ZCI2  [" & Sp.CADmenu(34) & " - " & Sp.CADmenu(39) & SA & "Z_CI2" & SE & "ID_ASK_ZRE2  [" & Sp.CADmenu(35) & " - " & Sp.CADmenu(39) & SA & "Z_RE2" & SE & "ID_ASK_ZP32  [" & Sp.CADmenu(36) & " - " & Sp.CADmenu(39) & SA & "Z_P32" & SE & "ID_ASK_ZBO2  [" & Sp.CADmenu(37) & " - " & Sp.CADmenu(39) & SA & "Z_BO2" & SE & "ID_ASK_L1    [--]" & vbNewLine &
				 "ID_ASK_ZLI3  [" & Sp.CADmenu(33) & " - " & Sp.CADmenu(40) & SA & "Z_LI3" & SE & "ID_ASK_ZCI3  [" & Sp.CADmenu(34) & " - " & Sp.CADmenu(40) & SA & "Z_CI3" & SE & "ID_ASK_ZRE3  [" & Sp.CADmenu(35) & " - " & Sp.CADmenu(40) & SA & "Z_RE3" & SE & "ID_ASK_ZP33  [" & Sp.CADmenu(36) & " - " & Sp.CADmenu(40) & SA & "Z_P33" & SE & "ID_ASK_ZBO3  [" & Sp.CADmenu(37) & " - " & Sp.CADmenu(40) & SA & "Z_BO3" & SE & "ID_ASK_L1    [--]" & vbNewLine &
				 "ID_ASK_ZLI5  [" & Sp.CADmenu(33) & " - " & Sp.CADmenu(42) & SA & "Z_LI5" & SE & "ID_ASK_ZCI5  [" & Sp.CADmenu(34) & " - " & Sp.CADmenu(42) & SA & "Z_CI5" & SE & "ID_ASK_ZRE5  [" & Sp.CADmenu(35) & " - " & Sp.CADmenu(42) & SA & "Z_RE5" & SE & "ID_ASK_ZP35  [" & Sp.CADmenu(36) & " - " & Sp.CADmenu(42) & SA & "Z_P35" & SE & "ID_ASK_ZBO5  [" & Sp.CADmenu(37) & " - " & Sp.CADmenu(42) & SA & "Z_BO5" & SE & "ID_ASK_L1    [--]" & vbNewLine &
				 "ID_ASK_ZLI4  [" & Sp.CADmenu(33) & " - " & Sp.CADmenu(41) & SA & "Z_LI7" & SE & "ID_ASK_ZCI4  [" & Sp.CADmenu(34) & " - " & Sp.CADmenu(41) & SA & "Z_CI7" & SE & "ID_ASK_ZRE4  [" & Sp.CADmenu(35) & " - " & Sp.CADmenu(41) & SA & "Z_RE7" & SE & "ID_ASK_ZP34  [" & Sp.CADmenu(36) & " - " & Sp.CADmenu(41) & SA & "Z_P37" & SE & "ID_ASK_ZBO4  [<-" & Sp.CADmenu(37) & " - " & Sp.CADmenu(41) & SA & "Z_BO7" & SE

			' Only for the ProgOpenInventor9 kind, this adds a complete submenu of twelve items,
			' opened with "->" and closed with "<-" inside this one statement, so leaving it out
			' does not disturb the surrounding nesting. The matching toolbar TB13 and its show and
			' hide calls use the same condition.
			If Programm.ProgArtWahl = ArtDesProgramms.ProgOpenInventor9 Then S1 &= " ID_ASK_3     [->" & Sp.CADmenu(14) & "]" & vbNewLine &
					  "ID_ASK_3BO   [" & Sp.BO3(0) & SA & "3_BO" & SE & "ID_ASK_3GE   [" & Sp.GE3(0) & SA & "3_GE" & SE & "ID_ASK_3GZ   [" & Sp.GZ3(0) & SA & "3_GZ" & SE & "ID_ASK_3NT   [" & Sp.NT3(0) & SA & "3_NT" & SE & "ID_ASK_3SE   [" & Sp.SE3(0) & SA & "3_SE" & SE & "ID_ASK_3EI   [" & Sp.EI3(0) & SA & "3_EI" & SE & "ID_ASK_3TE   [" & Sp.TE3(0) & SA & "3_TE" & SE & "ID_ASK_3FS   [" & Sp.FR3(0) & SA & "3_FS" & SE & "ID_ASK_3RA   [" & Sp.RA3(0) & SA & "3_RA" & SE & "ID_ASK_3ZB   [" & Sp.ZE3(0) & SA & "3_ZB" & SE & "ID_ASK_3BB   [" & Sp.BB3(0) & SA & "3_BB" & SE & "ID_ASK_3GC   [<-" & Sp.GC3(0) & SA & "3_GC" & SE

			' The Sp.Bem(0) submenu opened here stays open across the next two statements and is
			' closed only by the "<-" item keyed B_TL. Items added to it must go before that one.
			S1 &= "ID_ASK_S     [->" & Sp.CADmenu(1) & "]" & vbNewLine &
				  "ID_ASK_SOF   [" & Sp.OFZ(0) & SA & "S_OF" & SE & "ID_ASK_STE   [" & Sp.Text(0) & SA & "S_TE" & SE & "ID_ASK_SFL   [" & Sp.FLT(0) & SA & "S_FL" & SE & "ID_ASK_SSC   [" & Sp.Schw(0) & SA & "S_SC" & SE & "ID_ASK_SKS   [" & Sp.Ka(0) & SA & "S_KS" & SE & "ID_ASK_SFS   [" & Sp.Fre(0) & SA & "S_FS" & SE & "ID_ASK_SRA   [" & Sp.Rae(0) & SA & "S_RA" & SE & "ID_ASK_SZB   [<-" & Sp.Zen(0) & SA & "S_ZB" & SE & "ID_ASK_B     [->" & Sp.Bem(0) & "]" & vbNewLine &
				  "ID_ASK_BLI   [" & Sp.Bem(1) & SA & "B_LI" & SE & "ID_ASK_BGE   [" & Sp.Bem(2) & SA & "B_GE" & SE & "ID_ASK_BRA   [" & Sp.Bem(3) & SA & "B_RA" & SE & "ID_ASK_BDU   [" & Sp.Bem(4) & SA & "B_DU" & SE & "ID_ASK_BWI   [" & Sp.Bem(5) & SA & "B_WI" & SE & "ID_ASK_BWP   [" & Sp.Bem(21) & SA & "B_WP" & SE & "ID_ASK_BBO   [" & Sp.Bem(6) & SA & "B_BO" & SE & "ID_ASK_BBA   [" & Sp.Bem(7) & SA & "B_BA" & SE & "ID_ASK_BWE   [" & Sp.Bem(8) & SA & "B_WE" & SE & "ID_ASK_BHS   [" & Sp.Bem(9) & SA & "B_HS" & SE

			' These four extra items sit inside the still-open Bem submenu, between B_HS and the
			' separator that follows. TB4 adds the same four buttons under the same condition.
			If Programm.ProgArtWahl = ArtDesProgramms.ProgOpenInventor9 Then S1 &= "ID_ASK_L1    [--]" & vbNewLine &
					  "ID_ASK_BL3   [" & Sp.Bem(11) & SA & "B_L3" & SE & "ID_ASK_BR3   [" & Sp.Bem(12) & SA & "B_R3" & SE & "ID_ASK_BD3   [" & Sp.Bem(13) & SA & "B_D3" & SE & "ID_ASK_BW3   [" & Sp.Bem(14) & SA & "B_W3" & SE
			' The Sp.Tol(22) item closes the Bem submenu. The same statement then writes the whole
			' Sp.CADmenu(2) submenu and opens the Sp.CADmenu(18) submenu, leaving it open for the
			' conditional item below.
			S1 &= "ID_ASK_L1    [--]" & vbNewLine &
				 "ID_ASK_BSO   [" & Sp.Bem(15) & SA & "B_SO" & SE & "ID_ASK_BBS   [" & Sp.Bem(36) & SA & "B_BS" & SE & "ID_ASK_L1    [--]" & vbNewLine &
				 "ID_ASK_BBR   [" & Sp.Bem(38) & SA & "B_BR" & SE & "ID_ASK_BBE   [" & Sp.Bem(39) & SA & "B_BE" & SE & "ID_ASK_L1    [--]" & vbNewLine &
				 "ID_ASK_BTB   [" & Sp.BT(0) & SA & "B_TB" & SE & "ID_ASK_BTO   [" & Sp.Tol(0) & SA & "B_TO" & SE & "ID_ASK_BTO   [<-" & Sp.Tol(22) & SA & "B_TL" & SE & "ID_ASK_M     [->" & Sp.CADmenu(2) & "]" & vbNewLine &
				 "ID_ASK_MSC   [" & Sp.Sch(0) & SA & "M_SC" & SE & "ID_ASK_MSSI  [" & Sp.SSI(0) & SA & "M_SSI" & SE & "ID_ASK_MMU   [" & Sp.Mu(0) & SA & "M_MU" & SE & "ID_ASK_MSI   [" & Sp.SI(0) & SA & "M_SI" & SE & "ID_ASK_MSA   [" & Sp.SA(0) & SA & "M_SA" & SE & "ID_ASK_MSS   [" & Sp.SS(0) & SA & "M_SS" & SE & "ID_ASK_MGS   [" & Sp.GS(0) & SA & "M_GS" & SE & "ID_ASK_MSR   [" & Sp.SiRi(0) & SA & "M_SR" & SE & "ID_ASK_MFE   [" & Sp.Fed(0) & SA & "M_FE" & SE & "ID_ASK_MPR   [" & Sp.Pro(0) & SA & "M_PR" & SE & "ID_ASK_MKU   [" & Sp.Wälz(0) & SA & "M_KU" & SE & "ID_ASK_MBZ   [" & Sp.BZ(0) & SA & "M_BZ" & SE & "ID_ASK_MZA   [<-" & Sp.ZA(0) & SA & "M_ZA" & SE & "ID_ASK_V     [->" & Sp.CADmenu(18) & "]" & vbNewLine &
				 "ID_ASK_VNE   [" & Sp.ND(0) & SA & "V_NE" & SE
			' Any program kind other than 0 adds the V_AN item inside the open submenu. TB6
			' applies the same test to its button.
			If Programm.ProgArtWahl <> 0 Then S1 &= "ID_ASK_VAS   [" & Sp.An(0) & SA & "V_AN" & SE
			' Closes the Sp.CADmenu(18) submenu at V_ST, then writes the Sp.CADmenu(8) and
			' Sp.CADmenu(3) submenus whole. The T_BR item labelled Sp.A(73) comes after the "<-"
			' item and a separator, so it sits at the top level.
			S1 &= "ID_ASK_VRA   [" & Sp.Ra(0) & SA & "V_RA" & SE & "ID_ASK_VOE   [" & Sp.ZPv(0) & SA & "V_OE" & SE & "ID_ASK_VDE   [" & Sp.DE(0) & SA & "V_DE" & SE & "ID_ASK_VPO   [" & Sp.PosER(0) & SA & "V_PO" & SE & "ID_ASK_VST   [<-" & Sp.PosSt(0) & SA & "V_ST" & SE & "ID_ASK_P     [->" & Sp.CADmenu(8) & "]" & vbNewLine &
				 "ID_ASK_PBV   [" & Sp.BuS(0) & SA & "P_BS" & SE & "ID_ASK_PTE   [" & Sp.Te(0) & SA & "P_TE" & SE & "ID_ASK_PER   [" & Sp.ER(0) & SA & "P_ER" & SE & "ID_ASK_PSV   [" & Sp.SV(0) & SA & "P_SV" & SE & "ID_ASK_PBL   [" & Sp.CNC(0) & SA & "P_CN" & SE & "ID_ASK_PAL   [" & Sp.ATT(0) & SA & "P_AL" & SE & "ID_ASK_PDE   [<-" & Sp.Des(0) & SA & "P_DE" & SE & "ID_ASK_O     [->" & Sp.CADmenu(3) & "]" & vbNewLine &
				 "ID_ASK_OLA   [" & Sp.La(0) & SA & "O_LA" & SE & "ID_ASK_OLS   [" & Sp.LS(0) & SA & "O_LS" & SE & "ID_ASK_OEI   [" & Sp.EiSt(0) & SA & "O_EI" & SE & "ID_ASK_OMA   [" & Sp.Mass(0) & SA & "O_MA" & SE & "ID_ASK_ORE   [" & Sp.Ref(0) & SA & "O_RE" & SE & "ID_ASK_ORE   [<-" & Sp.PosEi(0) & SA & "O_PE" & SE & "ID_ASK_L1    [--]" & vbNewLine &
				 "ID_ASK_TBR   [" & Sp.A(73) & SA & "T_BR" & SE
			' The Sp.CADmenu(7) submenu only shows and hides toolbars by name. The doubled quotes
			' in each VB literal become single quotes in the output. For a group named ZR the
			' first macro becomes (command"_toolbar""ZR.TB1A""_show followed by SE. The toolbar
			' names must match the **TB headers written further down.
			S1 &= "ID_ASK_L2    [--]" & vbNewLine &
				 "ID_ASK_T     [->" & Sp.CADmenu(7) & "]" & vbNewLine &
				 "ID_ASK_TZ1   [" & Sp.CADmenu(0) & " 1]^C^C^P(command""_toolbar""""" & MenuGroupName & ".TB1A""""_show" & SE &
				 "ID_ASK_TZ2   [" & Sp.CADmenu(0) & " 2]^C^C^P(command""_toolbar""""" & MenuGroupName & ".TB1B""""_show" & SE

			' The TB13 show item exists only for ProgOpenInventor9, because the TB13 toolbar
			' itself is written only for that kind.
			If Programm.ProgArtWahl = ArtDesProgramms.ProgOpenInventor9 Then S1 &= "ID_ASK_T3    [" & Sp.CADmenu(14) & "]^C^C^P(command""_toolbar""""" & MenuGroupName & ".TB13""""_show" & SE

			' TPE runs one chained macro that shows every toolbar. Each call in the chain is
			' closed explicitly with ") so the next (command can follow. The last call is left
			' open before SE, like the single-toolbar items.
			S1 &= "ID_ASK_TS    [" & Sp.CADmenu(1) & "]^C^C^P(command""_toolbar""""" & MenuGroupName & ".TB3""""_show" & SE &
				  "ID_ASK_TB    [" & Sp.Bem(0) & "]^C^C^P(command""_toolbar""""" & MenuGroupName & ".TB4""""_show" & SE &
				  "ID_ASK_TM    [" & Sp.CADmenu(2) & "]^C^C^P(command""_toolbar""""" & MenuGroupName & ".TB5""""_show" & SE &
				  "ID_ASK_TV    [" & Sp.CADmenu(18) & "]^C^C^P(command""_toolbar""""" & MenuGroupName & ".TB6""""_show" & SE &
				  "ID_ASK_TO    [" & Sp.CADmenu(8) & "]^C^C^P(command""_toolbar""""" & MenuGroupName & ".TB7""""_show" & SE &
				  "ID_ASK_TP    [" & Sp.CADmenu(3) & "]^C^C^P(command""_toolbar""""" & MenuGroupName & ".TB8""""_show" & SE &
				  "ID_ASK_TP    [" & Sp.CADmenu(13) & "]^C^C^P(command""_toolbar""""" & MenuGroupName & ".TB9""""_show" & SE &
				  "ID_ASK_L1    [--]" & vbNewLine &
				  "ID_ASK_TPE   [" & Sp.CADmenu(11) & "]^C^C^P(command""_toolbar""""" & MenuGroupName & ".TB1A""""_show"")(command""_toolbar""""" & MenuGroupName & ".TB1B""""_show"")"

			' Inserts the TB13 show call between TB1B and TB3 in the same chain, only when that
			' toolbar exists.
			If Programm.ProgArtWahl = ArtDesProgramms.ProgOpenInventor9 Then S1 &= "(command""_toolbar""""" & MenuGroupName & ".TB13""""_show"")"

			' The chain continues over four statements, and a toolbar name is split between them.
			' A literal ending in """ yields one quote and the next literal starting with """
			' yields another. So ".TB4""" followed by """_show"")" gives .TB4""_show"), the same
			' text the single-literal form ".TB3""""_show"")" produces for TB3.
			S1 &= "(command""_toolbar""""" & MenuGroupName & ".TB3""""_show"")(command""_toolbar""""" & MenuGroupName & ".TB4"""
			' Same split as above, here for TB6 across this and the next statement.
			S1 &= """_show"")(command""_toolbar""""" & MenuGroupName & ".TB5""""_show"")(command""_toolbar""""" & MenuGroupName & ".TB6"""
			' Same split for TB8, continued in the next statement.
			S1 &= """_show"")(command""_toolbar""""" & MenuGroupName & ".TB7""""_show"")(command""_toolbar""""" & MenuGroupName & ".TB8"""
			' TB9 is the last toolbar in the show chain, so its call stays open and SE completes
			' the entry.
			S1 &= """_show"")(command""_toolbar""""" & MenuGroupName & ".TB9""""_show" & SE

			' TPA mirrors TPE with "_hide" and carries the "<-" marker, ending the toolbar
			' submenu. Its toolbar list and order must match the TPE chain.
			S1 &= "ID_ASK_TPA   [<-" & Sp.CADmenu(12) & "]^C^C^P(command""_toolbar""""" & MenuGroupName & ".TB1A""""_hide"")(command" &
				   """_toolbar""""" & MenuGroupName & ".TB1B""""_hide"")"

			' Hides TB13 only for the kind where it was created, as in the show chain.
			If Programm.ProgArtWahl = ArtDesProgramms.ProgOpenInventor9 Then S1 &= "(command""_toolbar""""" & MenuGroupName & ".TB13""""_hide"")"

			' The hide chain is split across statements the same way as the show chain, here for
			' TB4.
			S1 &= "(command""_toolbar""""" & MenuGroupName & ".TB3""""_hide"")(command""_toolbar""""" & MenuGroupName & ".TB4"""
			' The line continuation inside this statement does not cut a literal. The split of the
			' TB7 name crosses into the next statement.
			S1 &= """_hide"")(command""_toolbar""""" & MenuGroupName & ".TB5""""_hide"")(command""_toolbar""""" & MenuGroupName &
				   ".TB6""""_hide"")(command""_toolbar""""" & MenuGroupName & ".TB7"""
			' TB9 ends the hide chain, and its call is left open for SE.
			S1 &= """_hide"")(command""_toolbar""""" & MenuGroupName & ".TB8""""_hide"")(command""_toolbar""""" & MenuGroupName & ".TB9""""_hide" & SE

			' After a separator come three top-level items that pass a URL to the browser command.
			' UrlHomepage is followed directly by "/downloads.html", so it is expected without a
			' trailing slash. UrlHilfe is followed directly by a page name, so it is expected to
			' end with a separator. Then ***TOOLBARS starts the toolbar part. In each _Toolbar
			' header the two numbers after _Show place the floating toolbar, and the last argument
			' is 5 only for TB1B and 1 elsewhere. Each button repeats one bitmap name for both
			' image slots.
			S1 &= "ID_ASK_L2    [--]" & vbNewLine &
				  "ID_ASK_HP    [" & Sp.CADmenu(4) & "]^C^C^P(command""browser" & """""" & UrlHomepage & SE &
				  "ID_ASK_HH    [" & Sp.CADmenu(5) & "]^C^C^P(command""browser" & """""" & UrlHilfe & "pm_mechanical_beschreibung.html" & SE &
				  "ID_ASK_HD    [" & Sp.CADmenu(6) & "]^C^C^P(command""browser" & """""" & UrlHomepage & "/downloads.html" & SE & vbNewLine &
				  "***TOOLBARS" & vbNewLine &
				  "**TB1A" & vbNewLine &
				  "ID_ASK_Z     [_Toolbar(""PM " & Sp.CADmenu(0) & " 1"", _Floating, _Show, 0, 0, 1)]" & vbNewLine &
				  "ID_ASK_ZBO   " & SB1 & Sp.Bo(0) & SB2 & "ZENDERO_ZBO.BMP" & SB2 & "ZENDERO_ZBO.BMP" & SB3 & "Z_BO" & SE &
				  "ID_ASK_ZGE   " & SB1 & Sp.Ge(0) & SB2 & "ZENDERO_ZGE.BMP" & SB2 & "ZENDERO_ZGE.BMP" & SB3 & "Z_GE" & SE &
				  "ID_ASK_ZNU   " & SB1 & Sp.Nu(0) & SB2 & "ZENDERO_ZNU.BMP" & SB2 & "ZENDERO_ZNU.BMP" & SB3 & "Z_NU" & SE &
				  "ID_ASK_ZSE   " & SB1 & Sp.Se(0) & SB2 & "ZENDERO_ZSE.BMP" & SB2 & "ZENDERO_ZSE.BMP" & SB3 & "Z_SE" & SE &
				  "ID_ASK_ZEI   " & SB1 & Sp.Eins(0) & SB2 & "ZENDERO_ZEI.BMP" & SB2 & "ZENDERO_ZEI.BMP" & SB3 & "Z_EI" & SE &
				  "ID_ASK_ZMI   " & SB1 & Sp.Lin(0) & SB2 & "ZENDERO_ZMI.BMP" & SB2 & "ZENDERO_ZMI.BMP" & SB3 & "Z_MI" & SE &
				  "ID_ASK_ZSR   " & SB1 & Sp.SRA(0) & SB2 & "ZENDERO_ZSR.BMP" & SB2 & "ZENDERO_ZSR.BMP" & SB3 & "Z_SR" & SE &
				  "ID_ASK_ZRA   " & SB1 & Sp.Rad(0) & SB2 & "ZENDERO_ARA.BMP" & SB2 & "ZENDERO_ARA.BMP" & SB3 & "Z_RA" & SE &
				  "ID_ASK_ZFA   " & SB1 & Sp.Fas(0) & SB2 & "ZENDERO_AFA.BMP" & SB2 & "ZENDERO_AFA.BMP" & SB3 & "Z_FA" & SE & vbNewLine &
				  "***TOOLBARS" & vbNewLine &
				  "**TB1B" & vbNewLine &
				  "ID_ASK_ZBV   [_Toolbar(""PM " & Sp.CADmenu(0) & " 2"", _Floating, _Show, 0, 75, 5)]" & vbNewLine &
				  "ID_ASK_ZLI1  " & SB1 & Sp.CADmenu(33) & " - " & Sp.CADmenu(38) & SB2 & "ZENDERO_ZLI1.BMP" & SB2 & "ZENDERO_ZLI1.BMP" & SB3 & "Z_LI1" & SE &
				  "ID_ASK_ZCI1  " & SB1 & Sp.CADmenu(34) & " - " & Sp.CADmenu(38) & SB2 & "ZENDERO_ZCI1.BMP" & SB2 & "ZENDERO_ZCI1.BMP" & SB3 & "Z_CI1" & SE &
				  "ID_ASK_ZRE1  " & SB1 & Sp.CADmenu(35) & " - " & Sp.CADmenu(38) & SB2 & "ZENDERO_ZRE1.BMP" & SB2 & "ZENDERO_ZRE1.BMP" & SB3 & "Z_RE1" & SE &
				  "ID_ASK_ZP31  " & SB1 & Sp.CADmenu(36) & " - " & Sp.CADmenu(38) & SB2 & "ZENDERO_ZP31.BMP" & SB2 & "ZENDERO_ZP31.BMP" & SB3 & "Z_P31" & SE &
				  "ID_ASK_ZBO1  " & SB1 & Sp.CADmenu(37) & " - " & Sp.CADmenu(38) & SB2 & "ZENDERO_ZBO1.BMP" & SB2 & "ZENDERO_ZBO1.BMP" & SB3 & "Z_BO1" & SE &
				  "ID_ASK_ZLI2  " & SB1 & Sp.CADmenu(33) & " - " & Sp.CADmenu(39) & SB2 & "ZENDERO_ZLI2.BMP" & SB2 & "ZENDERO_ZLI2.BMP" & SB3 & "Z_LI2" & SE &
				  "ID_ASK_ZCI2  " & SB1 & Sp.CADmenu(34) & " - " & Sp.CADmenu(39) & SB2 & "ZENDERO_ZCI2.BMP" & SB2 & "ZENDERO_ZCI2.BMP" & SB3 & "Z_CI2" & SE &
				  "ID_ASK_ZRE2  " & SB1 & Sp.CADmenu(35) & " - " & Sp.CADmenu(39) & SB2 & "ZENDERO_ZRE2.BMP" & SB2 & "ZENDERO_ZRE2.BMP" & SB3 & "Z_RE2" & SE &
				  "ID_ASK_ZP32  " & SB1 & Sp.CADmenu(36) & " - " & Sp.CADmenu(39) & SB2 & "ZENDERO_ZP32.BMP" & SB2 & "ZENDERO_ZP32.BMP" & SB3 & "Z_P32" & SE &
				  "ID_ASK_ZBO2  " & SB1 & Sp.CADmenu(37) & " - " & Sp.CADmenu(39) & SB2 & "ZENDERO_ZBO2.BMP" & SB2 & "ZENDERO_ZBO2.BMP" & SB3 & "Z_BO2" & SE &
				  "ID_ASK_ZLI3  " & SB1 & Sp.CADmenu(33) & " - " & Sp.CADmenu(40) & SB2 & "ZENDERO_ZLI3.BMP" & SB2 & "ZENDERO_ZLI3.BMP" & SB3 & "Z_LI3" & SE &
				  "ID_ASK_ZCI3  " & SB1 & Sp.CADmenu(34) & " - " & Sp.CADmenu(40) & SB2 & "ZENDERO_ZCI3.BMP" & SB2 & "ZENDERO_ZCI3.BMP" & SB3 & "Z_CI3" & SE &
				  "ID_ASK_ZRE3  " & SB1 & Sp.CADmenu(35) & " - " & Sp.CADmenu(40) & SB2 & "ZENDERO_ZRE3.BMP" & SB2 & "ZENDERO_ZRE3.BMP" & SB3 & "Z_RE3" & SE &
				  "ID_ASK_ZP33  " & SB1 & Sp.CADmenu(36) & " - " & Sp.CADmenu(40) & SB2 & "ZENDERO_ZP33.BMP" & SB2 & "ZENDERO_ZP33.BMP" & SB3 & "Z_P33" & SE &
				  "ID_ASK_ZBO3  " & SB1 & Sp.CADmenu(37) & " - " & Sp.CADmenu(40) & SB2 & "ZENDERO_ZBO3.BMP" & SB2 & "ZENDERO_ZBO3.BMP" & SB3 & "Z_BO3" & SE &
				  "ID_ASK_ZLI5  " & SB1 & Sp.CADmenu(33) & " - " & Sp.CADmenu(42) & SB2 & "ZENDERO_ZLI5.BMP" & SB2 & "ZENDERO_ZLI5.BMP" & SB3 & "Z_LI5" & SE &
				  "ID_ASK_ZCI5  " & SB1 & Sp.CADmenu(34) & " - " & Sp.CADmenu(42) & SB2 & "ZENDERO_ZCI5.BMP" & SB2 & "ZENDERO_ZCI5.BMP" & SB3 & "Z_CI5" & SE &
				  "ID_ASK_ZRE5  " & SB1 & Sp.CADmenu(35) & " - " & Sp.CADmenu(42) & SB2 & "ZENDERO_ZRE5.BMP" & SB2 & "ZENDERO_ZRE5.BMP" & SB3 & "Z_RE5" & SE &
				  "ID_ASK_ZP35  " & SB1 & Sp.CADmenu(36) & " - " & Sp.CADmenu(42) & SB2 & "ZENDERO_ZP35.BMP" & SB2 & "ZENDERO_ZP35.BMP" & SB3 & "Z_P35" & SE &
				  "ID_ASK_ZBO5  " & SB1 & Sp.CADmenu(37) & " - " & Sp.CADmenu(42) & SB2 & "ZENDERO_ZBO5.BMP" & SB2 & "ZENDERO_ZBO5.BMP" & SB3 & "Z_BO5" & SE &
				  "ID_ASK_ZLI4  " & SB1 & Sp.CADmenu(33) & " - " & Sp.CADmenu(41) & SB2 & "ZENDERO_ZLI4.BMP" & SB2 & "ZENDERO_ZLI4.BMP" & SB3 & "Z_LI7" & SE &
				  "ID_ASK_ZCI4  " & SB1 & Sp.CADmenu(34) & " - " & Sp.CADmenu(41) & SB2 & "ZENDERO_ZCI4.BMP" & SB2 & "ZENDERO_ZCI4.BMP" & SB3 & "Z_CI7" & SE &
				  "ID_ASK_ZRE4  " & SB1 & Sp.CADmenu(35) & " - " & Sp.CADmenu(41) & SB2 & "ZENDERO_ZRE4.BMP" & SB2 & "ZENDERO_ZRE4.BMP" & SB3 & "Z_RE7" & SE &
				  "ID_ASK_ZP34  " & SB1 & Sp.CADmenu(36) & " - " & Sp.CADmenu(41) & SB2 & "ZENDERO_ZP34.BMP" & SB2 & "ZENDERO_ZP34.BMP" & SB3 & "Z_P37" & SE &
				  "ID_ASK_ZBO4  " & SB1 & Sp.CADmenu(37) & " - " & Sp.CADmenu(41) & SB2 & "ZENDERO_ZBO4.BMP" & SB2 & "ZENDERO_ZBO4.BMP" & SB3 & "Z_BO7" & SE & vbNewLine

			' TB13 is written only for ProgOpenInventor9. Its title is a literal rather than an Sp
			' label, unlike the other toolbar titles, which are "PM " plus an Sp text.
			If Programm.ProgArtWahl = ArtDesProgramms.ProgOpenInventor9 Then
				' The y offset 225 follows TB1B at 75. TB3 to TB8 continue at 300 through 675 in
				' steps of 75, and TB9 uses 650.
				S1 &= "***TOOLBARS" & vbNewLine &
					  "**TB13" & vbNewLine &
					  "ID_ASK_Z     [_Toolbar(""PM 3D²-Elemente"", _Floating, _Show, 0, 225, 1)]" & vbNewLine &
					  "ID_ASK_3BO   " & SB1 & Sp.BO3(0) & SB2 & "ZENDERO_3_BO.BMP" & SB2 & "ZENDERO_3_BO.BMP" & SB3 & "3_BO" & SE &
					  "ID_ASK_3GE   " & SB1 & Sp.GE3(0) & SB2 & "ZENDERO_3_GE.BMP" & SB2 & "ZENDERO_3_GE.BMP" & SB3 & "3_GE" & SE &
					  "ID_ASK_3GZ   " & SB1 & Sp.GZ3(0) & SB2 & "ZENDERO_3_GZ.BMP" & SB2 & "ZENDERO_3_GZ.BMP" & SB3 & "3_GZ" & SE &
					  "ID_ASK_3NT   " & SB1 & Sp.NT3(0) & SB2 & "ZENDERO_3_NT.BMP" & SB2 & "ZENDERO_3_NT.BMP" & SB3 & "3_NT" & SE &
					  "ID_ASK_3SE   " & SB1 & Sp.SE3(0) & SB2 & "ZENDERO_3_SE.BMP" & SB2 & "ZENDERO_3_SE.BMP" & SB3 & "3_SE" & SE &
					  "ID_ASK_3EI   " & SB1 & Sp.EI3(0) & SB2 & "ZENDERO_3_EI.BMP" & SB2 & "ZENDERO_3_EI.BMP" & SB3 & "3_EI" & SE &
					  "ID_ASK_3TE   " & SB1 & Sp.TE3(0) & SB2 & "ZENDERO_3_TE.BMP" & SB2 & "ZENDERO_3_TE.BMP" & SB3 & "3_TE" & SE &
					  "ID_ASK_3FS   " & SB1 & Sp.FR3(0) & SB2 & "ZENDERO_3_FS.BMP" & SB2 & "ZENDERO_3_FS.BMP" & SB3 & "3_FS" & SE &
					  "ID_ASK_3RA   " & SB1 & Sp.RA3(0) & SB2 & "ZENDERO_3_RA.BMP" & SB2 & "ZENDERO_3_RA.BMP" & SB3 & "3_RA" & SE &
					  "ID_ASK_3ZB   " & SB1 & Sp.ZE3(0) & SB2 & "ZENDERO_3_ZB.BMP" & SB2 & "ZENDERO_3_ZB.BMP" & SB3 & "3_ZB" & SE &
					  "ID_ASK_3BB   " & SB1 & Sp.BB3(0) & SB2 & "ZENDERO_3_BB.BMP" & SB2 & "ZENDERO_3_BB.BMP" & SB3 & "3_BB" & SE &
					  "ID_ASK_3GC   " & SB1 & Sp.GC3(0) & SB2 & "ZENDERO_3_GC.BMP" & SB2 & "ZENDERO_3_GC.BMP" & SB3 & "3_GC" & SE & vbNewLine
			End If
			' From TB3 on, each button closes its bitmap list with a quote and ")" followed by SA,
			' where TB1A, TB1B and TB13 use SB3. Keep both forms producing the same button text
			' when SA or SB3 change.
			S1 &= "**TB3" & vbNewLine &
				  "ID_ASK_S     [_Toolbar(""PM " & Sp.CADmenu(1) & """, _Floating, _show, 0, 300, 1)]" & vbNewLine &
				  "ID_ASK_SOF   " & SB1 & Sp.OFZ(0) & SB2 & "ZENDERO_SOF.bmp" & SB2 & "ZENDERO_SOF.bmp"")" & SA & "S_OF" & SE &
				  "ID_ASK_STE   " & SB1 & Sp.Text(0) & SB2 & "ZENDERO_STE.bmp" & SB2 & "ZENDERO_STE.bmp"")" & SA & "S_TE" & SE &
				  "ID_ASK_SFL   " & SB1 & Sp.FLT(0) & SB2 & "ZENDERO_SFL.bmp" & SB2 & "ZENDERO_SFL.bmp"")" & SA & "S_FL" & SE &
				  "ID_ASK_SSC   " & SB1 & Sp.Schw(0) & SB2 & "ZENDERO_SSC.bmp" & SB2 & "ZENDERO_SSC.bmp"")" & SA & "S_SC" & SE &
				  "ID_ASK_SKS   " & SB1 & Sp.Ka(0) & SB2 & "ZENDERO_SKS.bmp" & SB2 & "ZENDERO_SKS.bmp"")" & SA & "S_KS" & SE &
				  "ID_ASK_SFS   " & SB1 & Sp.Fre(0) & SB2 & "ZENDERO_SFS.bmp" & SB2 & "ZENDERO_SFS.bmp"")" & SA & "S_FS" & SE &
				  "ID_ASK_SRA   " & SB1 & Sp.Rae(0) & SB2 & "ZENDERO_SRA.bmp" & SB2 & "ZENDERO_SRA.bmp"")" & SA & "S_RA" & SE &
				  "ID_ASK_SZB   " & SB1 & Sp.Zen(0) & SB2 & "ZENDERO_SZB.bmp" & SB2 & "ZENDERO_SZB.bmp"")" & SA & "S_ZB" & SE
			' TB4 mirrors the Bem submenu item by item, including the B_WP button fed by
			' Sp.Bem(21) between B_WI and B_BO. Reordering one means reordering the other.
			S1 &= "**TB4" & vbNewLine &
				  "ID_ASK_B     [_Toolbar(""PM " & Sp.Bem(0) & """, _Floating, _show, 0, 375, 1)]" & vbNewLine &
				  "ID_ASK_BLI   " & SB1 & Sp.Bem(1) & SB2 & "ZENDERO_BLI.bmp" & SB2 & "ZENDERO_BLI.bmp"")" & SA & "B_LI" & SE &
				  "ID_ASK_BGE   " & SB1 & Sp.Bem(2) & SB2 & "ZENDERO_BGE.bmp" & SB2 & "ZENDERO_BGE.bmp"")" & SA & "B_GE" & SE &
				  "ID_ASK_BRA   " & SB1 & Sp.Bem(3) & SB2 & "ZENDERO_BRA.bmp" & SB2 & "ZENDERO_BRA.bmp"")" & SA & "B_RA" & SE &
				  "ID_ASK_BDU   " & SB1 & Sp.Bem(4) & SB2 & "ZENDERO_BDU.bmp" & SB2 & "ZENDERO_BDU.bmp"")" & SA & "B_DU" & SE &
				  "ID_ASK_BWI   " & SB1 & Sp.Bem(5) & SB2 & "ZENDERO_BWI.bmp" & SB2 & "ZENDERO_BWI.bmp"")" & SA & "B_WI" & SE &
				  "ID_ASK_BWP   " & SB1 & Sp.Bem(21) & SB2 & "ZENDERO_BWP.bmp" & SB2 & "ZENDERO_BWP.bmp"")" & SA & "B_WP" & SE &
				  "ID_ASK_BBO   " & SB1 & Sp.Bem(6) & SB2 & "ZENDERO_BBO.bmp" & SB2 & "ZENDERO_BBO.bmp"")" & SA & "B_BO" & SE &
				  "ID_ASK_BBA   " & SB1 & Sp.Bem(7) & SB2 & "ZENDERO_BBA.bmp" & SB2 & "ZENDERO_BBA.bmp"")" & SA & "B_BA" & SE &
				  "ID_ASK_BWE   " & SB1 & Sp.Bem(8) & SB2 & "ZENDERO_BWE.bmp" & SB2 & "ZENDERO_BWE.bmp"")" & SA & "B_WE" & SE &
				  "ID_ASK_BHS   " & SB1 & Sp.Bem(9) & SB2 & "ZENDERO_BHS.bmp" & SB2 & "ZENDERO_BHS.bmp"")" & SA & "B_HS" & SE
			' Adds, behind a separator, the same four 3D buttons as the pull-down, only for
			' ProgOpenInventor9.
			If Programm.ProgArtWahl = ArtDesProgramms.ProgOpenInventor9 Then S1 &= "ID_ASK_L1    [--]" & vbNewLine &
					   "ID_ASK_BL3   " & SB1 & Sp.Bem(11) & SB2 & "ZENDERO_BL3.bmp" & SB2 & "ZENDERO_BL3.bmp"")" & SA & "B_L3" & SE &
				  "ID_ASK_BR3   " & SB1 & Sp.Bem(12) & SB2 & "ZENDERO_BR3.bmp" & SB2 & "ZENDERO_BR3.bmp"")" & SA & "B_R3" & SE &
				  "ID_ASK_BD3   " & SB1 & Sp.Bem(13) & SB2 & "ZENDERO_BD3.bmp" & SB2 & "ZENDERO_BD3.bmp"")" & SA & "B_D3" & SE &
				  "ID_ASK_BW3   " & SB1 & Sp.Bem(14) & SB2 & "ZENDERO_BW3.bmp" & SB2 & "ZENDERO_BW3.bmp"")" & SA & "B_W3" & SE

			' The B_BS button uses bitmap ZENDERO_BAS.bmp, and the second ID_ASK_BTO button uses
			' ZENDERO_BTL.bmp with key B_TL. Bitmap names are not derived from IDs or keys, so
			' each one has to be kept in line with its bitmap file separately.
			S1 &= "ID_ASK_L1    [--]" & vbNewLine &
				  "ID_ASK_BSO   " & SB1 & Sp.Bem(15) & SB2 & "ZENDERO_BSO.bmp" & SB2 & "ZENDERO_BSO.bmp"")" & SA & "B_SO" & SE &
				  "ID_ASK_BBS   " & SB1 & Sp.Bem(36) & SB2 & "ZENDERO_BAS.bmp" & SB2 & "ZENDERO_BAS.bmp"")" & SA & "B_BS" & SE &
				  "ID_ASK_L1    [--]" & vbNewLine &
				  "ID_ASK_BBR   " & SB1 & Sp.Bem(38) & SB2 & "ZENDERO_BBR.bmp" & SB2 & "ZENDERO_BBR.bmp"")" & SA & "B_BR" & SE &
				  "ID_ASK_BBE   " & SB1 & Sp.Bem(39) & SB2 & "ZENDERO_BBE.bmp" & SB2 & "ZENDERO_BBE.bmp"")" & SA & "B_BE" & SE &
				  "ID_ASK_L1    [--]" & vbNewLine &
				  "ID_ASK_BTB   " & SB1 & Sp.BT(0) & SB2 & "ZENDERO_BTB.bmp" & SB2 & "ZENDERO_BTB.bmp"")" & SA & "B_TB" & SE &
				  "ID_ASK_BTO   " & SB1 & Sp.Tol(0) & SB2 & "ZENDERO_BTO.bmp" & SB2 & "ZENDERO_BTO.bmp"")" & SA & "B_TO" & SE &
				  "ID_ASK_BTO   " & SB1 & Sp.Tol(22) & SB2 & "ZENDERO_BTL.bmp" & SB2 & "ZENDERO_BTL.bmp"")" & SA & "B_TL" & SE

			' Only the M_PR button passes its label through Replace("/", "-"). A label such as
			' "A/B" therefore appears on the button as "A-B", while the pull-down item keeps
			' "A/B".
			S1 &= "**TB5" & vbNewLine &
				  "ID_ASK_M     [_Toolbar(""PM " & Sp.CADmenu(2) & """, _Floating, _show, 0, 450, 1)]" & vbNewLine &
				  "ID_ASK_MSC   " & SB1 & Sp.Sch(0) & SB2 & "ZENDERO_MSC.bmp" & SB2 & "ZENDERO_MSC.bmp"")" & SA & "M_SC" & SE &
				  "ID_ASK_MSSI  " & SB1 & Sp.SSI(0) & SB2 & "ZENDERO_MSSI.bmp" & SB2 & "ZENDERO_MSSI.bmp"")" & SA & "M_SSI" & SE &
				  "ID_ASK_MMU   " & SB1 & Sp.Mu(0) & SB2 & "ZENDERO_MMU.bmp" & SB2 & "ZENDERO_MMU.bmp"")" & SA & "M_MU" & SE &
				  "ID_ASK_MSI   " & SB1 & Sp.SI(0) & SB2 & "ZENDERO_MSI.bmp" & SB2 & "ZENDERO_MSI.bmp"")" & SA & "M_SI" & SE &
				  "ID_ASK_MSA   " & SB1 & Sp.SA(0) & SB2 & "ZENDERO_MSA.bmp" & SB2 & "ZENDERO_MSA.bmp"")" & SA & "M_SA" & SE &
				  "ID_ASK_MSS   " & SB1 & Sp.SS(0) & SB2 & "ZENDERO_MSS.bmp" & SB2 & "ZENDERO_MSS.bmp"")" & SA & "M_SS" & SE &
				  "ID_ASK_MGS   " & SB1 & Sp.GS(0) & SB2 & "ZENDERO_MGS.bmp" & SB2 & "ZENDERO_MGS.bmp"")" & SA & "M_GS" & SE &
				  "ID_ASK_MSR   " & SB1 & Sp.SiRi(0) & SB2 & "ZENDERO_MSR.bmp" & SB2 & "ZENDERO_MSR.bmp"")" & SA & "M_SR" & SE &
				  "ID_ASK_MFE   " & SB1 & Sp.Fed(0) & SB2 & "ZENDERO_MFE.bmp" & SB2 & "ZENDERO_MFE.bmp"")" & SA & "M_FE" & SE &
				  "ID_ASK_MPR   " & SB1 & Sp.Pro(0).Replace("/", "-") & SB2 & "ZENDERO_MPR.bmp" & SB2 & "ZENDERO_MPR.bmp"")" & SA & "M_PR" & SE &
				  "ID_ASK_MKU   " & SB1 & Sp.Wälz(0) & SB2 & "ZENDERO_MKU.bmp" & SB2 & "ZENDERO_MKU.bmp"")" & SA & "M_KU" & SE &
				  "ID_ASK_MBZ   " & SB1 & Sp.BZ(0) & SB2 & "ZENDERO_MBZ.bmp" & SB2 & "ZENDERO_MBZ.bmp"")" & SA & "M_BZ" & SE &
				  "ID_ASK_MZA   " & SB1 & Sp.ZA(0) & SB2 & "ZENDERO_MZA.bmp" & SB2 & "ZENDERO_MZA.bmp"")" & SA & "M_ZA" & SE
			' TB6 writes V_NE first, then V_AN under the same test as the pull-down.
			S1 &= "**TB6" & vbNewLine &
				  "ID_ASK_V     [_Toolbar(""PM " & Sp.CADmenu(18) & """, _Floating, _show, 0, 525, 1)]" & vbNewLine &
				  "ID_ASK_VNE   " & SB1 & Sp.ND(0) & SB2 & "ZENDERO_VNE.bmp" & SB2 & "ZENDERO_VNE.bmp"")" & SA & "V_NE" & SE
			' Runs for every program kind except 0, matching the pull-down item.
			If Programm.ProgArtWahl <> 0 Then S1 &= "ID_ASK_VAS   " & SB1 & Sp.An(0) & SB2 & "ZENDERO_VAS.bmp" & SB2 & "ZENDERO_VAS.bmp"")" & SA & "V_AN" & SE
			' The remaining TB6 buttons are unconditional and end with V_ST, in the same order as
			' the submenu.
			S1 &= "ID_ASK_VRA   " & SB1 & Sp.Ra(0) & SB2 & "ZENDERO_VRA.bmp" & SB2 & "ZENDERO_VRA.bmp"")" & SA & "V_RA" & SE &
				  "ID_ASK_VOE   " & SB1 & Sp.ZPv(0) & SB2 & "ZENDERO_VOE.bmp" & SB2 & "ZENDERO_VOE.bmp"")" & SA & "V_OE" & SE &
				  "ID_ASK_VDE   " & SB1 & Sp.DE(0) & SB2 & "ZENDERO_VDE.bmp" & SB2 & "ZENDERO_VDE.bmp"")" & SA & "V_DE" & SE &
				  "ID_ASK_VPO   " & SB1 & Sp.PosER(0) & SB2 & "ZENDERO_SPO.bmp" & SB2 & "ZENDERO_SPO.bmp"")" & SA & "V_PO" & SE &
				  "ID_ASK_VST   " & SB1 & Sp.PosSt(0) & SB2 & "ZENDERO_VST.bmp" & SB2 & "ZENDERO_VST.bmp"")" & SA & "V_ST" & SE

			' TB7 holds the seven Sp.CADmenu(8) submenu items in the same order. The PBV and PBL
			' buttons use keys P_BS and P_CN, which differ from their ID suffixes.
			S1 &= "**TB7" & vbNewLine &
				  "ID_ASK_P     [_Toolbar(""PM " & Sp.CADmenu(8) & """, _Floating, _show, 0, 600, 1)]" & vbNewLine &
				  "ID_ASK_PBV   " & SB1 & Sp.BuS(0) & SB2 & "ZENDERO_PBV.bmp" & SB2 & "ZENDERO_PBV.bmp"")" & SA & "P_BS" & SE &
				  "ID_ASK_PTE   " & SB1 & Sp.Te(0) & SB2 & "ZENDERO_PTE.bmp" & SB2 & "ZENDERO_PTE.bmp"")" & SA & "P_TE" & SE &
				  "ID_ASK_PER   " & SB1 & Sp.ER(0) & SB2 & "ZENDERO_PER.bmp" & SB2 & "ZENDERO_PER.bmp"")" & SA & "P_ER" & SE &
				  "ID_ASK_PSV   " & SB1 & Sp.SV(0) & SB2 & "ZENDERO_PSV.bmp" & SB2 & "ZENDERO_PSV.bmp"")" & SA & "P_SV" & SE &
				  "ID_ASK_PBL   " & SB1 & Sp.CNC(0) & SB2 & "ZENDERO_PBL.bmp" & SB2 & "ZENDERO_PBL.bmp"")" & SA & "P_CN" & SE &
				  "ID_ASK_PAL   " & SB1 & Sp.ATT(0) & SB2 & "ZENDERO_PAL.bmp" & SB2 & "ZENDERO_PAL.bmp"")" & SA & "P_AL" & SE &
				  "ID_ASK_PDE   " & SB1 & Sp.Des(0) & SB2 & "ZENDERO_PDE.bmp" & SB2 & "ZENDERO_PDE.bmp"")" & SA & "P_DE" & SE
			' TB8 matches the Sp.CADmenu(3) submenu. T_BR, which follows that submenu in the
			' pull-down, gets no button.
			S1 &= "**TB8" & vbNewLine &
				  "ID_ASK_O     [_Toolbar(""PM " & Sp.CADmenu(3) & """, _Floating, _show, 0, 675, 1)]" & vbNewLine &
				  "ID_ASK_OLA   " & SB1 & Sp.La(0) & SB2 & "ZENDERO_OLA.bmp" & SB2 & "ZENDERO_OLA.bmp"")" & SA & "O_LA" & SE &
				  "ID_ASK_OLS   " & SB1 & Sp.LS(0) & SB2 & "ZENDERO_OLS.bmp" & SB2 & "ZENDERO_OLS.bmp"")" & SA & "O_LS" & SE &
				  "ID_ASK_OEI   " & SB1 & Sp.EiSt(0) & SB2 & "ZENDERO_OEI.bmp" & SB2 & "ZENDERO_OEI.bmp"")" & SA & "O_EI" & SE &
				  "ID_ASK_OMA   " & SB1 & Sp.Mass(0) & SB2 & "ZENDERO_OMA.bmp" & SB2 & "ZENDERO_OMA.bmp"")" & SA & "O_MA" & SE &
				  "ID_ASK_ORE   " & SB1 & Sp.Ref(0) & SB2 & "ZENDERO_ORE.bmp" & SB2 & "ZENDERO_ORE.bmp"")" & SA & "O_RE" & SE &
				  "ID_ASK_OPE   " & SB1 & Sp.PosEi(0) & SB2 & "ZENDERO_OPE.bmp" & SB2 & "ZENDERO_OPE.bmp"")" & SA & "O_PE" & SE
			' TB9 gathers the UE item and the three web links. The link buttons write ")] and the
			' browser macro themselves instead of SA and a key, since they pass a URL to the
			' browser command rather than a key.
			S1 &= "**TB9" & vbNewLine &
				  "ID_ASK_S     [_Toolbar(""PM " & Sp.CADmenu(13) & """, _Floating, _show, 0, 650, 1)]" & vbNewLine &
				  "ID_ASK_U     " & SB1 & Sp.Ues(0) & SB2 & "ZENDERO_UE.bmp" & SB2 & "ZENDERO_UE.bmp"")" & SA & "UE" & SE &
				  "ID_ASK_L1    [--]" & vbNewLine &
				  "ID_ASK_HP    " & SB1 & Sp.CADmenu(4) & SB2 & "ZENDERO_HP.bmp" & SB2 & "ZENDERO_HP.bmp"")]^C^C^P(command""browser" & """""" & UrlHomepage & SE &
				  "ID_ASK_HH    " & SB1 & Sp.CADmenu(5) & SB2 & "ZENDERO_HB.bmp" & SB2 & "ZENDERO_HB.bmp"")]^C^C^P(command""browser" & """""" & UrlHilfe & "pm_mechanical_beschreibung.html" & SE &
				  "ID_ASK_HD    " & SB1 & Sp.CADmenu(6) & SB2 & "ZENDERO_HD.bmp" & SB2 & "ZENDERO_HD.bmp"")]^C^C^P(command""browser" & """""" & UrlHomepage & "/downloads.html" & SE
			' The help strings section attaches texts from Sp.CADmenu(10) and Sp.CADmenu(15) to
			' Sp.CADmenu(17) to the IDs ID_ASK_U, ID_ASK_HP, ID_ASK_HH and ID_ASK_HD only. Other
			' items get none. This is the last section, so it ends the returned text.
			S1 &= "***HELPSTRINGS" & vbNewLine &
				  "ID_ASK_U     [" & Sp.CADmenu(10) & "]" & vbNewLine &
				  "ID_ASK_HP    [" & Sp.CADmenu(15) & "]" & vbNewLine &
				  "ID_ASK_HH    [" & Sp.CADmenu(16) & "]" & vbNewLine &
				  "ID_ASK_HD    [" & Sp.CADmenu(17) & "]" & vbNewLine
		Catch ex As Exception
			' The error message reaches the user only when Expert is set. Otherwise the failure
			' passes without notice.
			If Expert Then MsgBox("Fehler beim Erstellen von der Menü-TXT-Datei PM" & vbNewLine & ex.Message)
			' Returning "" instead of the half-built S1 means the caller gets either the whole
			' menu or nothing, and must treat an empty result as a failure.
			Return ""
		End Try
		' Reached only when no exception occurred, so S1 then holds every section from
		' ***MENUGROUP to ***HELPSTRINGS.
		Return S1
	End Function
End Class
End Namespace
