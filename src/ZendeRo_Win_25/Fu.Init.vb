Namespace ZendeRo_Win_25
Partial Module Fu

    ''' <summary>
    ''' Erster Schritt des Programmstarts (MyApplication_Startup), vor der Sprachdatei.
    ''' Setzt Sprachnummer und Layeranzahl und schreibt die Vorgaben, die der Start und die
    ''' Funktionen lesen, aber sonst niemand schreibt. Reg.Vorgabe schreibt nur, was fehlt, so
    ''' bleiben Einstellungen eines früheren Starts erhalten.
    ''' </summary>
    Public Sub Init()

        ' 0 = Deutsch: Sprachdatei SP0.txt, Bezeichnung1 der Teileliste (Block.vb).
        Sp.Nr = 0
        ' Layer.Vorgaben schreibt ListeLayerPM(0 bis LayerNrAnzahl) als O_LA\L00...: 0 bis 15 sind
        ' die PM-Layer, 16 bis 20 freie Plätze; die Sonderlayer ab 21 liest Layer nur aus der Liste.
        LayerNrAnzahl = 20

        '*** Ordner: jeder Pfad endet mit dem Trennzeichen, da die Namen direkt angehängt werden ***
        Dim T As Char = IO.Path.DirectorySeparatorChar
        Dim Dok As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "ASK_PowerMenu", "25") & T
        Dim Dat As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "ASK_PowerMenu", "25") & T
        ' Programmordner: Sprachdatei, Video.html, TeileNummern.txt und die Dateien für den ersten Start.
        Reg.Vorgabe("Pfad", "App", AppDomain.CurrentDomain.BaseDirectory.TrimEnd(T) & T)
        Reg.Vorgabe("Pfad", "ProDaten", Dat)
        Reg.Vorgabe("Pfad", "DocPf", Dok)
        Reg.Vorgabe("Pfad", "Temp", Dat & "Temp" & T)
        Reg.Vorgabe("Pfad", "Menü", Dat & "Menü" & T)
        Reg.Vorgabe("Pfad", "BohrBild", Dok & "BohrBild" & T)
        Reg.Vorgabe("Pfad", "Block", Dok & "Block" & T)
        Reg.Vorgabe("Pfad", "Vorlagen", Dok & "Vorlagen" & T)
        Reg.Vorgabe("Pfad", "ProgrammDaten", Dok & "ProgrammDaten" & T)
        Reg.Vorgabe("Pfad", "PmDownload", Dok & "PmDownload" & T)
        ' Die Funktionen schreiben in diese Ordner, ohne sie anzulegen.
        For Each Namen In {"ProDaten", "DocPf", "Temp", "Menü", "BohrBild", "Block", "Vorlagen", "ProgrammDaten", "PmDownload"}
            Try
                IO.Directory.CreateDirectory(CStr(Reg.Lesen("Pfad", Namen)))
            Catch ex As Exception
            End Try
        Next

        '*** Lizenz: leer = nicht lizenziert, bis Name und Code eingetragen sind ***
        ' Si.VersionsArtPrüfen ruft AkCode.Replace vor seinem Try auf, der Wert muss also bestehen.
        Reg.Vorgabe("O_EI", "AkCode", "")
        Reg.Vorgabe("O_EI", "AkName", "")
        ' Erster Start: App\ProgramData\ und App\Documente\ kopieren; danach schreibt der Start False.
        Reg.Vorgabe("O_EI", "BeimStartPrüfen1", True)

        '*** Einstellungen (Fenster Einstellungen), die vor dem ersten Öffnen gelesen werden ***
        ' Keine fixierten Fenster, freie Position, nicht im Vordergrund, ohne Magnet (FensterVorgabe_0).
        Reg.Vorgabe("O_EI", "FixListe", "")
        Reg.Vorgabe("O_EI", "FensterPos", 0)
        Reg.Vorgabe("O_EI", "FensterIO", False)
        Reg.Vorgabe("O_EI", "FensterMagnet", False)
        ' Werkzeugkästen in BricsCAD einblenden.
        Reg.Vorgabe("O_EI", "CAD_WKon", True)
        ' Tooltips, Hilfe- und Schließen-Knopf in jedem Fenster.
        Reg.Vorgabe("O_EI", "mTT", True)
        ' Mittellinienüberstand (Linien: 0,5 bis 50) und Abstände Körperkante/Maßlinie und Maßlinie/Maßlinie.
        Reg.Vorgabe("O_EI", "MlÜs", 3)
        Reg.Vorgabe("O_EI", "AbVollBem", 10)
        Reg.Vorgabe("O_EI", "AbBemBem", 7)
        ' 3D: Dezimalstellen (1 bis 5), Hilfs- und Mittellinien.
        Reg.Vorgabe("O_EI", "De3D", 2)
        Reg.Vorgabe("O_EI", "Ha3D", False)
        Reg.Vorgabe("O_EI", "Ma3D", True)
        ' Normteile: Mittellinien, Gewindelinien, Mittelkreis.
        Reg.Vorgabe("O_EI", "mM", True)
        Reg.Vorgabe("O_EI", "mG", True)
        Reg.Vorgabe("O_EI", "mH", True)
        ' Textstil "PM mechanical": Schriftdatei, Höhe 0 = beim Schreiben wählbar.
        Reg.Vorgabe("O_EI", "FileFont", "isocp.shx")
        Reg.Vorgabe("O_EI", "FontHeight", 0)

        '*** Einstellungen der Fenster O_LS, O_LA, O_MA und O_PE, die jede Zeichenfunktion liest ***
        ' Layerseiten (Layer.SeitenNamenVorgabeSuchen): zweistellige Seitennummer je Gruppe.
        Dim Seite As Integer = 1
        For Each Gruppe In {"NZ", "SY", "ZE", "ME", "3E", "CN", "PN", "RS"}
            Reg.Vorgabe("O_LS", Gruppe, Seite.ToString("00"))
            Seite += 1
        Next
        ' Layer (Layer.RegLesen): Farbspalte 1 und Liniengruppe 2 (0,50); die Linientypen der
        ' PM-Layer (VERDECKT, STRICHPUNKT, STRICHPUNKT2) stehen in PM_mechanical.lin im Programmordner.
        Reg.Vorgabe("O_LA", "W", 1)
        Reg.Vorgabe("O_LA", "LinieGruppe", 2)
        Reg.Vorgabe("O_LA", "LinieTypDatei", Reg.Lesen("Pfad", "App") & "PM_mechanical.lin")
        ' Maßstab 1:1 in Millimeter (Bem, Listen.Maßstab, Fu.MassStab).
        Reg.Vorgabe("O_MA", "SC", 1)
        Reg.Vorgabe("O_MA", "MA", "1:1")
        Reg.Vorgabe("O_MA", "Einheit", "mm")
        ' Positionsnummern (Pos): Texthöhe, Text mittig im Kreis, Trennzeichen, ohne Rahmen.
        Reg.Vorgabe("O_PE", "Texthöhe", 3.5)
        Reg.Vorgabe("O_PE", "TextPosition", 0)
        Reg.Vorgabe("O_PE", "Symbol", 0)
        Reg.Vorgabe("O_PE", "Trennzeichen", " ")
        Reg.Vorgabe("O_PE", "Umranden", False)
        Reg.Vorgabe("O_PE", "FarbeAnpassen", False)

    End Sub

End Module
End Namespace
