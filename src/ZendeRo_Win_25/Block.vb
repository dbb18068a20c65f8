' Inserts, swaps and finds block references in a BricsCAD drawing by building AutoLISP text at run
' time and running it through CAD.LispCodeStart. Einfügen and Tauschen pick a path from
' Programm.ProgArtWahl: 0 takes the 2D path, and 1 or 2 take the _BMINSERT component path. When no
' path is given, Erstellen writes the selected entities to a drawing file in the registry Temp
' folder and removes them from the drawing, and the 3D routines delete that file afterwards.
' BlockUndKomponentennamenErstellen supplies a name pair: index 0 is the name with a time suffix,
' and index 1 is the bare name that Suchen matches. The insert loops run while the shared
' LISP_ABBRUCH flag is False, and they set it themselves when only one insertion is wanted.
Imports BricscadApp
Imports BricscadDb
Imports System.IO
Namespace ZendeRo_Win_25
Partial Public Class Block

    ''' <summary>
    ''' Blöcke Einfügen
    ''' </summary>
    Shared Sub Einfügen(
                       Optional Pfad As String = "",
                       Optional AuswahlSatz As AcadSelectionSet = Nothing,
                       Optional Anfang As Integer = -1,
                       Optional Ende As Integer = -1,
                       Optional TeileNr As String = "",
                       Optional TeileMaß As String = "",
                       Optional DrehenKorrektur As Short = -1,
                       Optional Skalierung As Double = 1,
                       Optional MehrfachEinfügen As Boolean = False,
                       Optional Xdata As String = "",
                       Optional ZahnData() As String = Nothing,
                       Optional ZeichData() As String = Nothing,
                       Optional Lokalisieren As Boolean = True)


        ' Any value other than 0, 1 or 2 only shows a message and inserts nothing. Xdata lands in
        ' Einfügen3DH2's DreiDh2Data parameter, and Lokalisieren reaches only the 3D path.
        Select Case Programm.ProgArtWahl

            Case 0 : Einfügen2d(Pfad, AuswahlSatz, Anfang, Ende, TeileNr, TeileMaß, DrehenKorrektur, Skalierung, MehrfachEinfügen, Xdata, ZahnData, ZeichData)
            Case 1, 2 : Einfügen3DH2(Pfad, AuswahlSatz, Anfang, Ende, TeileNr, TeileMaß, DrehenKorrektur, Skalierung, MehrfachEinfügen, Xdata, ZahnData, ZeichData, Lokalisieren)
            Case Else : MsgBox("Fehler ### 434")

        End Select


    End Sub

    ''' <summary>
    ''' Each pass runs an -insert that waits for a picked point, reads the newest entity, writes one
    ''' kind of data to it and, if asked, runs a reference rotation.
    ''' </summary>
    Shared Sub Einfügen2d(
                       Optional Pfad As String = "",
                       Optional AuswahlSatz As AcadSelectionSet = Nothing,
                       Optional Anfang As Integer = -1,
                       Optional Ende As Integer = -1,
                       Optional TeileNr As String = "",
                       Optional TeileMaß As String = "",
                       Optional DrehenKorrektur As Short = -1,
                       Optional Skalierung As Double = 1,
                       Optional MehrfachEinfügen As Boolean = False,
                       Optional Xdata As String = "",
                       Optional ZahnData() As String = Nothing,
                       Optional ZeichData() As String = Nothing)


        Dim PmBlockNamen() As String
        Dim LispCode As String

        ' The same text goes into the LISP call twice, as the X and the Y scale factor.
        Dim Groesse As String = Fu.DoubleInString(Skalierung)

        ' With no path, the selection becomes a temporary block file, and the insert path is the
        ' Temp folder plus the time-stamped name at index 0.
        If Pfad = "" Then
            PmBlockNamen = Erstellen(Pfad, AuswahlSatz, Anfang, Ende, TeileNr, TeileMaß)
            Pfad = Reg.Lesen("Pfad", "Temp") & PmBlockNamen(0)
        Else
            PmBlockNamen = BlockUndKomponentennamenErstellen(TeileNr, TeileMaß)
        End If

        ' The path sits inside a LISP string literal, where a backslash starts an escape, so
        ' C:\Temp\A becomes C:\\Temp\\A.
        Pfad = Pfad.Replace("\", "\\")

        Layer.NullSetzen()

        ' With MehrfachEinfügen False, the flag is set at the end of the first pass, so the body
        ' runs once.
        While LISP_ABBRUCH = False

            ' PAUSE hands the insertion point to the user, and the rotation is fixed at 0. Any
            ' later turn comes from the separate rotate step.
            LispCode = "(defun PM_EIN1()" &
                                "(vl-cmdf""_UCS""""_W"")" &
                                "(princ(strcat""\n""""" & Sp.EG(0) & """))" &
                                "(vl-cmdf""_-insert""""" & Pfad & """""_E""""_FINISH"" PAUSE " & Groesse & " " & Groesse & " 0 )" &
                                "(princ))"
            CAD.LispCodeStart(LispCode, "(PM_EIN1)", True, True, False, False)

            Try
                ' The newest entity is read as item LetztesElementIndex - 1. If this throws, the
                ' empty Catch skips the data writing, and the loop goes on.
                Dim FertigesElement = CAD.Bereich.item(CAD.LetztesElementIndex - 1)
                ' Select Case True runs only the first matching Case. A Nothing element matches
                ' the empty first case and gets no data. If ZeichData and TeileNr are both given,
                ' only the drawing number is written.
                Select Case 0 = 0 'Weise dem Elementwert den Parameter zu
                    Case FertigesElement Is Nothing 'Überprüfe ob es existiert'

                    Case ZeichData Is Nothing = False
                        CAD.ASK_ZeichNrSchreiben(FertigesElement, ZeichData)
                    Case ZahnData Is Nothing = False : CAD.ASK_ZahnradInfoSchreiben(FertigesElement, ZahnData)
                    Case TeileNr = "" = False : CAD.ASK_TeileNrSchreiben(FertigesElement, TeileNr, TeileMaß, 0, 0, 0)
                End Select
            Catch ex As Exception
            End Try

            ' A DrehenKorrektur of -1 means no rotation. The step is also skipped once
            ' LISP_ABBRUCH has been set.
            If DrehenKorrektur <> -1 Then
                If LISP_ABBRUCH = False Then

                    ' The UCS origin moves to the last point and the UCS aligns to the new entity.
                    ' _rotate with _r then takes DrehenKorrektur as the reference angle, and the
                    ' pause takes the new angle. With 90 as reference and 0 entered by the user,
                    ' the part turns by -90 degrees.
                    LispCode = "(defun PM_EIN2()" &
                     "(vl-cmdf""_UCS""""_M""""_non""(getvar""lastpoint""))" &
                     " (vl-cmdf""_UCS""""_E""(entlast))" &
                     " (princ(strcat""\n""""" & Sp.EG(1) & """))" &
                     "(vl-cmdf""_rotate""(entlast)""""""_non""(list 0 0 0)""_r""" & DrehenKorrektur.ToString & " pause ) " &
                        "(princ))"
                    CAD.LispCodeStart(LispCode, "(PM_EIN2)", True, True, True, False)

                End If
            End If

            If MehrfachEinfügen = False Then LISP_ABBRUCH = True

        End While

    End Sub

    ''' <summary>
    ''' This variant inserts the file as a mechanical component through _BMINSERT and may localize
    ''' and rotate it. After the loop, it deletes the temporary file if it created one.
    ''' </summary>
    Shared Sub Einfügen3DH2(
                         Optional Pfad As String = "",
                         Optional AuswahlSatz As AcadSelectionSet = Nothing,
                         Optional Anfang As Integer = -1,
                         Optional Ende As Integer = -1,
                         Optional TeileNr As String = "",
                         Optional TeileMaß As String = "",
                         Optional DrehenKorrektur As Short = -1,
                         Optional Skalierung As Double = 1,
                         Optional MehrfachEinfügen As Boolean = False,
                         Optional DreiDh2Data As String = "",
                         Optional ZahnData() As String = Nothing,
                         Optional ZeichData() As String = Nothing,
                         Optional Lokalisieren As Boolean = True)


        'Pfad		variable.	Pfadangabe. Wenn kein Pfad angegeben wird, wird ein PMBlock temporär erstellt.
        'Groesse	variable.	Der Multiplikator zum Einfügen

        Dim PmBlockNamen() As String
        Dim LispCode As String
        Dim Groesse As String = CStr(StringInDouble(CStr(Skalierung)))
        Dim AuswahlHelfsBlock As Boolean

        ' AuswahlHelfsBlock records that the file was made here, so only such a file is deleted at
        ' the end.
        If Pfad = "" Then
                PmBlockNamen = Erstellen(Pfad, AuswahlSatz, Anfang, Ende, TeileNr, TeileMaß)
                Pfad = Reg.Lesen("Pfad", "Temp") & PmBlockNamen(0)
                AuswahlHelfsBlock = True
        Else
            PmBlockNamen = BlockUndKomponentennamenErstellen(TeileNr, TeileMaß)
            AuswahlHelfsBlock = False
        End If

        ' The doubled copy goes only into the LISP text. Pfad keeps single backslashes for the
        ' File.Exists and File.Delete calls at the end.
        Dim PfadDoppelt As String = Pfad.Replace("\", "\\")

        Layer.NullSetzen()

        While LISP_ABBRUCH = False

            CAD.Prompt(Sp.A(113), True, False)


            ' The queued _BMINSERT string uses \n as Enter. It wraps the path in chr 34 quotes so
            ' spaces survive, answers _N, and gives the bare name at index 1 as the component
            ' name.
            LispCode = "(defun PM_3D_BMINSERT()" &
                       "(Command""_BMMECH"" """" """")" &
                      "(vla-sendcommand(vla-get-activedocument(vlax-get-acad-object))" &
                           "(strcat""_BMINSERT""""\n""(chr 34)""" & PfadDoppelt & """(chr 34)""\n"" " & """_N\n""""" & PmBlockNamen(1) & """""\n""     )))"
            CAD.LispCodeStart(LispCode, "(PM_3D_BMINSERT)", True, False, True, False)

            Try

                ' Unlike the 2D path, separate Ifs write every kind of data that is present, not
                ' just the first one.
                Dim FertigesElement = CAD.Bereich.item(CAD.LetztesElementIndex - 1)
                If Not FertigesElement Is Nothing Then
                    If ZeichData Is Nothing = False Then CAD.ASK_ZeichNrSchreiben(FertigesElement, ZeichData)
                    If ZahnData Is Nothing = False Then CAD.ASK_ZahnradInfoSchreiben(FertigesElement, ZahnData)
                    If TeileNr = "" = False Then CAD.ASK_TeileNrSchreiben(FertigesElement, TeileNr, TeileMaß, 0, 0, 0)
                End If

                ' When the two markers are equal, the loop ends at once, and neither localization
                ' nor rotation runs.
                If LISP_BMINSERT_ANFANG = LISP_BMINSERT_ENDE Then
                    LISP_ABBRUCH = True
                Else

                    If Lokalisieren = True Then
                        LispCode = "(defun PM_3D_Einfuegen()" &
                                       "(command""_bmlocalize""(entlast)"""")" &
                                       ")"
                        CAD.LispCodeStart(LispCode, "(PM_3D_Einfuegen)", False, False, True, False)
                    End If

                End If

                If DrehenKorrektur <> -1 Then
                    If LISP_ABBRUCH = False Then

                        ' This is the same reference rotation as in the 2D path, about the new
                        ' entity's own UCS origin.
                        LispCode = "(defun PM_EIN2()" &
                     "(vl-cmdf""_UCS""""_M""""_non""(getvar""lastpoint""))" &
                     " (vl-cmdf""_UCS""""_E""(entlast))" &
                     " (princ(strcat""\n""""" & Sp.EG(1) & """))" &
                     "(vl-cmdf""_rotate""(entlast)""""""_non""(list 0 0 0)""_r""" & DrehenKorrektur.ToString & " pause ) )"
                        CAD.LispCodeStart(LispCode, "(PM_EIN2)", True, True, True, False)

                    End If
                End If

            Catch ex As Exception
            End Try

            If MehrfachEinfügen = False Then LISP_ABBRUCH = True

        End While

        ' Pfad is the Temp folder plus the time-stamped name here, so appending .dwg names the
        ' file that Erstellen wrote.
        If AuswahlHelfsBlock = True And File.Exists(Pfad & ".dwg") = True Then
            File.Delete(Pfad & ".dwg")
        End If

    End Sub

    ''' <summary>
    ''' Only selection, range, part data, Xdata and ZahnData are passed on. The 3D branch gets an
    ''' empty path, so it always builds a temporary block from the selection.
    ''' </summary>
    Shared Sub Tauschen(Optional AuswahlSatz As AcadSelectionSet = Nothing,
                        Optional Anfang As Integer = -1,
                        Optional Ende As Integer = -1,
                        Optional TeileNr As String = "",
                        Optional TeileMaß As String = "",
                        Optional DrehenKorrektur As Short = -1,
                        Optional Skalierung As Double = 1,
                        Optional MehrfachEinfügen As Boolean = False,
                        Optional Xdata As String = "",
                        Optional ZahnData() As String = Nothing)

        Select Case Programm.ProgArtWahl

            Case 0 : Tauschen2d(AuswahlSatz, Anfang, Ende, TeileNr, TeileMaß, Xdata, ZahnData, Nothing)
            Case 1, 2 : Tauschen3dH2("", AuswahlSatz, Anfang, Ende, TeileNr, TeileMaß, Xdata, ZahnData)
            Case Else : MsgBox("Fehler ### 434")

        End Select

    End Sub

    ''' <summary>
    ''' Each block reference picked by the user is deleted and replaced by the new component. The
    ''' replacement gets the old insertion point, normal and rotation.
    ''' </summary>
    Shared Sub Tauschen3dH2(
                         Optional Pfad As String = "",
                         Optional AuswahlSatz As AcadSelectionSet = Nothing,
                         Optional Anfang As Integer = -1,
                         Optional Ende As Integer = -1,
                         Optional TeileNr As String = "",
                         Optional TeileMaß As String = "",
                         Optional XData As String = "",
                         Optional ZahnData() As String = Nothing)


        'Pfad		variable.	Pfadangabe. Wenn kein Pfad angegeben wird, wird ein PMBlock temporär erstellt.


        Dim PmBlockNamen() As String
        Dim AuswahlHelfsBlock As Boolean

        Dim Position(2) As Double
        Dim PositionText As String

        Dim NormalePosition(2) As Double
        Dim NormalePositionText As String

        Dim Drehwinkel As Double
        Dim LispCode As String
        Dim Selektion As AcadSelectionSet
        Dim Enum1 As Short

        ' With no path, Pfad holds only the Temp folder, and the file name is appended from index
        ' 0 in the LISP text and in the final delete.
        If Pfad = "" Then
            Pfad = Reg.Lesen("Pfad", "Temp")
            PmBlockNamen = Erstellen(Pfad, AuswahlSatz, Anfang, Ende, TeileNr, TeileMaß)
            AuswahlHelfsBlock = True
        Else
            PmBlockNamen = BlockUndKomponentennamenErstellen(TeileNr, TeileMaß)
            ' Blanking index 0 makes Pfad alone the complete file reference in _BMINSERT and in
            ' the delete check.
            PmBlockNamen(0) = ""
            AuswahlHelfsBlock = False
        End If

        Dim PfadKomplettDoppelt As String = Pfad.Replace("\", "\\")

        ' The selection is asked for with "INSERT", and each item is still checked for
        ' AcDbBlockReference below.
        CAD.Prompt("Block-Objekte wählen zum tauschen:", False, False)
        Selektion = CAD.AuswahlsatzFenster("INSERT")

        Layer.NullSetzen()

        With Selektion
            ' The loop walks backward from the last index, since each handled reference is deleted
            ' inside the loop.
            For Enum1 = .Count - 1 To 0 Step -1
                If .Item(Enum1).EntityName = "AcDbBlockReference" Then

                    'Einfügepunkt
                    Position = .Item(Enum1).InsertionPoint
                    ' Rotation comes in radians and is turned into degrees for the _R option.
                    Drehwinkel = BogenmassInGrad(.Item(Enum1).Rotation)
                    PositionText = LispListErstellen(Position(0), Position(1), Position(2), True)

                    'Normale Position
                    NormalePosition = .Item(Enum1).normal
                    ' The second point is the insertion point plus the normal. Position (10,5,0)
                    ' with normal (0,0,1) gives (10,5,1). _UCS _ZA takes these two points as
                    ' origin and Z direction, so inserting at (0 0 0) lands in the old place and
                    ' plane.
                    NormalePositionText = LispListErstellen(
                                                Position(0) + NormalePosition(0),
                                                Position(1) + NormalePosition(1),
                                                Position(2) + NormalePosition(2), True)

                    .Item(Enum1).Delete()

                    ' OSMODE, 3DOSMODE and UCSICON are set to 0 first, so object snaps cannot pull
                    ' the given points. The angle's decimal comma becomes a point for LISP, so
                    ' 45,5 becomes 45.5.
                    LispCode = "(defun PM_3D_Einfuegen()" &
                                    "(setvar""OSMODE""0)" &
                                    "(setvar""3DOSMODE""0)" &
                                    "(setvar""UCSICON""0)" &
                                    "(Command " & """_UCS"" ""_W""" & """_UCS"" ""_ZA"" " & PositionText & " " & NormalePositionText & ") (Command" &
                            """_BMINSERT"" """ & PfadKomplettDoppelt & PmBlockNamen(0) & """" &
                            """_R""" & Drehwinkel.ToString.Replace(",", ".") &
                            """_N"" """ & PmBlockNamen(1) & """ (List 0 0 0)" &
                            ")(command""_bmlocalize""(entlast)""""))"
                    CAD.LispCodeStart(LispCode, "(PM_3D_Einfuegen)", False, False, True, False)

                    Try

                        Dim FertigesElement = CAD.Bereich.item(CAD.LetztesElementIndex - 1)
                        ' Select Case True again writes only one kind of data. Gear data wins over
                        ' the part number, and drawing numbers are not written here.
                        Select Case 0 = 0
                            Case FertigesElement Is Nothing
                            Case ZahnData Is Nothing = False : CAD.ASK_ZahnradInfoSchreiben(FertigesElement, ZahnData)
                            Case TeileNr = "" = False : CAD.ASK_TeileNrSchreiben(FertigesElement, TeileNr, TeileMaß, 0, 0, 0)
                        End Select

                    Catch ex As Exception
                    End Try

                End If
            Next
        End With

        If AuswahlHelfsBlock = True And File.Exists(Pfad & PmBlockNamen(0) & ".dwg") = True Then
            File.Delete(Pfad & PmBlockNamen(0) & ".dwg")
        End If

    End Sub

    ''' <summary>
    ''' The function scans entities 0 to LetztesElementIndex - 1 and returns the first block
    ''' reference whose name starts with the bare name, or Nothing. The bare name has no time
    ''' suffix, so blocks from earlier runs with the same part data also match.
    ''' </summary>
    Shared Function Suchen(Optional TeileNr As String = "",
                           Optional TeileMaß As String = "") As Object

        Dim Anzahl As Integer = CAD.LetztesElementIndex
        Dim Enum1 As Integer

        Dim PmBlockNamen() As String = BlockUndKomponentennamenErstellen(TeileNr, TeileMaß)

        With CAD.Bereich
            For Enum1 = 0 To Anzahl - 1

                If .Item(Enum1).ObjectName = "AcDbBlockReference" Then
                    If .Item(Enum1).Name.ToString().StartsWith(PmBlockNamen(1)) = True Then
                        Return .Item(Enum1)
                    End If
                End If

            Next
        End With

        Return Nothing

    End Function

    ''' <summary>
    ''' This LISP inserts, rotates and explodes a temporary block. It then runs _interfere between
    ''' the first and each further 3DSOLID of all solids in the drawing. If the solid count grows,
    ''' it erases the interference solid, may subtract or unite, and sets z to lg so the loop stops
    ''' after that pair.
    ''' </summary>
    Shared Sub Einfügen3dSolid(
                         Optional AuswahlSatz As AcadSelectionSet = Nothing,
                         Optional Anfang As Integer = -1,
                         Optional Ende As Integer = -1,
                         Optional DrehenKorrektur As Short = -1,
                         Optional Skalierung As Double = 1,
                         Optional MehrfachEinfügen As Boolean = False,
                         Optional EingefügtesElement_Nix0_DifF1_Union2 As Short = 0,
                         Optional TeileNr As String = "",
                         Optional TeileMaß As String = "")

        Dim Groesse As String = Fu.DoubleInString(Skalierung)
        Dim PmBlockNamen() As String = Erstellen("", AuswahlSatz, Anfang, Ende, TeileNr, TeileMaß)
        Dim LispWert As String

        Layer.NullSetzen()

        LispWert = "(defun PM_EIN( / EN1 EN2 As Z LG ASV ASN OSALT)" &
                "(command""_UCS""""_W"")" &
                "(princ(strcat""\n""""" & Sp.EG(0) & """))" &
                "(command""_insert""""" & PmBlockNamen(0) & """""_E""""_FINISH"" PAUSE " & Groesse & " " & Groesse & " 0 )" &
                   "(setq osalt (getvar""OSMODE""))(setvar""OSMODE""0)" &
                "(command""_UCS""""_E""(entlast))" &
                "(command""_UCS""""_M""""_non""(getvar""lastpoint""))" &
                " (princ(strcat""\n""""" & Sp.EG(1) & """))" &
                "(command""_rotate""(entlast)""""""_non""(list 0 0 0)""_r""" & DrehenKorrektur.ToString & " pause ) " &
                "(command""_explode""(entlast))" &
                "(setq As(ssget""X"" '((0 . ""3DSOLID""))))" &
                "(setq lg (sslength as))" &
                "(if (< 1 lg)(progn(setq en1(ssname as 0))" &
                "(setq z 1)" &
                "(setq lg(sslength as))" &
                "(setq lg(- lg 1))" &
                "(while( <= Z lg)" &
                "(setq en2(ssname as z))" &
                "(setq asv(sslength(ssget""X"" '((0 . ""3DSOLID"")))))" &
                "(command ""_interfere"" en1 en2 """" """")" &
                "(setq asn(sslength(ssget""X"" '((0 . ""3DSOLID"")))))" &
                "(if(> asn asv)" &
                "(progn(command""_erase""(entlast)"""")"

        ' Mode 0 only erases the interference solid. Mode 1 subtracts en1 from en2, and mode 2
        ' unites the two.
        Select Case EingefügtesElement_Nix0_DifF1_Union2
            Case 0
            Case 1 : LispWert &= "(command""_subtract""en2""""en1"""")"
            Case 2 : LispWert &= "(command""_union"" en1 en2 """")"
        End Select

        ' These parentheses close the if, progn and while of the solid loop and restore the saved
        ' OSMODE.
        LispWert &= "(setq z lg)))(setq z(+ z 1)))))(setvar""OSMODE""osalt))"

        While LISP_ABBRUCH = False
            CAD.LispCodeStart(LispWert, "(PM_EIN)", True, True, True, False)
            If MehrfachEinfügen = False Then LISP_ABBRUCH = True
        End While

    End Sub

    ''' <summary>
    ''' With no selection given, one is built from Anfang and Ende. The entities are then written as
    ''' a block file to Pfad under the time-stamped name, and the originals are removed. The name
    ''' pair is returned so callers can rebuild the file path.
    ''' </summary>
    Shared Function Erstellen(Pfad As String,
                              AuswahlSatz As AcadSelectionSet,
                              Anfang As Integer,
                              Ende As Integer,
                              TeileNr As String,
                              TeileMaß As String) As String()

        If AuswahlSatz Is Nothing Then
            AuswahlSatz = CAD.AuswahlSatzErstellen(Anfang, Ende)
        End If

        ' Teile die bei mehrfachem Auswahlsatz in Inconsistent sind werden auf geändert. 
        Dim Enum1 As Short
        For Enum1 = 0 To AuswahlSatz.Count - 1
            ' Entities on ZendeRoTemp_01_ layers get the part number written before the block is
            ' made.
            If AuswahlSatz.Item(Enum1).Layer.ToString.StartsWith("ZendeRoTemp_01_") Then
                CAD.ASK_TeileNrSchreiben(AuswahlSatz.Item(Enum1), TeileNr, TeileMaß, 0, 0, 0)
            End If
        Next
        Dim BlockInfo() As String = BlockUndKomponentennamenErstellen(TeileNr, TeileMaß)

        Layer.Tempholen(AuswahlSatz, 0, 0)

        ' Callers join the Temp folder and BlockInfo(0) to find this file, so the name passed here
        ' must stay the one returned.
        CAD.AddWBlock(AuswahlSatz, 0, 0, Pfad, BlockInfo(0), Nothing, True)

        Try
            ' An exception ends the deletion at that entity and is swallowed, so any later
            ' entities stay in the drawing.
            For Enum1 = 0 To AuswahlSatz.Count - 1 : AuswahlSatz.Item(Enum1).Delete() : Next
        Catch ex As Exception
        End Try

        Return BlockInfo

    End Function

    ''' <summary>
    ''' The function looks up TeileNr in the reference list. If found, the label is Bezeichnung1 or
    ''' Bezeichnung2 by Sp.Nr, and the dimension comes from TeileMaß, then from the list, then from
    ''' a fixed text, with the drawing number placed in front. For example, Welle, 20x100 and Z-12
    ''' give "Welle ¦ Z-12 20x100 ¦  ¦" before Fu.NamenFilter. If TeileNr is not found, TeileNr and
    ''' TeileMaß are used as given.
    ''' </summary>
    Shared Function BlockUndKomponentennamenErstellen(TeileNr As String, TeileMaß As String) As String()

        Dim PmBlockName As String
        Dim DateiBlockFormatName As String
        Dim DateiBlockName As String

        Dim RefListe As PosNrSatz = Listen.RefListeProgrammSuchen(TeileNr, False)

        If RefListe.Fehler = False Then

            Select Case Sp.Nr
                Case 0 : DateiBlockFormatName = RefListe.Bezeichnung1
                Case 1 : DateiBlockFormatName = RefListe.Bezeichnung2
                Case Else : DateiBlockFormatName = "ohne Bezeichnung"
            End Select

            If TeileMaß <> "" Then
                DateiBlockName = TeileMaß
            ElseIf RefListe.TeileMaß <> "" Then
                DateiBlockName = RefListe.TeileMaß
            Else : DateiBlockName = "ohne TeileNr"
            End If

            If RefListe.ZeichnungNr <> "" Then DateiBlockName = RefListe.ZeichnungNr & " " & DateiBlockName

        Else
            DateiBlockFormatName = TeileNr
            DateiBlockName = TeileMaß
        End If

        PmBlockName = Fu.NamenFilter(DateiBlockFormatName & " ¦ " & DateiBlockName & " ¦  ¦")

        ' Ticks count 100 ns steps, so dividing by 10,000,000 gives seconds. For example,
        ' 1,234,567,890 ticks is 123 seconds, which is hex 7B. Names made within the same second
        ' therefore repeat.
        Return {PmBlockName & Hex(Fix(Date.Now.Ticks / 10000000)), PmBlockName}

    End Function

End Class
End Namespace
