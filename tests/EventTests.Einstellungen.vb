''' <summary>
''' Einstellungen (O_EI): eine geänderte Einstellung wird gespeichert und gilt beim nächsten Öffnen
''' und in den Fenstern, die sie lesen.
''' </summary>
Partial Public Class EventTests

    <Fact>
    Public Sub Einstellungen_GeänderterWertBleibt_UndGiltInLinien()
        ' The current value is saved and written back in Finally, so the test leaves the user's
        ' setting as it found it.
        Dim MlÜs As Object = Reg.Lesen("O_EI", "MlÜs")
        Try
            Dim Einstellungen As Einstellungen = Öffnen("O_EI")
            Einstellungen.VaMlÜs.Value = 7
            ' The change is saved when the window closes, and DoEvents lets the close finish
            ' before the window is opened again.
            Einstellungen.Close()
            Application.DoEvents()

            ' Value is Decimal, so the expected 7 is written as 7D for Assert.Equal to compare
            ' equal types.
            Assert.Equal(7D, CType(Öffnen("O_EI"), Einstellungen).VaMlÜs.Value)
            ' Linien (Z_MI) takes its start value from the same setting, so the saved 7 must show
            ' up there too.
            Assert.Equal(7D, CType(Öffnen("Z_MI"), Linien).Eingabe_0.Value)
        Finally
            Reg.Schreiben("O_EI", "MlÜs", MlÜs)
        End Try
        OhneFehler()
    End Sub

    <Fact>
    Public Sub Einstellungen_FensterVorgabe1_SetztMitteUndSperrtPosition()
        Try
            Dim Einstellungen As Einstellungen = Öffnen("O_EI")
            ' Checking option 1 writes three values at once: the preset 1, position 3 and
            ' FensterIO on. It also checks option P_3 and disables the free-position controls.
            Einstellungen.FensterVorgabe_1.Checked = True

            Assert.Equal(1, CInt(Reg.Lesen("O_EI", "FensterVorgabe")))
            Assert.Equal(3, CInt(Reg.Lesen("O_EI", "FensterPos")))
            Assert.True(CBool(Reg.Lesen("O_EI", "FensterIO")))
            Assert.True(Einstellungen.FensterP_3.Checked)
            Assert.False(Einstellungen.FensterP_0.Enabled)
            Assert.False(Einstellungen.FensterMagnet.Enabled)
            ' Width / 2 gives Doubles, and CShort rounds a half to the nearest even number. The
            ' expectation uses the same conversion, so an odd width difference must round the same
            ' way in the form.
            Assert.Equal(CInt(CShort(Screen.AllScreens(0).WorkingArea.Width / 2 - Einstellungen.Width / 2)), Einstellungen.Left)
        Finally
            Reg.Schreiben("O_EI", "FensterVorgabe", 0)
            Reg.Schreiben("O_EI", "FensterPos", 0)
            Reg.Schreiben("O_EI", "FensterIO", False)
        End Try
        OhneFehler()
    End Sub

    <Fact>
    Public Sub Einstellungen_RegZurück_LöschtAlleEinstellungen_LizenzBleibtAufWunsch()
        Reg.Schreiben("O_EI", "AkName", "Musterbau")
        Reg.Schreiben("O_EI", "AkCode", "1234")
        ' Löschen: ja, auch die Lizenz: nein, neu starten: nein.
        Dim Antworten As New Queue(Of Boolean)({True, False, False})
        Dim Fragen As New List(Of String)
        Dim Uhr As New Timer With {.Interval = 100}
        AddHandler Uhr.Tick, Sub()
                                 ' Jede der drei Fragen hat ihren eigenen Text und wird einmal beantwortet.
                                 For Each M In Application.OpenForms.OfType(Of Meldung).Where(Function(f) f.Visible AndAlso Not Fragen.Contains(f.AnzeigeText.Text)).ToList
                                     Fragen.Add(M.AnzeigeText.Text)
                                     ' A fourth question would find the queue empty, and Dequeue
                                     ' then throws.
                                     If Antworten.Dequeue() Then M.Ja.PerformClick() Else M.Nein.PerformClick()
                                 Next
                             End Sub
        Try
            Dim Einstellungen As Einstellungen = Öffnen("O_EI")
            Einstellungen.TAB.SelectedTab = Einstellungen.tabVariabeln
            Uhr.Start()
            Einstellungen.VaRegZurück.PerformClick()

            ' Both deleted values read back as Nothing, while the license name and code survive
            ' because the second answer was no.
            Assert.Equal({Sp.Sich(57), Sp.Sich(58), "Soll das Programm neu gestartet werden?"}, Fragen)
            Assert.Null(Reg.Lesen("Pfad", "App"))
            Assert.Null(Reg.Lesen("O_EI", "mTT"))
            Assert.Equal("1234", Reg.Lesen("O_EI", "AkCode"))
            Assert.Equal("Musterbau", Reg.Lesen("O_EI", "AkName"))
        Finally
            Uhr.Dispose()
            ' The license values are deleted straight from the registry key, because Reg.Schreiben
            ' can only overwrite them.
            Using O_EI = My.Computer.Registry.CurrentUser.OpenSubKey("Software\ASK_PowerMenu\25\O_EI", True)
                O_EI.DeleteValue("AkName", False)
                O_EI.DeleteValue("AkCode", False)
            End Using
            ' Die Vorgaben wie nach einem Neustart.
            Fu.Init()
            ' Deleting all settings also cleared the layer presets, so they are set again for the
            ' tests that follow.
            Layer.Vorgaben(False)
        End Try
        OhneFehler()
    End Sub

    <Fact>
    Public Sub Einstellungen_UpdatePrüfen_ZeigtVerfügbareVersion()
        ' Clearing the stored version lets the wait below detect when the check has written a new
        ' one.
        Reg.Schreiben("O_EI", "UpdateVV", "")
        Dim Einstellungen As Einstellungen = Öffnen("O_EI")
        Einstellungen.TAB.SelectedTab = Einstellungen.tabUpdate
        Einstellungen.UpdatePrüfenEinmal.PerformClick()
        Warten(Function() CStr(Reg.Lesen("O_EI", "UpdateVV")) <> "")
        Einstellungen.Close()

        ' stubs/sftp/Update/Version.txt
        Einstellungen = Öffnen("O_EI")
        Assert.Equal("25.0.0.0", Einstellungen.UpdateVV.Text)
        Assert.Contains("Keine neuere Version.", Einstellungen.UpdateBeschreibung.Text)
        OhneFehler()
    End Sub

    <Fact>
    Public Sub Einstellungen_CAD_MenüNeuEinlesen_UndStandardEinstellungenSetzen()
        ZeichnenVorbereiten()
        ' With CAD_WKon off the toolbars start hidden, so the later visible state can only come
        ' from reading the menu in again.
        Reg.Schreiben("O_EI", "CAD_WKon", False)
        Try
            Assert.True(CAD.Start(False, False))
            Assert.False(BCadObj.MenuGroups.Item("PMmechanical3D").Toolbars.Item(0).Visible)
            Dim Einstellungen As Einstellungen = Öffnen("O_EI")
            Einstellungen.TAB.SelectedTab = Einstellungen.tabCAD

            ' Werkzeugkästen ein, dann das Menü neu einlesen: sie sind sichtbar.
            Einstellungen.CAD_EinstellungenMenüWerkzeug.Checked = True
            Einstellungen.CAD_EinstellungenMenüEinlesen.PerformClick()
            Assert.True(BCadObj.MenuGroups.Item("PMmechanical3D").Toolbars.Item(0).Visible)

            Einstellungen.CAD_StandardEinstellungenSetzen.PerformClick()
            Assert.Equal(100, CInt(BCadObj.Preferences.Display.CursorSize))
            Assert.Equal(4, CInt(BCadObj.ActiveDocument.GetVariable("INSUNITS")))
            Assert.Equal(10, CInt(BCadObj.ActiveDocument.GetVariable("FACETRES")))
        Finally
            ' The toolbar option is reset even if an assert fails, so later CAD starts begin with
            ' hidden toolbars.
            Reg.Schreiben("O_EI", "CAD_WKon", False)
        End Try
        OhneFehler()
    End Sub

End Class
