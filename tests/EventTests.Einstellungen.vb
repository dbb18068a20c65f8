''' <summary>
''' Einstellungen (O_EI): eine geänderte Einstellung wird gespeichert und gilt beim nächsten Öffnen
''' und in den Fenstern, die sie lesen.
''' </summary>
Partial Public Class EventTests

    <Fact>
    Public Sub Einstellungen_GeänderterWertBleibt_UndGiltInLinien()
        Dim MlÜs As Object = Reg.Lesen("O_EI", "MlÜs")
        Try
            Dim Einstellungen As Einstellungen = Öffnen("O_EI")
            Einstellungen.VaMlÜs.Value = 7
            Einstellungen.Close()
            Application.DoEvents()

            Assert.Equal(7D, CType(Öffnen("O_EI"), Einstellungen).VaMlÜs.Value)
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
            Einstellungen.FensterVorgabe_1.Checked = True

            Assert.Equal(1, CInt(Reg.Lesen("O_EI", "FensterVorgabe")))
            Assert.Equal(3, CInt(Reg.Lesen("O_EI", "FensterPos")))
            Assert.True(CBool(Reg.Lesen("O_EI", "FensterIO")))
            Assert.True(Einstellungen.FensterP_3.Checked)
            Assert.False(Einstellungen.FensterP_0.Enabled)
            Assert.False(Einstellungen.FensterMagnet.Enabled)
            Assert.Equal(CInt(CShort(Screen.AllScreens(0).WorkingArea.Width / 2 - Einstellungen.Width / 2)), Einstellungen.Left)
        Finally
            Reg.Schreiben("O_EI", "FensterVorgabe", 0)
            Reg.Schreiben("O_EI", "FensterPos", 0)
            Reg.Schreiben("O_EI", "FensterIO", False)
        End Try
        OhneFehler()
    End Sub

End Class
