' Builds a drawing table from a grid-like list object and places it as a block. Erstellen counts
' the visible columns and rows, picks a table style and layer from the text height, and draws an
' empty table with the _Table command. It then fills the header and data cells, optionally titles
' and scales the table, moves it, and hands the range of new entities to Block for insertion or
' replacement. The entity index read before and after drawing brackets everything created, and
' that range is what the layer and block helpers receive. addTableStyle creates or reuses a named
' table style and makes it current.
Option Explicit On
Option Compare Binary
Namespace ZendeRo_Win_25
Public Class Tabelle
	Public Shared Sub Erstellen(QuellListenObjekt As Object, TextHöhe As Double, TeileNr As String, TeileMaß As String, TabellenÜberschrift As String, EinpassungsSkalierungWert As Double)
		Dim TableStyleName As String = ""

		' Stays all zeros, so it serves as the origin base point for both scaling and moving.
		Dim Werte(2) As Double
		Dim SpalteQuelle As Short
		Dim Quelle As Object
		Dim ReihenAnzahl As Short
		Dim SpaltenAnzahl As Short
		' Visible source columns are counted into ReihenAnzahl, which is sent as the first count
		' to _Table.
		For SpalteQuelle = 0 To QuellListenObjekt.Columns.Count - 1
			Quelle = QuellListenObjekt.Columns.Item(SpalteQuelle)
			If Quelle.Visible Then ReihenAnzahl += 1
		Next
		' Starts at 2 to leave room for the title row and header row ahead of the visible data
		' rows, so 4 visible rows give 6.
		SpaltenAnzahl = 2
		For SpalteQuelle = 0 To QuellListenObjekt.rows.Count - 1
			Quelle = QuellListenObjekt.rows.Item(SpalteQuelle)
			If Quelle.Visible Then SpaltenAnzahl += 1
		Next
		Dim vAnfangsNr, vEndNr As Short
		' Index of the last entity before anything is drawn; together with vEndNr it brackets the
		' entities created below.
		vAnfangsNr = CAD.LetztesElementIndex
		Dim Skalierung As Double
		' Block scale is 1 in paper space, otherwise the value stored under O_MA/SC.
		If Definitionen.BCadObj.ActiveDocument.ActiveSpace = BricscadDb.AcActiveSpace.acPaperSpace Then
			Skalierung = 1
		Else
			Skalierung = Fu.StringInDouble(Reg.Lesen("O_MA", "SC"))
		End If

		' Only these five heights pick a style and a PN layer; any other height leaves
		' TableStyleName empty and the layer unchanged.
		Select Case TextHöhe
			Case 7
				TableStyleName = "PM mechanical 7"
				Layer.NummerSeiteErstellenSetzen(14, "PN", True, True, True)
			Case 5
				TableStyleName = "PM mechanical 5"
				Layer.NummerSeiteErstellenSetzen(13, "PN", True, True, True)
			Case 3.5
				TableStyleName = "PM mechanical 3_5"
				Layer.NummerSeiteErstellenSetzen(12, "PN", True, True, True)
			Case 2.5
				TableStyleName = "PM mechanical 2_5"
				Layer.NummerSeiteErstellenSetzen(11, "PN", True, True, True)
			Case 1.8
				TableStyleName = "PM mechanical 1_8"
				Layer.NummerSeiteErstellenSetzen(10, "PN", True, True, True)

		End Select
		CAD.addTableStyle(TableStyleName, TextHöhe, False)
		CAD.CommandSend("(command""_Table"" " & ReihenAnzahl & " " & SpaltenAnzahl & " (list 0 0 0))", True, False)

		' The table is taken as the last entity of the current space once the command has run.
		Dim Tabelle As BricscadDb.AcadTable = CAD.Bereich.item(CAD.LetztesElementIndex - 1)

		Tabelle.StyleName = TableStyleName
		Dim ZeilenErhöhung As Double
		' Converts list column widths to drawing units in proportion to text height: height 3.5
		' gives 3.6/7 ≈ 0.514, so a 100-wide column becomes about 51.4.
		ZeilenErhöhung = (TextHöhe + 0.1) / (7)
		Dim ZielSpalte As Short = 0
		For SpalteQuelle = 0 To QuellListenObjekt.Columns.Count - 1
			Quelle = QuellListenObjekt.Columns.Item(SpalteQuelle)
			If Quelle.Visible Then
				Tabelle.SetColumnWidth(ZielSpalte, QuellListenObjekt.Columns(SpalteQuelle).Width * ZeilenErhöhung)
				ZielSpalte += 1
			End If
		Next
		ZielSpalte = 0
		For SpalteQuelle = 0 To QuellListenObjekt.Columns.Count - 1
			Quelle = QuellListenObjekt.Columns.Item(SpalteQuelle)
			If Quelle.Visible Then
				' Row 1 holds the headers and data starts at row 2; hidden columns and rows are
				' skipped, so the target indices stay contiguous.
				Tabelle.SetCellValue(1, ZielSpalte, QuellListenObjekt.Columns(SpalteQuelle).HeaderText)

				Dim ReiheZielzeile As Short = 2
				Dim ReiheQuellzeile As Short
				For ReiheQuellzeile = 0 To QuellListenObjekt.rows.Count - 1
					Quelle = QuellListenObjekt.rows.Item(ReiheQuellzeile)
					If Quelle.Visible Then
						' A cell whose value cannot be turned into text, such as Nothing, gets
						' "???", so the row counter still advances and later rows stay aligned.
						Try
							Tabelle.SetCellValue(ReiheZielzeile, ZielSpalte, QuellListenObjekt.Rows(ReiheQuellzeile).Cells(SpalteQuelle).Value.ToString)
							ReiheZielzeile += 1
						Catch ex As Exception
							Tabelle.SetCellValue(ReiheZielzeile, ZielSpalte, "???")
							ReiheZielzeile += 1
						End Try
					End If
				Next
				ZielSpalte += 1
			End If
		Next
		' Without a title, the title row is removed and the header moves to the top.
		If TabellenÜberschrift = "" Then
			Tabelle.DeleteRows(0, 1)
		Else
			Tabelle.SetCellValue(0, 0, TabellenÜberschrift)
		End If
		' Scales uniformly about the origin by target/width, so the table ends up
		' EinpassungsSkalierungWert wide; width 200 and value 100 give factor 0.5. A value of 1
		' leaves it unscaled.
		If EinpassungsSkalierungWert <> 1 Then
			Tabelle.ScaleEntity(Werte, EinpassungsSkalierungWert / Tabelle.Width)
		End If

		vEndNr = CAD.LetztesElementIndex
		Layer.Tempholen(Nothing, vAnfangsNr, vEndNr)
		' Shifts all new entities up by the table height.
		CAD.MoveDistance(vAnfangsNr, vEndNr, Werte, 0, Tabelle.Height, 0)
		Dim Gewählt As Object = Block.Suchen(TeileNr, TeileMaß)
		' An existing block found for TeileNr/TeileMaß is replaced; otherwise a new one is
		' inserted, using Skalierung in model space and 1 on a layout.
		If CAD.ParameterGet("CTAB").ToString.ToUpper = "MODEL" Then
			If Gewählt IsNot Nothing Then
				Block.Tauschen2d(Nothing, vAnfangsNr, vEndNr, TeileNr, TeileMaß, "", Nothing, Gewählt)
			Else
				Block.Einfügen2d("", Nothing, vAnfangsNr, vEndNr, TeileNr, TeileMaß, -1, Skalierung, False, "", Nothing, Nothing)

			End If

		Else
			If Gewählt IsNot Nothing Then
				Block.Tauschen2d(Nothing, vAnfangsNr, vEndNr, TeileNr, TeileMaß, "", Nothing, Gewählt)
			Else
				Block.Einfügen2d("", Nothing, vAnfangsNr, vEndNr, TeileNr, TeileMaß, -1, 1, False, "", Nothing, Nothing)
			End If

		End If
	End Sub
	''' <summary>
	''' Erstellt einen Tabellenstil für ASK
	''' </summary>
	''' <param name="Typ">
	''' Name des Tabellenstils.
	''' </param>
	''' <param name="SchriftHöhe">
	''' Die Höhe der Schrift
	''' Default=3.5 mm
	''' </param>
	''' <param name="immerÜberschreiben">
	''' genauer Beschreibung für "Überschreiben"
	''' 
	''' Falls True: Löscht den alten Tabellenstil und erstellt einen neuen.
	''' Default=False
	''' </param>
	Public Shared Sub addTableStyle(Typ As String, Optional ByVal SchriftHöhe As Double = 3.5, Optional ByVal immerÜberschreiben As Boolean = False)
		Dim i As Short
		' Decimal separators become underscores, so Typ "PM mechanical" with 3.5 gives "PM
		' mechanical 3_5"; names are compared case-insensitively below.
		Dim styleName As String = Typ & " " & SchriftHöhe.ToString.Replace(".", "_").Replace(",", "_")
		Dim tableStylesDictionary As BricscadDb.AcadDictionary = Definitionen.BCadObj.Application.ActiveDocument.Dictionaries.Item("ACAD_TABLESTYLE")
		Dim tableStyle As BricscadDb.AcadTableStyle
		Dim addStyle As Boolean
		' Overwrite mode removes a matching style and always adds a fresh one; otherwise a style
		' is added only when none matches.
		If immerÜberschreiben = True Then
			addStyle = True
			For i = 0 To (tableStylesDictionary.Count - 1)
				If styleName.ToUpper = tableStylesDictionary.Item(i).Name.ToString.ToUpper Then
					tableStylesDictionary.Remove(tableStylesDictionary.Item(i).Name.ToString)
					Exit For
				End If
			Next
		Else
			addStyle = True
			For i = 0 To (tableStylesDictionary.Count - 1)
				If styleName.ToUpper = tableStylesDictionary.Item(i).Name.ToString.ToUpper Then
					addStyle = False
					Exit For
				End If
			Next
		End If
		If addStyle = True Then
			tableStyle = tableStylesDictionary.AddObject(styleName, "AcDbTableStyle")
			tableStyle.Description = "PM mechanical - Musterfirma"

			CAD.TextStyle_PM()
			' Format the table style
			tableStyle.VertCellMargin = 1.0
			tableStyle.HorzCellMargin = 1.0

			' Title row
			tableStyle.SetTextStyle(BricscadDb.AcRowType.acTitleRow, "PM mechanical")
			tableStyle.SetTextHeight(BricscadDb.AcRowType.acTitleRow, SchriftHöhe)
			tableStyle.SetAlignment(BricscadDb.AcRowType.acTitleRow, BricscadDb.AcCellAlignment.acMiddleLeft)

			' Heading row
			tableStyle.SetTextStyle(BricscadDb.AcRowType.acHeaderRow, "PM mechanical")
			tableStyle.SetTextHeight(BricscadDb.AcRowType.acHeaderRow, SchriftHöhe)
			tableStyle.SetAlignment(BricscadDb.AcRowType.acHeaderRow, BricscadDb.AcCellAlignment.acMiddleLeft)

			' Data rows
			tableStyle.SetTextStyle(BricscadDb.AcRowType.acDataRow, "PM mechanical")
			tableStyle.SetTextHeight(BricscadDb.AcRowType.acDataRow, SchriftHöhe)
			tableStyle.SetAlignment(BricscadDb.AcRowType.acDataRow, BricscadDb.AcCellAlignment.acMiddleLeft)


		End If

		' The style becomes current whether it is new or already existed; a failure is shown only
		' in expert mode.
		Try
			CAD.ParameterSet("CTABLESTYLE", styleName)
		Catch ex As Exception
			If Definitionen.Expert Then MsgBox("Stile nicht vorhanden" & vbCrLf & styleName)
		End Try
	End Sub
End Class
End Namespace
