' Brings the profile form's input panels, option controls, menu entries, picture and list in line
' with the profile key stored in the registry. AnzeigeAK reads the key and looks it up in a large
' Select Case that yields a 14-character flag string and an image base name. Each flag character
' then becomes one Visible or Enabled setting. The field W0ak remembers the key last applied, so a
' repeated call with an unchanged key does nothing. The picture and list are reloaded only when
' the key's first four characters differ from those of the previous key, so a change inside one
' subgroup updates only the controls.
Imports System.Security.Cryptography
Imports System.Management
Imports System.Math


Namespace ZendeRo_Win_25
Partial Public Class Profile
    Inherits Form

#Region "Methoden"

    ''' <summary>
    ''' Called without arguments; everything it needs comes from the registry value "Lkey" and from
    ''' the form field W0ak, and it reports nothing back except through the controls it changes and
    ''' the updated W0ak.
    ''' </summary>
    Private Sub AnzeigeAK()
        ' Flag string from the Select Case: characters 0 and 2 to 13 each switch one control, "1"
        ' meaning shown or enabled and "0" hidden or disabled; character 1 is never read.
        Dim B As String = ""
        ' Base file name of the picture, to which ".wmf" is appended before it is shown; several
        ' keys of one family share a name, for example all RO keys up to RO0503 use "Profile_Ro".
        Dim C As String = ""

        ' The full key, for example "RO0402"; it drives both the flag lookup and the list loaded
        ' further down.
        Dim S_AK As String = Reg.Lesen(Key, "Lkey")

        ' Four-character prefix used to decide whether the picture must be reloaded: "SK0101"
        ' gives "SK01", while a two-letter key such as "FL" is padded to "  FL" and trimmed back
        ' to "FL", so keys shorter than four characters do not make Substring throw.
        Dim S_AK0 = S_AK.PadLeft(4).Substring(0, 4).Trim
        ' The same prefix for the key last applied; on the first call W0ak is still Nothing and
        ' the prefix becomes an empty string, so any real key counts as a new prefix.
        Dim W0_AK0 = If(W0ak Is Nothing, "", W0ak.PadLeft(4).Substring(0, 4).Trim)

        ' VB string comparison treats Nothing as an empty string, so the block runs whenever the
        ' stored key differs from the last applied one, including the first call with a non-empty
        ' key.
        If S_AK <> W0ak Then
            ' Keys form a tree: a bare family head (FL, VK, SK, RD, RO) or a numbered group head
            ' (US01, HP03, IT05 …) usually switches almost everything off, and the longer child
            ' keys enable the panels and options that apply to that profile.
            Select Case S_AK
                ' Family heads such as "FL" map to all zeros, which hides every panel and disables
                ' every option and menu entry until a concrete child key is chosen.
                Case "FL"
                    B = "00000000000000" : C = "Profile_Fl"
                ' Worked example for "FL01" with "00110011110110": Panel_B, Panel_H and Panel_Lg
                ' are shown; Panel_L1, Panel_Da and Panel_t are hidden; mM, vZ, mB and iSch are
                ' enabled and mH is disabled; mnuTsOK0 to mnuTsOk2 are enabled and mnuTsOK3 and
                ' mnuTsOK4 are disabled.
                Case "FL01"
                    B = "00110011110110" : C = "Profile_Fl"
                Case "FL02"
                    B = "00110011110110" : C = "Profile_Fl"
                Case "FL03"
                    B = "00110011110110" : C = "Profile_Fl"
                Case "FL04"
                    B = "00110011110011" : C = "Profile_Fl"
                Case "FL05"
                    B = "00000000000000" : C = "AluProfile_Fl"
                Case "FL0501"
                    B = "11000011110110" : C = "AluProfile_Fl"
                Case "FL0502"
                    B = "11000011110110" : C = "AluProfile_Fl"
                Case "FL0503"
                    B = "11000011110110" : C = "AluProfile_Fl"
                Case "FL0504"
                    B = "11000011110011" : C = "AluProfile_Fl"

                ' VK children differ from FL children only in character 3, so on the VK side
                ' Panel_H stays hidden.
                Case "VK"
                    B = "00000000000000" : C = "Profile_4kt"
                Case "VK01"
                    B = "00100011110110" : C = "Profile_4kt"
                Case "VK02"
                    B = "00100011110110" : C = "Profile_4kt"
                Case "VK03"
                    B = "00100011110011" : C = "Profile_4kt"

                Case "SK"
                    B = "00000000000000" : C = "Profile_6kt"
                Case "SK0101"
                    B = "11000011111010" : C = "Profile_6kt"
                Case "SK0102"
                    B = "11000011110110" : C = "Profile_6kt"
                Case "SK0103"
                    B = "11000011110110" : C = "Profile_6kt"
                Case "SK0104"
                    B = "11000011110011" : C = "Profile_6kt"

                ' RD and RO children turn on Panel_Da at character 4 instead of Panel_B and
                ' Panel_H.
                Case "RD"
                    B = "00000000000000" : C = "Profile_Rd"
                Case "RD01"
                    B = "00001011110110" : C = "Profile_Rd"
                Case "RD02"
                    B = "00001011110110" : C = "Profile_Rd"
                Case "RD03"
                    B = "00001011110011" : C = "Profile_Rd"

                Case "RO"
                    B = "00000000000000" : C = "Profile_Ro"
                Case "RO01"
                    B = "00001111110110" : C = "Profile_Ro"
                Case "RO02"
                    B = "00001111110110" : C = "Profile_Ro"
                Case "RO03"
                    B = "00001111110010" : C = "Profile_Ro"
                Case "RO04"
                    ' Unlike the other group heads, RO04 sets character 13, so Panel_L1 and
                    ' mnuTsOK3 come on; mnuTsOK4 still stays off because RO is not one of the
                    ' prefixes checked below.
                    B = "11000000000001" : C = "Profile_Ro"
                Case "RO0401"
                    B = "11000011110110" : C = "Profile_Ro"
                Case "RO0402"
                    B = "11000011110110" : C = "Profile_Ro"
                Case "RO0403"
                    B = "11000011110011" : C = "Profile_Ro"
                Case "RO05"
                    ' RO05 uses the usual group-head pattern: only Panel_L1 is shown and
                    ' everything else is off.
                    B = "11000000000000" : C = "Profile_Ro"
                Case "RO0501"
                    B = "11000011110110" : C = "Profile_Ro"
                Case "RO0502"
                    B = "11000011110110" : C = "Profile_Ro"
                Case "RO0503"
                    B = "11000011110011" : C = "Profile_Ro"
                Case "RO06"
                    B = "11000000000000" : C = "AluProfile_Ro"
                Case "RO0601"
                    B = "11000011110110" : C = "AluProfile_Ro"
                Case "RO0602"
                    B = "11000011110110" : C = "AluProfile_Ro"
                Case "RO0603"
                    B = "11000011110011" : C = "AluProfile_Ro"

                ' US and later families have no bare two-letter head; the numbered heads such as
                ' US01 use "11000000000000", which shows Panel_L1 only.
                Case "US01"
                    B = "11000000000000" : C = "Profil_U_Stahl"
                Case "US0101"
                    ' Character 10 set to 1 enables mH; compared with US0102, which has "0" there,
                    ' this is the only switch that differs besides Panel_Lg.
                    B = "11000011111110" : C = "Profil_U_Stahl"
                Case "US0102"
                    B = "11000011110010" : C = "Profil_U_Stahl"
                Case "US0103"
                    B = "11000011110010" : C = "Profil_U_Stahl"
                Case "US0104"
                    B = "11000010111010" : C = "Profil_U_Stahl"
                Case "US0105"
                    B = "11000010111011" : C = "Profil_U_Stahl"
                Case "US02"
                    B = "11000000000000" : C = "AluProfil_U"
                Case "US0201"
                    B = "11000011110110" : C = "AluProfil_U"
                Case "US0202"
                    B = "11000011110010" : C = "AluProfil_U"
                Case "US0203"
                    B = "11000011110010" : C = "AluProfil_U"
                Case "US0204"
                    B = "11000010110010" : C = "AluProfil_U"
                Case "US0205"
                    B = "11000010110011" : C = "AluProfil_U"

                Case "LS01"
                    B = "110000000000000" : C = "Profil_L_Stahl_G"
                Case "LS0101"
                    B = "11000010111110" : C = "Profil_L_Stahl_G"
                Case "LS0102"
                    B = "11000010110010" : C = "Profil_L_Stahl_G"
                Case "LS0103"
                    B = "11000010110010" : C = "Profil_L_Stahl_G"
                Case "LS0104"
                    B = "11000010111011" : C = "Profil_L_Stahl_G"
                Case "LS02"
                    B = "11000000000000" : C = "Profil_L_Stahl_U"
                Case "LS0201"
                    B = "11000010111110" : C = "Profil_L_Stahl_U"
                Case "LS0202"
                    B = "11000010110010" : C = "Profil_L_Stahl_U"
                Case "LS0203"
                    B = "11000010110010" : C = "Profil_L_Stahl_U"
                Case "LS0204"
                    B = "11000010110010" : C = "Profil_L_Stahl_U"
                Case "LS0205"
                    B = "11000010110010" : C = "Profil_L_Stahl_U"
                Case "LS0206"
                    B = "11000010111011" : C = "Profil_L_Stahl_U"
                Case "LS03"
                    B = "11000000000000" : C = "Profil_L_Stahl_S"
                Case "LS0301"
                    B = "11000010110110" : C = "Profil_L_Stahl_S"
                Case "LS0302"
                    B = "11000010110010" : C = "Profil_L_Stahl_S"
                Case "LS0303"
                    B = "11000010110010" : C = "Profil_L_Stahl_S"
                Case "LS0304"
                    B = "11000010110011" : C = "Profil_L_Stahl_S"
                Case "LS04"
                    B = "11000000000000" : C = "AluProfil_L"
                Case "LS0401"
                    B = "11000010110110" : C = "AluProfil_L"
                Case "LS0402"
                    B = "11000010110010" : C = "AluProfil_L"
                Case "LS0403"
                    B = "11000010110010" : C = "AluProfil_L"
                Case "LS0404"
                    B = "11000010110010" : C = "AluProfil_L"
                Case "LS0405"
                    B = "11000010110010" : C = "AluProfil_L"
                Case "LS0406"
                    B = "11000010110011" : C = "AluProfil_L"

                ' HP children ending in 01 enable every option from mM to iSch, and the last child
                ' of each group sets character 13, which enables mnuTsOK3 and, because HP is in
                ' the prefix list below, mnuTsOK4 as well.
                Case "HP01"
                    B = "11000000000000" : C = "Profile_RoQu"
                Case "HP0101"
                    B = "11000011111110" : C = "Profile_RoQu"
                Case "HP0102"
                    B = "11000011110110" : C = "Profile_RoQu"
                Case "HP0103"
                    B = "11000011111011" : C = "Profile_RoQu"
                Case "HP02"
                    B = "11000000000000" : C = "Profile_RoRe"
                Case "HP0201"
                    B = "11000011111110" : C = "Profile_RoRe"
                Case "HP0202"
                    B = "11000011110110" : C = "Profile_RoRe"
                Case "HP0203"
                    B = "11000011110110" : C = "Profile_RoRe"
                Case "HP0204"
                    B = "11000011111011" : C = "Profile_RoRe"
                Case "HP03"
                    B = "11000000000000" : C = "Profile_RoQuRu"
                Case "HP0301"
                    B = "11000011111110" : C = "Profile_RoQuRu"
                Case "HP0302"
                    B = "11000011110110" : C = "Profile_RoQuRu"
                Case "HP0303"
                    B = "11000011111011" : C = "Profile_RoQuRu"
                Case "HP04"
                    B = "11000000000000" : C = "Profile_RoReRu"
                Case "HP0401"
                    B = "11000011111110" : C = "Profile_RoReRu"
                Case "HP0402"
                    B = "11000011110110" : C = "Profile_RoReRu"
                Case "HP0403"
                    B = "11000011110110" : C = "Profile_RoReRu"
                Case "HP0404"
                    B = "11000011111011" : C = "Profile_RoReRu"
                Case "HP05"
                    B = "11000000000000" : C = "AluProfil_RV"
                Case "HP0501"
                    B = "11000011111110" : C = "AluProfil_RV"
                Case "HP0502"
                    B = "11000011110110" : C = "AluProfil_RV"
                Case "HP0503"
                    B = "11000011111011" : C = "AluProfil_RV"
                Case "HP06"
                    B = "11000000000000" : C = "AluProfil_RR"
                Case "HP0601"
                    B = "11000011111110" : C = "AluProfil_RR"
                Case "HP0602"
                    B = "11000011110110" : C = "AluProfil_RR"
                Case "HP0603"
                    B = "11000011110110" : C = "AluProfil_RR"
                Case "HP0604"
                    B = "11000011111011" : C = "AluProfil_RR"

                Case "TS01"
                    ' T-shaped steel and aluminium groups alternate between "11000011…", which
                    ' shows Panel_Lg, and "11000010…", which hides it, while Panel_L1 remains
                    ' visible throughout.
                    B = "11000000000000" : C = "Profil_T_Stahl_Sch" 'Hauptgruppe
                Case "TS0101"
                    B = "11000011110110" : C = "Profil_T_Stahl_Sch"
                Case "TS0102"
                    B = "11000010110010" : C = "Profil_T_Stahl_Sch"
                Case "TS0103"
                    B = "11000011110110" : C = "Profil_T_Stahl_Sch"
                Case "TS0104"
                    B = "11000011110110" : C = "Profil_T_Stahl_Sch"
                Case "TS0105"
                    B = "11000010110011" : C = "Profil_T_Stahl_Sch"
                Case "TS02"
                    B = "11000000000000" : C = "Profil_T_Stahl_Ho" 'Hauptgruppe
                Case "TS0201"
                    B = "11000011111110" : C = "Profil_T_Stahl_Ho"
                Case "TS0202"
                    B = "11000010110010" : C = "Profil_T_Stahl_Ho"
                Case "TS0203"
                    B = "11000011110110" : C = "Profil_T_Stahl_Ho"
                Case "TS0204"
                    B = "11000011110110" : C = "Profil_T_Stahl_Ho"
                Case "TS0205"
                    B = "11000010111011" : C = "Profil_T_Stahl_Ho"
                Case "TS03"
                    B = "11000000000000" : C = "Profil_T_Stahl_Br" 'Hauptgruppe
                Case "TS0301"
                    B = "11000011111110" : C = "Profil_T_Stahl_Br"
                Case "TS0302"
                    B = "11000010110010" : C = "Profil_T_Stahl_Br"
                Case "TS0303"
                    B = "11000011110110" : C = "Profil_T_Stahl_Br"
                Case "TS0304"
                    B = "11000011110110" : C = "Profil_T_Stahl_Br"
                Case "TS0305"
                    B = "11000010111011" : C = "Profil_T_Stahl_Br"
                Case "TS04"
                    B = "11000000000000" : C = "AluProfil_T" 'Hauptgruppe
                Case "TS0401"
                    B = "11000011110110" : C = "AluProfil_T"
                Case "TS0402"
                    B = "11000010110010" : C = "AluProfil_T"
                Case "TS0403"
                    B = "11000011110110" : C = "AluProfil_T"
                Case "TS0404"
                    B = "11000011110110" : C = "AluProfil_T"
                Case "TS0405"
                    B = "11000010110011" : C = "AluProfil_T"

                ' All nine IT groups repeat one pattern per position: 01 enables all options, 02
                ' disables mB, 03 disables mH, and 04 hides Panel_Lg but enables mnuTsOK3; because
                ' IT is not in the prefix list, mnuTsOK4 stays disabled.
                Case "IT01"
                    B = "11000000000000" : C = "Profil_T_Stahl_IT01" 'Hauptgruppe
                Case "IT0101"
                    B = "11000011111110" : C = "Profil_T_Stahl_IT01"
                Case "IT0102"
                    B = "11000011110010" : C = "Profil_T_Stahl_IT01"
                Case "IT0103"
                    B = "11000011110110" : C = "Profil_T_Stahl_IT01"
                Case "IT0104"
                    B = "11000010111011" : C = "Profil_T_Stahl_IT01"
                Case "IT02"
                    B = "11000000000000" : C = "Profil_T_Stahl_IT02" 'Hauptgruppe
                Case "IT0201"
                    B = "11000011111110" : C = "Profil_T_Stahl_IT02"
                Case "IT0202"
                    B = "11000011110010" : C = "Profil_T_Stahl_IT02"
                Case "IT0203"
                    B = "11000011110110" : C = "Profil_T_Stahl_IT02"
                Case "IT0204"
                    B = "11000010111011" : C = "Profil_T_Stahl_IT02"
                Case "IT03"
                    B = "11000000000000" : C = "Profil_T_Stahl_IT03" 'Hauptgruppe
                Case "IT0301"
                    B = "11000011111110" : C = "Profil_T_Stahl_IT03"
                Case "IT0302"
                    B = "11000011110010" : C = "Profil_T_Stahl_IT03"
                Case "IT0303"
                    B = "11000011110110" : C = "Profil_T_Stahl_IT03"
                Case "IT0304"
                    B = "11000010111011" : C = "Profil_T_Stahl_IT03"
                Case "IT04"
                    B = "11000000000000" : C = "Profil_T_Stahl_IT04" 'Hauptgruppe
                Case "IT0401"
                    B = "11000011111110" : C = "Profil_T_Stahl_IT04"
                Case "IT0402"
                    B = "11000011110010" : C = "Profil_T_Stahl_IT04"
                Case "IT0403"
                    B = "11000011110110" : C = "Profil_T_Stahl_IT04"
                Case "IT0404"
                    B = "11000010111011" : C = "Profil_T_Stahl_IT04"
                Case "IT05"
                    B = "11000000000000" : C = "Profil_T_Stahl_IT05" 'Hauptgruppe
                Case "IT0501"
                    B = "11000011111110" : C = "Profil_T_Stahl_IT05"
                Case "IT0502"
                    B = "11000011110010" : C = "Profil_T_Stahl_IT05"
                Case "IT0503"
                    B = "11000011110110" : C = "Profil_T_Stahl_IT05"
                Case "IT0504"
                    B = "11000010111011" : C = "Profil_T_Stahl_IT05"
                Case "IT06"
                    B = "11000000000000" : C = "Profil_T_Stahl_IT06" 'Hauptgruppe
                Case "IT0601"
                    B = "11000011111110" : C = "Profil_T_Stahl_IT06"
                Case "IT0602"
                    B = "11000011110010" : C = "Profil_T_Stahl_IT06"
                Case "IT0603"
                    B = "11000011110110" : C = "Profil_T_Stahl_IT06"
                Case "IT0604"
                    B = "11000010111011" : C = "Profil_T_Stahl_IT06"
                Case "IT07"
                    B = "11000000000000" : C = "Profil_T_Stahl_IT07" 'Hauptgruppe
                Case "IT0701"
                    B = "11000011111110" : C = "Profil_T_Stahl_IT07"
                Case "IT0702"
                    B = "11000011110010" : C = "Profil_T_Stahl_IT07"
                Case "IT0703"
                    B = "11000011110110" : C = "Profil_T_Stahl_IT07"
                Case "IT0704"
                    B = "11000010111011" : C = "Profil_T_Stahl_IT07"
                Case "IT08"
                    B = "11000000000000" : C = "Profil_T_Stahl_IT08" 'Hauptgruppe
                Case "IT0801"
                    B = "11000011111110" : C = "Profil_T_Stahl_IT08"
                Case "IT0802"
                    B = "11000011110010" : C = "Profil_T_Stahl_IT08"
                Case "IT0803"
                    B = "11000011110110" : C = "Profil_T_Stahl_IT08"
                Case "IT0804"
                    B = "11000010111011" : C = "Profil_T_Stahl_IT08"
                Case "IT09"
                    B = "11000000000000" : C = "Profil_T_Stahl_IT09" 'Hauptgruppe
                Case "IT0901"
                    B = "11000011111110" : C = "Profil_T_Stahl_IT09"
                Case "IT0902"
                    B = "11000011110010" : C = "Profil_T_Stahl_IT09"
                Case "IT0903"
                    B = "11000011110110" : C = "Profil_T_Stahl_IT09"
                Case "IT0904"
                    B = "11000010111011" : C = "Profil_T_Stahl_IT09"

                ' IH groups follow the TS layout, with five children and Panel_Lg hidden on the 02
                ' and 05 entries.
                Case "IH01"
                    B = "11000000000000" : C = "Profil_T_Stahl_IH01" 'Hauptgruppe
                Case "IH0101"
                    B = "11000011111110" : C = "Profil_T_Stahl_IH01"
                Case "IH0102"
                    B = "11000010110010" : C = "Profil_T_Stahl_IH01"
                Case "IH0103"
                    B = "11000011110110" : C = "Profil_T_Stahl_IH01"
                Case "IH0104"
                    B = "11000011110110" : C = "Profil_T_Stahl_IH01"
                Case "IH0105"
                    B = "11000010111011" : C = "Profil_T_Stahl_IH01"
                Case "IH02"
                    B = "11000000000000" : C = "Profil_T_Stahl_IH02" 'Hauptgruppe
                Case "IH0201"
                    B = "11000011111110" : C = "Profil_T_Stahl_IH02"
                Case "IH0202"
                    B = "11000010110010" : C = "Profil_T_Stahl_IH02"
                Case "IH0203"
                    B = "11000011110110" : C = "Profil_T_Stahl_IH02"
                Case "IH0204"
                    B = "11000011110110" : C = "Profil_T_Stahl_IH02"
                Case "IH0205"
                    B = "11000010111011" : C = "Profil_T_Stahl_IH02"
                Case "IH03"
                    B = "11000000000000" : C = "Profil_T_Stahl_IH03" 'Hauptgruppe
                Case "IH0301"
                    B = "11000011111110" : C = "Profil_T_Stahl_IH03"
                Case "IH0302"
                    B = "11000010110010" : C = "Profil_T_Stahl_IH03"
                Case "IH0303"
                    B = "11000011110110" : C = "Profil_T_Stahl_IH03"
                Case "IH0304"
                    B = "11000011110110" : C = "Profil_T_Stahl_IH03"
                Case "IH0305"
                    B = "11000010111011" : C = "Profil_T_Stahl_IH03"
                Case "IH04"
                    B = "11000000000000" : C = "Profil_T_Stahl_IH04" 'Hauptgruppe
                Case "IH0401"
                    B = "11000011111110" : C = "Profil_T_Stahl_IH04"
                Case "IH0402"
                    B = "11000010110010" : C = "Profil_T_Stahl_IH04"
                Case "IH0403"
                    B = "11000011110110" : C = "Profil_T_Stahl_IH04"
                Case "IH0404"
                    B = "11000011110110" : C = "Profil_T_Stahl_IH04"
                Case "IH0405"
                    B = "11000010111011" : C = "Profil_T_Stahl_IH04"
                Case "IH05"
                    B = "11000000000000" : C = "Profil_T_Stahl_IH05" 'Hauptgruppe
                Case "IH0501"
                    B = "11000011111110" : C = "Profil_T_Stahl_IH05"
                Case "IH0502"
                    B = "11000010110010" : C = "Profil_T_Stahl_IH05"
                Case "IH0503"
                    B = "11000011110110" : C = "Profil_T_Stahl_IH05"
                Case "IH0504"
                    B = "11000011110110" : C = "Profil_T_Stahl_IH05"
                Case "IH0505"
                    B = "11000010111011" : C = "Profil_T_Stahl_IH05"

                ' Unknown keys switch every control off; C keeps its empty starting value, so the
                ' picture name passed below becomes just ".wmf".
                Case Else
                    B = "00000000000000"
            End Select

            ' Each one-character string is implicitly converted to Boolean, with "0" giving False
            ' and "1" giving True; character 1 is skipped, so every panel reads from a fixed
            ' position and the positions must not be shifted when a flag is added.
            Panel_L1.Visible = B.Substring(0, 1)
            Panel_B.Visible = B.Substring(2, 1)
            Panel_H.Visible = B.Substring(3, 1)
            Panel_Da.Visible = B.Substring(4, 1)
            Panel_t.Visible = B.Substring(5, 1)
            Panel_Lg.Visible = B.Substring(6, 1)

            ' Characters 7 to 11 enable or disable the five option controls without hiding them,
            ' so they stay visible but cannot be changed.
            mM.Enabled = B.Substring(7, 1)
            vZ.Enabled = B.Substring(8, 1)
            mB.Enabled = B.Substring(9, 1)
            mH.Enabled = B.Substring(10, 1)
            iSch.Enabled = B.Substring(11, 1)

            ' Character 12 governs three menu entries together; mnuTsOK1 and mnuTsOk2 copy
            ' mnuTsOK0 rather than having flags of their own.
            mnuTsOK0.Enabled = B.Substring(12, 1)
            mnuTsOK1.Enabled = mnuTsOK0.Enabled
            mnuTsOk2.Enabled = mnuTsOK0.Enabled
            ' Character 13 enables mnuTsOK3, and that in turn gates mnuTsOK4.
            mnuTsOK3.Enabled = B.Substring(13, 1)
            ' mnuTsOK4 can only be enabled when mnuTsOK3 is; for example "HP0103" sets character
            ' 13 and starts with HP, so both are enabled, while "IT0104" also sets character 13
            ' but enables only mnuTsOK3.
            If mnuTsOK3.Enabled Then
                ' The prefix test uses the full key, not the four-character prefix; RO, SK, RD,
                ' TS, IT and IH keys never enable this entry.
                mnuTsOK4.Enabled = S_AK.StartsWith("FL") OrElse S_AK.StartsWith("VK") OrElse S_AK.StartsWith("LS") OrElse S_AK.StartsWith("US") OrElse S_AK.StartsWith("HP")
            Else
                ' This branch is reached only when mnuTsOK3.Enabled is False, so mnuTsOK4 is
                ' disabled as well.
                mnuTsOK4.Enabled = mnuTsOK3.Enabled
            End If

            ' The flags above are applied on every key change, but the picture and list are
            ' reloaded only when the family or group part changes: going from "RO0401" to "RO0402"
            ' keeps the prefix "RO04" and skips this block, while going to "RO0501" reloads both.
            If S_AK0 <> W0_AK0 Then
                ' Fu.BildAnzeigen shows the named picture in InfoBild; its Boolean result decides
                ' whether the list is read in and L2 shown.
                If Fu.BildAnzeigen(C & ".wmf", InfoBild, True, False) Then
                    ' The list is read for the full key, even though this branch is entered only
                    ' on a prefix change; when only the last two characters change, the list read
                    ' for the earlier key stays in place.
                    ListeEinlesen(S_AK)
                    L2.Visible = True

                Else
                    ' When the picture cannot be shown, L2 is hidden and the list is not read, so
                    ' the list content from the previous key remains but cannot be seen.
                    L2.Visible = False
                End If
            End If

            ' W0ak is written only after both comparisons have used the old value; moving this
            ' line earlier would make the prefix test compare the key with itself and the picture
            ' would never be reloaded.
            W0ak = S_AK

        End If
    End Sub

#End Region


End Class
End Namespace
