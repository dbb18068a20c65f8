' Wraps BricsCAD COM calls for the CAD class: picking entities, sub-entities and distances,
' writing hatch pattern and plot style files into the roamable support folders, applying fixed
' preferences and system variables, and storing record data on entities as extended data. Each
' XData writer builds parallel arrays of group codes and values, starting with a 1001 application
' name. Its matching reader fetches the data by that name, checks element 0 and picks values by
' fixed index, so writer and reader order must stay identical. Most methods swallow exceptions and
' report failure as Nothing or False. The setup routines only show a message box when Expert is
' set.
Imports BricscadApp
Imports BricscadDb
Imports BricscadGe
Imports System.Math
Imports System.IO
Namespace ZendeRo_Win_25
Partial Friend Class CAD

#Region "CAD Eingaben"

  'Function: Wählt ein Element in CAD aus und prüft es gegen die Filterliste
  Public Shared Function GetEntity(ByVal Msg As String, ByVal Filterliste As String) As Object()

    VorderGrund()
    Try
      Do
        Dim Objekt As Object
        Dim Punkt As Object
        ' The pick fills Objekt and Punkt by reference. The returned array holds the entity at
        ' index 0 and the pick point at index 1.
        BCadObj.ActiveDocument.Utility.GetEntity(Objekt, Punkt, Msg)
        If Objekt Is Nothing Then Return Nothing
        If Filterliste = "" Then Return {Objekt, Punkt}
        ' The filter is a plain substring test on the entity name. A list such as
        ' "AcDbLine,AcDbArc" accepts either name, and any name that occurs anywhere inside the
        ' list text also passes.
        If InStr(Filterliste, Objekt.EntityName.ToString) = 0 Then
          ' A wrong type gives a message and returns Nothing at once instead of asking again,
          ' because every path out of the loop body returns.
          Prompt("Falsches Element gewählt!", False, False)
          Return Nothing
        End If
        Return {Objekt, Punkt}
      Loop
    Catch ex As Exception
      ' Any exception from the pick or from reading EntityName ends here. Callers therefore cannot
      ' tell a failed pick from a rejected one, since both arrive as Nothing.
      Return Nothing
    End Try
  End Function

  'Function: Wählt ein Unterelement in CAD aus und prüft es gegen die Filterliste
  Public Shared Function GetSubEntity(ByVal Msg As String, ByVal Filterliste As String) As Object()

    VorderGrund()
    Try
      Do
        Dim Objekt As Object
        Dim Punkt As Object
        Dim Matrix As Object
        Dim Kontext As Object
        ' Matrix and Kontext come back from the pick as well. They are passed on unchanged at
        ' indices 2 and 3, after the entity at 0 and the point at 1.
        BCadObj.ActiveDocument.Utility.GetSubEntity(Objekt, Punkt, Matrix, Kontext, Msg)
        If Objekt Is Nothing Then Return Nothing
        ' Both branches return the same four-element array, so the filter only decides between
        ' that array and Nothing. The substring test works as in GetEntity.
        If Filterliste <> "" Then
          If InStr(Filterliste, Objekt.EntityName.ToString) = 0 Then
            Prompt("Falsches Element gewählt!", False, False)
            Return Nothing
          End If
          Return {Objekt, Punkt, Matrix, Kontext}
        End If
        Return {Objekt, Punkt, Matrix, Kontext}
      Loop
    Catch ex As Exception
      Return Nothing
    End Try
  End Function

  'Function: Misst einen Abstand in CAD und übergibt ihn an das Eingabefeld
  Public Shared Sub Eingabe_Messen(ByVal objForm As Object, ByVal objText As Object)

    Try
      ' Start must succeed before the form is hidden. When it fails nothing is measured, but the
      ' lines after the Try still run.
      If Start(False, True, Nothing) Then
        objForm.Visible = False
        ' The first point is picked with prompt text Sp.EG(5). GetDistance then measures from that
        ' point to a second one picked with Sp.EG(6).
        Dim Punkt As Object = GetPoint(Nothing, Sp.EG(5))
        If Punkt IsNot Nothing Then
          Dim Abstand As Object = BCadObj.ActiveDocument.Utility.GetDistance(Punkt, Sp.EG(6))
          Dim Wert As Decimal = CDec(Abstand)
          ' The result is clamped to the control's range. For example, with maximum 100 a measured
          ' 120.5 gives 100, so value never leaves the minimum to maximum span.
          If Wert > objText.maximum Then
            objText.value = objText.maximum
          ElseIf Wert < objText.minimum Then
            objText.value = objText.minimum
          Else
            objText.value = CDec(Abstand)
          End If
        End If
      End If
    Catch ex As Exception
    End Try
    ' These two lines sit outside the Try, so BefehlAbbruch is called and the form is shown again
    ' even when a pick throws or Start fails.
    BefehlAbbruch(False)
    objForm.Visible = True
  End Sub
#End Region

#Region "Sollte CAD gesucht werden befor es aufgerufen wird"

  'Function: Legt eine Kopie wichtiger Vorlage Dateien an
  Public Shared Sub VorlagenSchraffKopieren()

    Dim AnzahlDateien As Short
    Dim AktuellerPfad As String
    Dim AktuellDatei As String
    ' Each array element holds one complete .pat file text. Adding a pattern means enlarging this
    ' array and giving its text a header line in the same "*Name," form.
    Dim PatFelder(0) As String
    Try
      PatFelder(0) = _
          "*ZENDERO_Raute, ASK Eldabex PM mechanical Schraffuren" & vbCrLf & _
          "35   , 0          , 0            ,-0.34954415   ,0.96036465,    0.91558094   ,-0.10641778" & vbCrLf & _
          "35   ,-0.75000000 , 0.52515565   ,-0.34954415   ,0.96036465,    0.91558094   ,-0.10641778" & vbCrLf & _
          "145  ,-0          , 0            , 0.34954415  ,0.96036465,     0.91558094   ,-0.10641778" & vbCrLf & _
          "145  , 0.75000000 , 0.52515565   , 0.34954415  ,0.96036465,     0.91558094   ,-0.10641778"
      If CAD.Start(False, False, Nothing) = False Then Exit Sub
      ' Files go into the Support subfolder of the path in ROAMABLEROOTPREFIX, which the code
      ' treats as already ending with a separator.
      AktuellerPfad = CStr(BCadObj.ActiveDocument.GetVariable("ROAMABLEROOTPREFIX") & "Support\")
      For AnzahlDateien = 0 To PatFelder.Length - 1
        ' The file name is the pattern name between the leading "*" and the first comma; InStr is
        ' 1-based, so for "*ZENDERO_Raute," it returns 14 and Substring(1, 12) gives
        ' "ZENDERO_Raute". The pattern header and the .pat name must stay in step.
        AktuellDatei = AktuellerPfad & PatFelder(AnzahlDateien).Substring(1, InStr(PatFelder(AnzahlDateien), ",") - 2) & ".pat"
        ' An existing file of the same name is removed first, so each run replaces the pattern on
        ' disk with the text held here.
        If IO.File.Exists(AktuellDatei) = True Then IO.File.Delete(AktuellDatei)
        IO.File.WriteAllText(AktuellDatei, PatFelder(AnzahlDateien))
      Next
      CAD.Prompt("    " & Sp.EiSt(47), True, False)
    Catch ex As Exception
      ' A missing folder or a locked file lands here and stops the loop for any remaining
      ' patterns. The message only appears in Expert mode.
      If Expert = True Then MsgBox("CAD.VorlagenSchraffKopieren")
    End Try
  End Sub

  'Function: Standart Einstellungen Setzen nur sinvoll für den Hersteller
  Public Shared Sub StandardEinstellungenSetzen()

    Try
      ' Only proceeds when ObjektSuchen(True) returns 2; any other result leaves every setting
      ' untouched.
      If CAD.ObjektSuchen(True) <> 2 Then Exit Sub
      ' Application preferences are set first, then drawing system variables through ParameterSet.
      ' An exception part way leaves the earlier values applied and skips the rest, including the
      ' Regen.
      BCadObj.Preferences.OpenSave.AutoSaveInterval = 5
      BCadObj.Preferences.Display.CursorSize = 100
      BCadObj.Preferences.User.SCMDefaultMode = AcDrawingAreaSCMDefault.acRepeatLastCommand
      CAD.ParameterSet("SAVEFORMAT", 1)            ' saveformat
      CAD.ParameterSet("CLIPBOARDFORMAT", 1)       ' clipboardformat
      CAD.ParameterSet("VBAMACROS", 0)             ' vbamacros
      CAD.ParameterSet("MECH2DSAVEFORMAT", 2023)   ' save meach format
      CAD.ParameterSet("INSUNITS", 4)              ' Einheit mm
      CAD.ParameterSet("PROPUNITS", 63)
      CAD.ParameterSet("VOLUMEUNITS", "mm")
      CAD.ParameterSet("LUPREC", 3)
      CAD.ParameterSet("AUNITS", 1)
      CAD.ParameterSet("FACETRES", 10)
      CAD.ParameterSet("SNAPTYPE", 2)
      CAD.ParameterSet("SNAPUNIT", "5, 5")
      CAD.ParameterSet("GRIDUNIT", "10, 10")
      CAD.ParameterSet("ANNOMONITOR", 0)
      CAD.ParameterSet("GENERATEASSOCVIEWS", 1)
      CAD.ParameterSet("MECHANICALBLOCKS", 0)
      CAD.ParameterSet("NAVVCUBEDISPLAY", 1)
      ' Regenerates once after all variables are set, so the display reflects them.
      CAD.Regen()
    Catch ex As Exception
      If Expert = True Then MsgBox("CAD.StandardEinstellungenSetzen")
    End Try
  End Sub

  'Function: Sicher ein Kopie des Druckstiel in das BricsCAD Support Verzeichniss
  Public Shared Sub VorlagenPlotKopieren()

    Try
      Dim DrucckerPfad As String
      Dim ProDatenPfad As String
      Dim DrucckerStielListe As Array
      Dim ArrayDrucckerStielListe As Array

      DrucckerPfad = ""
      If CAD.ObjektSuchen(True) <> 2 Then Exit Sub 'Falls kombiniert gesucht wird automatischer suchbegriff
      'Laden der Drucker-Stiel dateinamen von pro und BricsCAD plotstylsvorlage her
      ProDatenPfad = Reg.Lesen("Pfad", "ProDaten")
      ' Only .ctb files directly in the ProDaten folder are listed; subfolders are not searched.
      DrucckerStielListe = IO.Directory.GetFiles(ProDatenPfad, "*.ctb")
      DrucckerPfad = CStr(BCadObj.ActiveDocument.GetVariable("ROAMABLEROOTPREFIX") & "plotstyles\")
      For Index As Short = 0 To DrucckerStielListe.Length - 1
        ' The file name is the last part after splitting on backslashes, e.g. "Vorlagen\Std.ctb"
        ' gives "Std.ctb". That name is kept unchanged in the plotstyles folder.
        ArrayDrucckerStielListe = DrucckerStielListe(Index).ToString.Split("\")
        ' The True argument lets Copy overwrite an existing plot style of the same name.
        File.Copy(DrucckerStielListe(Index).ToString, DrucckerPfad & ArrayDrucckerStielListe(ArrayDrucckerStielListe.Length - 1), True)
      Next
    Catch ex As Exception
      ' An unreadable folder or a failed copy stops the loop, and files copied before the failure
      ' stay in place.
      If Expert = True Then MsgBox("CAD.VorlageCtbKopieren")
    End Try
  End Sub
#End Region

#Region "CAD Schreiben und Lesen der Elemente"

  'Function: Schreibt Informationen auf den Hauptlayer des Blockes also des Rahmen
  Public Shared Function ASK_RahmenInfoSchreiben(ByVal RahmenObjekt As Object, ByVal BlockNamen As String, ByVal Aktive As String) As Boolean

    Try
      Dim DxfInfoLadeCode(2) As Integer
      Dim DxfInfoText(2) As Object

      ' Code 1001 must come first and names the application the XData belongs to.
      ' ASK_RahmenInfoLesen reads it back under that name and expects BlockNamen at index 1 and
      ' Aktive at index 2.
      DxfInfoLadeCode(0) = CType(1001, Integer)
      DxfInfoText(0) = "ZENDERO_RAHMEN_INFO"

      DxfInfoLadeCode(1) = CType(1000, Integer)
      DxfInfoText(1) = BlockNamen
      DxfInfoLadeCode(2) = CType(1000, Integer)
      DxfInfoText(2) = Aktive

      ' Because of the cast, an argument that is not an AcadEntity throws and the method returns
      ' False.
      CType(RahmenObjekt, BricscadDb.AcadEntity).SetXData(DxfInfoLadeCode, DxfInfoText)
      ASK_RahmenInfoSchreiben = True
    Catch ex As Exception
      ASK_RahmenInfoSchreiben = False
    End Try
  End Function

  'Function: Liest Informationen auf dem Haupt Lyer des Blockes also dem Rahmen
  Public Shared Function ASK_RahmenInfoLesen(ByVal RahmenObjekt As Object) As Object

    Dim Lade_code As Object
    Dim Lade_text As Object
    Try
      ' GetXData fills both arrays by reference with the data of the named application, so
      ' Lade_text(0) is the application name itself.
      RahmenObjekt.GetXData("ZENDERO_RAHMEN_INFO", Lade_code, Lade_text)
      If Lade_text IsNot Nothing Then
        ' Returns a two-element array {BlockNamen, Aktive}. Missing data, a different name or any
        ' exception gives Nothing.
        If Lade_text(0) = "ZENDERO_RAHMEN_INFO" Then ASK_RahmenInfoLesen = {Lade_text(1), Lade_text(2)} Else ASK_RahmenInfoLesen = Nothing
      Else
        ASK_RahmenInfoLesen = Nothing
      End If
    Catch ex As Exception
      ASK_RahmenInfoLesen = Nothing
    End Try
  End Function

  'Function: Speichert die Plot Konfiguration des Rahmens
  Public Shared Function ASK_PlotKonfigSchreiben(ByVal RahmenObjekt As Object, ByVal DruckerNamen As String, _
                            ByVal Format As String, ByVal Tabelle As String, ByVal DruckBerAnpassen As String) As Boolean

    Try
      Dim DxfInfoLadeCode(4) As Integer
      Dim DxfInfoText(4) As Object

      ' The layout is name, DruckerNamen, Format, Tabelle, DruckBerAnpassen; ASK_PlotKonfigLesen
      ' returns indices 1 to 4 in that order.
      DxfInfoLadeCode(0) = CType(1001, Integer)
      DxfInfoText(0) = "ZENDERO_PLOT_KON"

      DxfInfoLadeCode(1) = CType(1000, Integer)
      DxfInfoText(1) = DruckerNamen
      DxfInfoLadeCode(2) = CType(1000, Integer)
      DxfInfoText(2) = Format
      DxfInfoLadeCode(3) = CType(1000, Integer)
      DxfInfoText(3) = Tabelle
      DxfInfoLadeCode(4) = CType(1000, Integer)
      DxfInfoText(4) = DruckBerAnpassen

      CType(RahmenObjekt, BricscadDb.AcadEntity).SetXData(DxfInfoLadeCode, DxfInfoText)
      ASK_PlotKonfigSchreiben = True
    Catch ex As Exception
      ASK_PlotKonfigSchreiben = False
    End Try
  End Function

  'Function: Liest die Plot konfiguration des Rahmens
  Public Shared Function ASK_PlotKonfigLesen(ByVal RahmenObjekt As Object) As Object

    Dim Lade_code As Object
    Dim Lade_text As Object
    ' Unlike ASK_RahmenInfoLesen there is no Try here, so an error from GetXData reaches the
    ' caller instead of becoming Nothing.
    RahmenObjekt.GetXData("ZENDERO_PLOT_KON", Lade_code, Lade_text)
    If Lade_text IsNot Nothing Then
      If Lade_text(0) = "ZENDERO_PLOT_KON" Then Return {Lade_text(1), Lade_text(2), Lade_text(3), Lade_text(4)} Else Return Nothing
    Else
      Return Nothing
    End If
  End Function

  'Function: Schreibt die Teile-Nummer mit dem auftragsprefix
  Public Shared Function ASK_TeileNrLesen(ByVal Elemet As AcadEntity) As Object

    Dim Lade_code As Object
    Dim Lade_text As Object

    ' Returns {TeileNr, Maß, Länge, Breite, Höhe} in the order ASK_TeileNrSchreiben stores them.
    ' Without ZENDERO_TEILE_NR data the result is Nothing, and errors from GetXData are not
    ' caught.
    Elemet.GetXData("ZENDERO_TEILE_NR", Lade_code, Lade_text)
    If Lade_text IsNot Nothing Then
      If Lade_text(0) = "ZENDERO_TEILE_NR" Then
        Return {Lade_text(1), Lade_text(2), Lade_text(3), Lade_text(4), Lade_text(5)}
      Else
        Return Nothing
      End If
    Else
      Return Nothing
    End If

  End Function

  'Function: Speichert die Teile-Nummer mit dem auftragsprefix
  Public Shared Function ASK_TeileNrSchreiben(ByVal Elemet As Object, ByVal TeileNr As String, _
                                              ByVal Maß As String, ByVal Länge As Double, ByVal Breite As Double, ByVal Höhe As Double) As Boolean

    Try
      Dim DxfInfoLadeCode(5) As Integer
      Dim DxfInfoText(5) As Object

      DxfInfoLadeCode(0) = CType(1001, Integer)
      DxfInfoText(0) = "ZENDERO_TEILE_NR"
      DxfInfoLadeCode(1) = CType(1000, Integer)
      DxfInfoText(1) = TeileNr

      DxfInfoLadeCode(2) = CType(1000, Integer)
      DxfInfoText(2) = Maß

      ' The three dimensions use code 1040 and come back as reals, while TeileNr and Maß are 1000
      ' strings.
      DxfInfoLadeCode(3) = CType(1040, Integer)
      DxfInfoText(3) = Länge
      DxfInfoLadeCode(4) = CType(1040, Integer)
      DxfInfoText(4) = Breite
      DxfInfoLadeCode(5) = CType(1040, Integer)
      DxfInfoText(5) = Höhe
      CType(Elemet, BricscadDb.AcadEntity).SetXData(DxfInfoLadeCode, DxfInfoText)
      ASK_TeileNrSchreiben = True
    Catch ex As Exception
      ASK_TeileNrSchreiben = False
    End Try
  End Function

  'Function: pürft daten in der Zeichnungs-Nummer mit dem auftragsprefix
  Public Shared Function ASK_ZeichNrLesen(ByVal Elemet As AcadEntity) As Object

    Dim Lade_code As Object
    Dim Lade_text As Object

    ' Returns the eight ZeichData strings at indices 1 to 8, in the order ASK_ZeichNrSchreiben
    ' stored them.
    Elemet.GetXData("ZENDERO_ZEICH_NR", Lade_code, Lade_text)
    If Lade_text IsNot Nothing Then
      If Lade_text(0) = "ZENDERO_ZEICH_NR" Then
        Return {Lade_text(1), Lade_text(2), Lade_text(3), Lade_text(4), Lade_text(5), Lade_text(6), Lade_text(7), Lade_text(8)}
      Else
        Return Nothing
      End If
    Else
      Return Nothing
    End If
  End Function

  'Function: Speichert die Zeichnungs-Nummer mit dem auftragsprefix
  Public Shared Function ASK_ZeichNrSchreiben(ByVal Elemet As Object, ByVal ZeichData() As String) As String

    ' ZeichData needs at least eight elements. A shorter array throws inside the Try and the
    ' method returns False, and elements after index 7 are ignored.
    Dim DxfInfoLadeCode(8) As Integer
    Dim DxfInfoText(8) As Object
    Try
      DxfInfoLadeCode(0) = CType(1001, Integer)
      DxfInfoText(0) = "ZENDERO_ZEICH_NR"

      DxfInfoLadeCode(1) = CType(1000, Integer)
      DxfInfoText(1) = ZeichData(0)
      DxfInfoLadeCode(2) = CType(1000, Integer)
      DxfInfoText(2) = ZeichData(1)

      DxfInfoLadeCode(3) = CType(1000, Integer)
      DxfInfoText(3) = ZeichData(2)

      DxfInfoLadeCode(4) = CType(1000, Integer)
      DxfInfoText(4) = ZeichData(3)

      DxfInfoLadeCode(5) = CType(1000, Integer)
      DxfInfoText(5) = ZeichData(4)

      DxfInfoLadeCode(6) = CType(1000, Integer)
      DxfInfoText(6) = ZeichData(5)

      DxfInfoLadeCode(7) = CType(1000, Integer)
      DxfInfoText(7) = ZeichData(6)

      DxfInfoLadeCode(8) = CType(1000, Integer)
      DxfInfoText(8) = ZeichData(7)

      ' The object is used late-bound here rather than cast to AcadEntity as in the other writers,
      ' so any object exposing SetXData is accepted.
      Elemet.SetXData(DxfInfoLadeCode, DxfInfoText)
      Return True
    Catch ex As Exception
      Return False
    End Try
  End Function

  'Function: Liest Informationen in der Pos-Nummer in CAD
  Public Shared Function ASK_PosNrLesen(ByVal Elemet As Object) As PosNrSatz
    Dim Lade_code As Object
    Dim Lade_text As Object
    Dim Daten As New PosNrSatz
    ' Failures are reported through Daten.Fehler rather than Nothing, so the caller always gets a
    ' PosNrSatz. Errors from GetXData or the conversions below are not caught and reach the
    ' caller.
    CType(Elemet, BricscadDb.AcadEntity).GetXData("ZENDERO_POS_NR", Lade_code, Lade_text)
    If Lade_text IsNot Nothing Then
      If Lade_text(0) = "ZENDERO_POS_NR" Then
        Daten.Positionsnummer = CStr(Lade_text(1))
        Try
          ' Elements with a TextString show that text. For any other element the late-bound call
          ' throws, and the stored position number becomes the display text.
          Daten.PosAnzeige = CType(Elemet, Object).TextString
        Catch ex As Exception
          Daten.PosAnzeige = Daten.Positionsnummer
        End Try
        Daten.ZeichnungNr = CStr(Lade_text(2))
        Daten.Bezeichnung1 = CStr(Lade_text(3))
        Daten.Bezeichnung2 = CStr(Lade_text(4))
        ' Stückzahl and PosArt are stored with code 1070, a 16-bit integer, and read back with
        ' CShort, so their values must stay within the Short range.
        Daten.Stückzahl = CShort(Lade_text(5))
        Daten.Länge = CDbl(Lade_text(6))
        Daten.Breite = CDbl(Lade_text(7))
        Daten.Höhe = CDbl(Lade_text(8))
        Daten.LängenEinheit = CStr(Lade_text(9))
        Daten.Gewicht = CDbl(Lade_text(10))
        Daten.GewichtsEinheit = CStr(Lade_text(11))
        Daten.Preis = CDbl(Lade_text(12))
        Daten.PreisEinheit = CStr(Lade_text(13))
        Daten.PosArt = CShort(Lade_text(14))
        ' Indices 15, 19 to 26 and 32 are skipped, since ASK_PosNrSchreiben only fills them with
        ' NichtBelegt, zeros or empty strings.
        Daten.Bemerkung = CStr(Lade_text(16))
        Daten.TeileNr = CStr(Lade_text(17))
        Daten.TeileMaß = CStr(Lade_text(18))
        Daten.Volumen = CDbl(Lade_text(27))
        Daten.VolumenEinheit = CStr(Lade_text(28))
        Daten.Dichte = CDbl(Lade_text(29))
        Daten.DichteEinheit = CStr(Lade_text(30))
        Daten.Material = CStr(Lade_text(31))
        Daten.Objekt = Elemet
        Daten.Fehler = False
      Else
        Daten.Fehler = True
      End If
    Else
      Daten.Fehler = True
    End If
    Return Daten
  End Function

  'Function: Speichert die Pos-Nummer in CAD Lesen
  Public Shared Function ASK_PosNrSchreiben(ByVal Elemet As Object, ByVal Daten As PosNrSatz) As Boolean

    ' The 33 slots, indices 0 to 32, form a fixed layout that ASK_PosNrLesen reads by index.
    ' Inserting or moving a slot shifts every later index on both sides.
    Dim DxfInfoText(32) As Object
    Try
      Dim DxfInfoLadeCode(32) As Integer
      ' The codes are 1000 for strings, 1040 for reals and 1070 for short integers, matching the
      ' conversions in the reader.
      DxfInfoLadeCode(0) = CType(1001, Integer)
      DxfInfoText(0) = "ZENDERO_POS_NR"

      DxfInfoLadeCode(1) = CType(1000, Integer)
      DxfInfoText(1) = Daten.Positionsnummer
      DxfInfoLadeCode(2) = CType(1000, Integer)
      DxfInfoText(2) = Daten.ZeichnungNr
      DxfInfoLadeCode(3) = CType(1000, Integer)
      DxfInfoText(3) = Daten.Bezeichnung1
      DxfInfoLadeCode(4) = CType(1000, Integer)
      DxfInfoText(4) = Daten.Bezeichnung2
      DxfInfoLadeCode(5) = CType(1070, Integer)
      DxfInfoText(5) = Daten.Stückzahl
      DxfInfoLadeCode(6) = CType(1040, Integer)
      DxfInfoText(6) = Daten.Länge
      DxfInfoLadeCode(7) = CType(1040, Integer)
      DxfInfoText(7) = Daten.Breite
      DxfInfoLadeCode(8) = CType(1040, Integer)
      DxfInfoText(8) = Daten.Höhe
      DxfInfoLadeCode(9) = CType(1000, Integer)
      DxfInfoText(9) = Daten.LängenEinheit
      DxfInfoLadeCode(10) = CType(1040, Integer)
      DxfInfoText(10) = Daten.Gewicht
      DxfInfoLadeCode(11) = CType(1000, Integer)
      DxfInfoText(11) = Daten.GewichtsEinheit
      DxfInfoLadeCode(12) = CType(1040, Integer)
      DxfInfoText(12) = Daten.Preis
      DxfInfoLadeCode(13) = CType(1000, Integer)
      DxfInfoText(13) = Daten.PreisEinheit
      DxfInfoLadeCode(14) = CType(1070, Integer)
      DxfInfoText(14) = Daten.PosArt
      DxfInfoLadeCode(15) = CType(1000, Integer)
      DxfInfoText(15) = Daten.NichtBelegt
      DxfInfoLadeCode(16) = CType(1000, Integer)
      DxfInfoText(16) = Daten.Bemerkung
      DxfInfoLadeCode(17) = CType(1000, Integer)
      DxfInfoText(17) = Daten.TeileNr
      DxfInfoLadeCode(18) = CType(1000, Integer)
      DxfInfoText(18) = Daten.TeileMaß
      DxfInfoLadeCode(19) = CType(1040, Integer)
      ' Slots 19 to 26 are written as fixed zeros and empty strings whatever Daten holds, and the
      ' reader never reads them back.
      DxfInfoText(19) = 0 '.AenderungsIndex
      DxfInfoLadeCode(20) = CType(1000, Integer)
      DxfInfoText(20) = ""
      DxfInfoLadeCode(21) = CType(1070, Integer)
      DxfInfoText(21) = 0 '.ZählerPos
      DxfInfoLadeCode(22) = CType(1070, Integer)
      DxfInfoText(22) = 0 '.ZählerZeich
      DxfInfoLadeCode(23) = CType(1000, Integer)
      DxfInfoText(23) = ""
      DxfInfoLadeCode(24) = CType(1070, Integer)
      DxfInfoText(24) = 0 '.ZählerPosStlg
      DxfInfoLadeCode(25) = CType(1070, Integer)
      DxfInfoText(25) = 0 '.Index
      DxfInfoLadeCode(26) = CType(1070, Integer)
      DxfInfoText(26) = 0 '.SummeSchüttGut
      DxfInfoLadeCode(27) = CType(1040, Integer)
      DxfInfoText(27) = Daten.Volumen
      DxfInfoLadeCode(28) = CType(1000, Integer)
      DxfInfoText(28) = Daten.VolumenEinheit
      DxfInfoLadeCode(29) = CType(1040, Integer)
      DxfInfoText(29) = Daten.Dichte
      DxfInfoLadeCode(30) = CType(1000, Integer)
      DxfInfoText(30) = Daten.DichteEinheit
      DxfInfoLadeCode(31) = CType(1000, Integer)
      DxfInfoText(31) = Daten.Material
      DxfInfoLadeCode(32) = CType(1000, Integer)
      DxfInfoText(32) = Daten.NichtBelegt

      CType(Elemet, BricscadDb.AcadEntity).SetXData(DxfInfoLadeCode, DxfInfoText)
      Return True
    Catch
      Return False
    End Try
  End Function
#End Region

End Class
End Namespace
