' Wraps BricsCAD COM calls on the active document: angular and arc dimensions built from rows of a
' point array, saving and switching the user coordinate system, writing selections to drawing
' files and reinserting them, finding block definitions, reading and writing block attributes,
' inserting blocks and prompting for points. Most routines catch every exception, report through
' FehlerMeldung (often only when Expert is set) and return Nothing or False. The UCS routines
' share named entries: BksSichernWsetzen saves the current UCS as "AskBuSAlt" and switches to
' world axes, and BksSetzen restores it, in that order, as AddWBlock does. Option Strict Off
' permits the late-bound calls on Object results, such as TextOverride and getAttributes.
Option Strict Off
Option Explicit On
Imports BricscadApp
Imports BricscadDb
Namespace ZendeRo_Win_25
Partial Class CAD


    ''' <summary>
    ''' P is a two-dimensional array whose rows hold x, y, z; aP and eP index the two arm points and
    ''' mP the vertex. A non-empty Text replaces the measured value shown on the dimension.
    ''' </summary>
    Public Shared Function AddDimAngular(ByVal P As Array, ByVal aP As Short, ByVal mP As Short, ByVal eP As Short, ByVal abstText As Single, Optional ByVal Text As String = "") As Object
        Dim asW As Double
        Dim alpha As Double
        Dim beta As Double
        Dim LinienInfo(2) As Double
        Dim aP1(2) As Double
        Dim mP1(2) As Double
        Dim eP1(2) As Double

        Try
            aP1(0) = P.GetValue(aP, 0)
            aP1(1) = P.GetValue(aP, 1)
            aP1(2) = P.GetValue(aP, 2)
            eP1(0) = P.GetValue(eP, 0)
            eP1(1) = P.GetValue(eP, 1)
            eP1(2) = P.GetValue(eP, 2)
            mP1(0) = P.GetValue(mP, 0)
            mP1(1) = P.GetValue(mP, 1)
            mP1(2) = P.GetValue(mP, 2)
            '----Winkel der Linie ermittelt 
            alpha = BCadObj.ActiveDocument.Utility.AngleFromXAxis(mP1, aP1)
            beta = BCadObj.ActiveDocument.Utility.AngleFromXAxis(mP1, eP1)
            ' Both branches yield the midpoint angle (alpha + beta) / 2, the bisector of the two
            ' arm directions; for example alpha 0.2 and beta 1.0 give (1.0 - 0.2) / 2 + 0.2 = 0.6
            ' radians.
            If beta > alpha Then
                asW = (beta - alpha) / 2 + (alpha)
            Else
                asW = (alpha - beta) / 2 + (beta)
            End If
            Dim abst As Double = Distance(P, aP, eP)
            LinienInfo = Polar(P, mP, asW, abst)    'Ecke der Linie 
            ' The arc location is the point abstText away from the vertex along the bisector, so
            ' the dimension arc is drawn between the two arms at that radius.
            LinienInfo = BCadObj.ActiveDocument.Utility.PolarPoint(mP1, asW, abstText)                  'wo soll die Bemaßung angesetzt werden
            AddDimAngular = Bereich.AddDimAngular(mP1, aP1, eP1, LinienInfo)
            If Text <> "" Then
                AddDimAngular.TextOverride = Text
            End If
            Return AddDimAngular
        Catch excep As Exception
            Call FehlerMeldung("CAD.AddDimAngular")
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' cP indexes the centre row, sP the start row and eP the end row of P; the arc radius is taken
    ''' as the centre-to-start distance.
    ''' </summary>
    Public Shared Function AddDimArc(ByVal P As Array, ByVal cP As Short, ByVal sP As Short, ByVal eP As Short, ByVal abstText As Single, ByVal Text As String) As Object
        Dim asW As Double
        Dim LinienInfo(2) As Double
        Dim cP1(2) As Double
        Dim sP1(2) As Double
        Dim eP1(2) As Double
        Try
            cP1(0) = P.GetValue(cP, 0) 'CenterPoint
            cP1(1) = P.GetValue(cP, 1)
            cP1(2) = P.GetValue(cP, 2)
            sP1(0) = P.GetValue(sP, 0) 'StartPoint
            sP1(1) = P.GetValue(sP, 1)
            sP1(2) = P.GetValue(sP, 2)
            eP1(0) = P.GetValue(eP, 0) 'Endpunkt ToComing Point
            eP1(1) = P.GetValue(eP, 1)
            eP1(2) = P.GetValue(eP, 2)
            Dim Abstand As Double = Distance(P, cP, sP)
            ' Adding 0.01 radians turns the text direction slightly counterclockwise past the end
            ' point's direction from the centre.
            asW = BCadObj.ActiveDocument.Utility.AngleFromXAxis(cP1, eP1) + 0.01
            ' The location lies at radius plus abstText from the centre; a radius of 5 and
            ' abstText 1.5 put it 6.5 away.
            LinienInfo = BCadObj.ActiveDocument.Utility.PolarPoint(cP1, asW, Abstand + abstText)                'wo soll die Bemaßung angesetzt werden

            AddDimArc = Bereich.AddDimArc(cP1, sP1, eP1, LinienInfo)
            If Text <> "" Then
                AddDimArc.TextOverride = Text
            End If

            Return AddDimArc
        Catch excep As Exception

            ' Unlike AddDimAngular, failures here are only reported when Expert is set.
            If Expert Then Call FehlerMeldung("CAD.AddDimArc")
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Copies the current UCS, read from the UCSORG, UCSXDIR and UCSYDIR system variables, into the
    ''' named UCS "AskBuSAlt", then activates "AskBuSWelt", which is created with world origin and
    ''' axes. BksSetzen depends on this having run, because it restores from "AskBuSAlt".
    ''' </summary>
    Public Shared Sub BksSichernWsetzen()
        Try

            Dim Doc As AcadDocument
            Doc = BCadObj.ActiveDocument
            Dim ZeroPoint3D(2) As Double
            ZeroPoint3D(0) = 0 : ZeroPoint3D(1) = 0 : ZeroPoint3D(2) = 0
            Dim XVektor3D(2) As Double
            XVektor3D(0) = 1 : XVektor3D(1) = 0 : XVektor3D(2) = 0
            Dim YVektor3D(2) As Double
            YVektor3D(0) = 0 : YVektor3D(1) = 1 : YVektor3D(2) = 0
            Dim UCSOrg As BricscadDb.AcadUCS
            UCSOrg = Nothing
            ' Item throws when no UCS of that name exists; the catch then creates it with world
            ' axes, and the next lines overwrite it on every call.
            Try
                UCSOrg = Doc.UserCoordinateSystems.Item("AskBuSAlt")
            Catch
                UCSOrg = Doc.UserCoordinateSystems.Add(ZeroPoint3D, XVektor3D, YVektor3D, "AskBuSAlt")
            End Try
            UCSOrg.Origin = Doc.GetVariable("UCSORG")
            UCSOrg.XVector = Doc.GetVariable("UCSXDIR")
            UCSOrg.YVector = Doc.GetVariable("UCSYDIR")
            Dim UCSWorld As BricscadDb.AcadUCS
            UCSWorld = Nothing
            Try
                UCSWorld = Doc.UserCoordinateSystems.Item("AskBuSWelt")
            Catch
                ' An existing "AskBuSWelt" is reused without resetting its origin or axes.
                UCSWorld = Doc.UserCoordinateSystems.Add(ZeroPoint3D, XVektor3D, YVektor3D, "AskBuSWelt")
            End Try
            Doc.ActiveUCS = UCSWorld

            Doc = Nothing
        Catch excError As Exception
            If Expert Then Call FehlerMeldung("CAD_BksSichernWsetzen")
        End Try
    End Sub
    ''' <summary>
    ''' Activates a world-aligned UCS under a separate name without saving the current one, so
    ''' BksSetzen cannot return to a state saved here.
    ''' </summary>
    Public Shared Sub BksWeltSetzen()
        Dim Doc As AcadDocument
        Dim ZeroPoint3D(2) As Double
        Dim XVektor3D(2) As Double
        Dim YVektor3D(2) As Double
        Dim UCSKarte As BricscadDb.AcadUCS = Nothing
        Try
            Doc = BCadObj.ActiveDocument
            ZeroPoint3D(0) = 0 : ZeroPoint3D(1) = 0 : ZeroPoint3D(2) = 0
            XVektor3D(0) = 1 : XVektor3D(1) = 0 : XVektor3D(2) = 0
            YVektor3D(0) = 0 : YVektor3D(1) = 1 : YVektor3D(2) = 0
            Try
                UCSKarte = Doc.UserCoordinateSystems.Item("AskBksWeltsetzen")
            Catch
                UCSKarte = Doc.UserCoordinateSystems.Add(ZeroPoint3D, XVektor3D, YVektor3D, "AskBksWeltsetzen")
            End Try
            Doc.ActiveUCS = UCSKarte
            Doc = Nothing
        Catch excError As Exception
            If Expert Then Call FehlerMeldung("CAD_BksWeltsetzen")
        End Try
    End Sub

    Public Shared Sub BksSetzen()
        Try
            ' If "AskBuSAlt" was never created, Item throws and only the error path runs, leaving
            ' the active UCS unchanged.
            BCadObj.ActiveDocument.ActiveUCS = BCadObj.ActiveDocument.UserCoordinateSystems.Item("AskBuSAlt")
        Catch ex As Exception
            If Expert Then Call FehlerMeldung("CAD.BksSetzen")
        End Try
    End Sub

    ''' <summary>
    ''' Without Auswahlsatz, a selection is built from the range Anfang to Ende. With no WBlockPfad,
    ''' the selection is written to Dateinamen.dwg in the temp folder read from the registry, the
    ''' originals are deleted, the file is reinserted as one block reference at ep (the origin when
    ''' ep is omitted, since ReDim fills zeros), and the Bereich entity at LetztesElementIndex() - 1
    ''' is deleted. With a path, the selection is only written out. Returns False on any error.
    ''' </summary>
    Public Shared Function AddWBlock(Optional ByVal Auswahlsatz As AcadSelectionSet = Nothing, Optional ByVal Anfang As Integer = 0, Optional ByVal Ende As Integer = 0, Optional ByVal WBlockPfad As String = "", Optional ByVal Dateinamen As String = "", Optional ByVal ep() As Double = Nothing, Optional ByVal LayerNullEinfügen As Boolean = True) As Boolean
        Dim FKl As AcadEntity
        Try
            If Auswahlsatz Is Nothing Then Auswahlsatz = AuswahlSatzErstellen(Anfang, Ende)
            Dim Ele() As AcadEntity
            Dim ei As Short
            Dim Datpfad As String
            Dim Doc As AcadDocument = BCadObj.ActiveDocument
            'Selktion erstellt

            If WBlockPfad = "" Then
                '   Als Temp Blockspeicherm 
                If ep Is Nothing Then
                    ReDim ep(2)
                End If
                WBlockPfad = Reg.Lesen("Pfad", "temp")
                ReDim Ele(Auswahlsatz.Count - 1)
                For ei = 0 To Auswahlsatz.Count - 1
                    Ele(ei) = Auswahlsatz.Item(ei)
                Next
                Datpfad = WBlockPfad & Dateinamen & ".dwg"
                ' A leftover file from an earlier call with the same name is removed before
                ' writing.
                If System.IO.File.Exists(Datpfad) Then
                    System.IO.File.Delete(Datpfad)
                End If
                Doc.Wblock(Datpfad, Auswahlsatz)
                ' Deletion runs after Wblock, so the file already holds the entities when they
                ' leave the drawing.
                For ei = 0 To Auswahlsatz.Count - 1
                    Auswahlsatz.Item(ei).Delete()
                Next
                If LayerNullEinfügen Then
                    Layer.NullSetzen()
                End If
                AddInsert(WBlockPfad & Dateinamen & ".dwg", ep, 1, 1, 1, 0)
                FKl = Bereich.Item(LetztesElementIndex() - 1)
                FKl.Delete()
            Else        '  Ein Block in einem Pfad zum Nachladen unter entsprechenden Dateinamen speichern
                If ep Is Nothing Then
                    Doc.Wblock(WBlockPfad & Dateinamen & ".dwg", Auswahlsatz)
                Else
                    ' With ep, the selection is moved from ep to the origin so that ep becomes the
                    ' base point of the written file, then moved back; for ep (10, 5, 0) the
                    ' entities shift by (-10, -5, 0) and return. The world UCS is active during
                    ' the moves and restored afterwards.
                    BksSichernWsetzen()
                    Dim epn(2) As Double
                    Call Move(Auswahlsatz, ep, epn)
                    Doc.Wblock(WBlockPfad & Dateinamen & ".dwg", Auswahlsatz)
                    Call Move(Auswahlsatz, epn, ep)
                    BksSetzen()
                End If
            End If
            Doc = Nothing
            Return True
        Catch excep As Exception
            If Expert Then Call FehlerMeldung("CAD.AddWBlock")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Linear scan of the Blocks collection that returns the first block definition whose name
    ''' equals SuchBlockNamen, or only starts with it when NurStartString is set; the comparison is
    ''' case-sensitive. Returns Nothing when none matches or on error.
    ''' </summary>
    Public Shared Function SearchBlockRef(ByVal SuchBlockNamen As String, Optional ByVal NurStartString As Boolean = False) As Object
        Dim i As Integer
        SearchBlockRef = Nothing
        Try
            '---------------
            If NurStartString Then
                For i = 0 To BCadObj.ActiveDocument.Blocks.Count - 1
                    If BCadObj.ActiveDocument.Blocks.Item(i).Name.StartsWith(SuchBlockNamen) = True Then
                        SearchBlockRef = BCadObj.ActiveDocument.Blocks.Item(i)
                        SearchBlockRef = BCadObj.ActiveDocument.Blocks.Item(i)
                        Exit For
                    End If
                Next
            Else
                For i = 0 To BCadObj.ActiveDocument.Blocks.Count - 1
                    If BCadObj.ActiveDocument.Blocks.Item(i).Name = SuchBlockNamen Then
                        SearchBlockRef = BCadObj.ActiveDocument.Blocks.Item(i)
                        SearchBlockRef = BCadObj.ActiveDocument.Blocks.Item(i)
                        Exit For
                    End If
                Next
            End If
        Catch excax As Exception
            If Expert Then Call FehlerMeldung("SearchBlockRef")
            SearchBlockRef = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Reads the attributes of a block reference into a LiAtt. Anzahl holds the upper bound, not
    ''' the count: three attributes give Anzahl 2 and La(0 To 2). On error Anzahl is reset to 0.
    ''' </summary>
    Public Shared Function GetAttributes(ByVal blockObj As Object) As LiAtt
        GetAttributes = New LiAtt
        Dim block As Object
        Dim blockRef As Object
        Dim Liste As System.Array

        Try
            blockRef = SearchBlockRef(blockObj.Name)
            If Not (blockObj Is Nothing) Or Not (blockRef Is Nothing) Then
                Liste = blockObj.getAttributes

                GetAttributes.Anzahl = CShort(UBound(Liste))
                ReDim GetAttributes.La(GetAttributes.Anzahl)
                For block = LBound(Liste) To UBound(Liste)
                    GetAttributes.La(block).We = Liste(block).TextString
                    GetAttributes.La(block).BE = Liste(block).TagString
                    GetAttributes.La(block).SK = Liste(block).ScaleFactor
                    ' The prompt is read from the entity at the same index in the block
                    ' definition; if that fails, the tag is used as the prompt.
                    Try
                        GetAttributes.La(block).AF = blockRef(block).PromptString
                    Catch excep As Exception
                        GetAttributes.La(block).AF = GetAttributes.La(block).BE
                    End Try
                Next
            End If
        Catch excError As Exception
            GetAttributes.Anzahl = 0
            If Expert Then Call FehlerMeldung("CAD.GetAttributes")
        End Try
    End Function

    ''' <summary>
    ''' Sets ZK_INFO attributes to the drawing's path and name when the registry flag allows,
    ''' otherwise to an empty string. Every attribute whose tag matches an AttListe entry gets that
    ''' entry's text and scale, and the value is mirrored into the drawing's custom summary
    ''' properties under the tag. AttListe is scanned 0 To Anzahl inclusive, matching GetAttributes'
    ''' upper-bound convention.
    ''' </summary>
    Public Shared Sub SetAttributesAndAcadSummaryInfo(ByVal blockObj As Object, ByVal AttListe As LiAtt)
        Dim ei As Short
        Dim j As Short
        Dim BEbl As String
        Dim Eigen As String
        Dim Buchs As String
        Dim sK As Double
        Try
            Dim AttArray As Object = blockObj.getAttributes
            Dim AcadSummary As AcadSummaryInfo = BCadObj.ActiveDocument.SummaryInfo
            For ei = 0 To AttArray.length - 1
                BEbl = AttArray(ei).TagString
                If BEbl = "ZK_INFO" Then
                    If Reg.Lesen("V_DE", "DwgPfadAnzeigen") Then
                        Eigen = BCadObj.ActiveDocument.Path & BCadObj.ActiveDocument.Name
                    Else
                        Eigen = ""
                    End If
                    AttArray(ei).TextString = Eigen
                End If
                ' A ZK_INFO entry in AttListe would overwrite the path just set, because this loop
                ' runs afterwards; the first matching entry wins.
                For j = 0 To AttListe.Anzahl
                    If BEbl = AttListe.La(j).BE Then
                        Buchs = AttListe.La(j).We
                        sK = AttListe.La(j).SK
                        AttArray(ei).TextString = Buchs
                        AttArray(ei).ScaleFactor = sK
                        ' Any error from removing the key is ignored, so a missing key does not
                        ' stop the write below.
                        Try
                            AcadSummary.RemoveCustomByKey(BEbl)
                        Catch
                        End Try
                        AcadSummary.SetCustomByKey(BEbl, Buchs)

                        Exit For
                    End If
                Next
            Next
        Catch excError As Exception
            If Expert Then Call FehlerMeldung("CAD.SetAttributesAndAcadSummaryInfo")
        End Try
    End Sub

    ''' <summary>
    ''' Accepts the insertion point either as the first row of a two-dimensional array or as a
    ''' one-dimensional array of three values; if both reads fail, eP1 stays (0, 0, 0) and the block
    ''' is inserted at the origin. xF, yF, zF are scale factors and Dr the rotation in radians.
    ''' BlockNamen may also be a .dwg path, as AddWBlock passes. Returns Nothing on failure without
    ''' any message.
    ''' </summary>
    Public Shared Function AddInsert(ByVal BlockNamen As String, ByVal eP As Object, ByVal xF As Double, ByVal yF As Double, ByVal zF As Double, ByVal Dr As Double) As Object
        Dim eP1(2) As Double
        Try
            Try
                eP1(0) = eP(0, 0)
                eP1(1) = eP(0, 1)
                eP1(2) = eP(0, 2)
            Catch excep As Exception
                Try
                    eP1(0) = eP(0)
                    eP1(1) = eP(1)
                    eP1(2) = eP(2)
                Catch excepp As Exception

                End Try
            End Try
            AddInsert = Bereich.InsertBlock(eP1, BlockNamen, xF, yF, zF, Dr)
        Catch excError As Exception
            AddInsert = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Prompts the user for a point; a given PunktVorher serves as the base point for the prompt.
    ''' Any exception, including a cancelled prompt, gives Nothing.
    ''' </summary>
    Public Shared Function GetPoint(ByVal PunktVorher As Object, ByVal Msg As String) As Object
        VorderGrund()
        If PunktVorher Is Nothing Then
            Try
                GetPoint = BCadObj.ActiveDocument.Utility.GetPoint(, Msg)
            Catch excep As Exception
                GetPoint = Nothing
            End Try
        Else
            Try
                GetPoint = BCadObj.ActiveDocument.Utility.GetPoint(PunktVorher, Msg)
            Catch excep As Exception
                GetPoint = Nothing
            End Try
        End If
    End Function
End Class
End Namespace
