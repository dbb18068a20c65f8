' Stand-in for BricsCAD: a drawing (spaces, tables, system variables, Wblock, SendCommand) and the
' list of open drawings.
Imports System.IO
Imports System.Runtime.InteropServices
Imports BricscadApp
Imports BricscadDb

Namespace BricscadStandIn

    Public Class Dokument
        Implements AcadDocument

        Friend mName As String
        Friend mPfad As String
        Friend ReadOnly mBlöcke As New Blöcke
        Friend ReadOnly mModell As Raum
        Friend ReadOnly mPapier As Raum
        Friend ReadOnly mEbenen As New Ebenen
        Friend ReadOnly mLinientypen As New Linientypen
        Friend ReadOnly mTextstile As New Textstile
        Friend ReadOnly mBemStile As New Bemaßungsstile
        Friend ReadOnly mBks As New BksListe
        Friend ReadOnly mGruppen As New Gruppen
        Friend ReadOnly mWörterbücher As New Wörterbücher
        Friend ReadOnly mLayouts As New Layouts
        Friend ReadOnly mAuswahlsätze As New Auswahlsätze
        Friend ReadOnly mInfo As New Zusammenfassung
        Friend ReadOnly mHilfe As Hilfsmittel
        Friend ReadOnly Variablen As Systemvariablen
        Friend ReadOnly KS As New Koordinatensystem
        Friend mAktiveEbene As Ebene
        Friend mAktiverTextstil As Textstil
        Friend mAktiverBemStil As Bemaßungsstil
        Friend mRaum As AcActiveSpace = AcActiveSpace.acModelSpace
        Friend mMSpace As Boolean

        Friend Sub New(Name As String, Pfad As String)
            mName = Name : mPfad = Pfad
            mModell = mBlöcke.Hinzu(New Raum("*Model_Space"))
            mPapier = mBlöcke.Hinzu(New Raum("*Paper_Space"))
            mAktiveEbene = mEbenen.Hinzu(New Ebene("0"))
            For Each n In {"ByBlock", "ByLayer", "Continuous"}
                mLinientypen.Hinzu(New Linientyp(n))
            Next
            mAktiverTextstil = mTextstile.Hinzu(New Textstil("Standard"))
            mAktiverBemStil = mBemStile.Hinzu(New Bemaßungsstil("Standard"))
            Dim ts = mWörterbücher.Hinzu(New Wörterbuch("ACAD_TABLESTYLE"))
            ts.Einträge.Hinzu(New Tabellenstil("Standard"))
            mLayouts.Hinzu(New Layout("Model"))
            mLayouts.Hinzu(New Layout("Layout1"))
            mHilfe = New Hilfsmittel(Me)
            Variablen = New Systemvariablen(Me)
        End Sub

        ''' <summary>The space new entities go into, following ActiveSpace.</summary>
        Friend ReadOnly Property AktuellerRaum As Raum
            Get
                Return If(mRaum = AcActiveSpace.acModelSpace, mModell, mPapier)
            End Get
        End Property

        Public ReadOnly Property ModelSpace As AcadModelSpace Implements IAcadDocument.ModelSpace
            Get
                Return mModell
            End Get
        End Property

        Public ReadOnly Property PaperSpace As AcadPaperSpace Implements IAcadDocument.PaperSpace
            Get
                Return mPapier
            End Get
        End Property

        Public ReadOnly Property Blocks As AcadBlocks Implements IAcadDocument.Blocks
            Get
                Return mBlöcke
            End Get
        End Property

        Public ReadOnly Property Groups As AcadGroups Implements IAcadDocument.Groups
            Get
                Return mGruppen
            End Get
        End Property

        Public ReadOnly Property DimStyles As AcadDimStyles Implements IAcadDocument.DimStyles
            Get
                Return mBemStile
            End Get
        End Property

        Public ReadOnly Property Layers As AcadLayers Implements IAcadDocument.Layers
            Get
                Return mEbenen
            End Get
        End Property

        Public ReadOnly Property Linetypes As AcadLineTypes Implements IAcadDocument.Linetypes
            Get
                Return mLinientypen
            End Get
        End Property

        Public ReadOnly Property Dictionaries As AcadDictionaries Implements IAcadDocument.Dictionaries
            Get
                Return mWörterbücher
            End Get
        End Property

        Public ReadOnly Property TextStyles As AcadTextStyles Implements IAcadDocument.TextStyles
            Get
                Return mTextstile
            End Get
        End Property

        Public ReadOnly Property UserCoordinateSystems As AcadUCSs Implements IAcadDocument.UserCoordinateSystems
            Get
                Return mBks
            End Get
        End Property

        Public ReadOnly Property Layouts As AcadLayouts Implements IAcadDocument.Layouts
            Get
                Return mLayouts
            End Get
        End Property

        Public ReadOnly Property SummaryInfo As AcadSummaryInfo Implements IAcadDocument.SummaryInfo
            Get
                Return mInfo
            End Get
        End Property

        Public Property ActiveLayer As AcadLayer Implements IAcadDocument.ActiveLayer
            Get
                Return mAktiveEbene
            End Get
            Set(value As AcadLayer)
                mAktiveEbene = CType(value, Ebene)
            End Set
        End Property

        Public Property ActiveDimStyle As AcadDimStyle Implements IAcadDocument.ActiveDimStyle
            Get
                Return mAktiverBemStil
            End Get
            Set(value As AcadDimStyle)
                mAktiverBemStil = CType(value, Bemaßungsstil)
            End Set
        End Property

        Public Property ActiveTextStyle As AcadTextStyle Implements IAcadDocument.ActiveTextStyle
            Get
                Return mAktiverTextstil
            End Get
            Set(value As AcadTextStyle)
                mAktiverTextstil = CType(value, Textstil)
            End Set
        End Property

        ''' <summary>Setting a named UCS makes its origin and axes current.</summary>
        Public Property ActiveUCS As AcadUCS Implements IAcadDocument.ActiveUCS
            Get
                Dim u As New Bks("*ACTIVE*")
                u.KS.Setzen(KS.Ursprung, KS.X, KS.Y)
                Return u
            End Get
            Set(value As AcadUCS)
                Dim u = CType(value, Bks)
                KS.Setzen(u.KS.Ursprung, u.KS.X, u.KS.Y)
            End Set
        End Property

        Public Property ActiveViewport As AcadViewport Implements IAcadDocument.ActiveViewport
            Get
                ' Reading and setting ActiveViewport both raise an error in this stub. BricsCAD
                ' returns and sets the active model space viewport.
                Throw Fehler.Fehlt("ActiveViewport")
            End Get
            Set(value As AcadViewport)
                Throw Fehler.Fehlt("ActiveViewport")
            End Set
        End Property

        Public Property ActiveSpace As AcActiveSpace Implements IAcadDocument.ActiveSpace
            Get
                Return mRaum
            End Get
            Set(value As AcActiveSpace)
                If value <> AcActiveSpace.acModelSpace AndAlso value <> AcActiveSpace.acPaperSpace Then Throw Fehler.Ungültig("ActiveSpace")
                mRaum = value
            End Set
        End Property

        Public Property ActiveLayout As AcadLayout Implements IAcadDocument.ActiveLayout
            Get
                ' Only two layouts are told apart. Paper space always answers the second layout.
                ' The setter below maps every layout not named "Model" to paper space, and does
                ' not make that layout current as BricsCAD does.
                Return mLayouts.Liste(If(mRaum = AcActiveSpace.acModelSpace, 0, 1))
            End Get
            Set(value As AcadLayout)
                mRaum = If(CType(value, Layout).mName = "Model", AcActiveSpace.acModelSpace, AcActiveSpace.acPaperSpace)
            End Set
        End Property

        Public ReadOnly Property SelectionSets As AcadSelectionSets Implements IAcadDocument.SelectionSets
            Get
                Return mAuswahlsätze
            End Get
        End Property

        Public ReadOnly Property FullName As String Implements IAcadDocument.FullName
            Get
                Return mPfad & mName
            End Get
        End Property

        Public ReadOnly Property Name As String Implements IAcadDocument.Name
            Get
                Return mName
            End Get
        End Property

        Public ReadOnly Property Path As String Implements IAcadDocument.Path
            Get
                Return mPfad
            End Get
        End Property

        Public ReadOnly Property Saved As Boolean Implements IAcadDocument.Saved
            Get
                ' Always False in this stub. BricsCAD answers False only while the drawing has
                ' unsaved changes, and True otherwise.
                Return False
            End Get
        End Property

        Public Property MSpace As Boolean Implements IAcadDocument.MSpace
            Get
                Return mMSpace
            End Get
            Set(value As Boolean)
                mMSpace = value
            End Set
        End Property

        Public ReadOnly Property Utility As AcadUtility Implements IAcadDocument.Utility
            Get
                Return mHilfe
            End Get
        End Property

        Public ReadOnly Property WindowTitle As String Implements IAcadDocument.WindowTitle
            Get
                Return mName
            End Get
        End Property

        ''' <summary>Writes the drawing as the stand-in's text dump to the file.</summary>
        Public Sub SaveAs(FullFileName As String, <[Optional]> SaveAsType As Object, <[Optional]> vSecurityParams As Object) Implements IAcadDocument.SaveAs
            ' SaveAsType and vSecurityParams are ignored in this stub. BricsCAD uses SaveAsType to
            ' choose the file format.
            Sitzung.Notieren("SaveAs " & FullFileName)
            File.WriteAllText(FullFileName, Sitzung.DumpText(Me))
            Dim trenner = FullFileName.LastIndexOfAny({"\"c, "/"c})
            mName = FullFileName.Substring(trenner + 1)
            mPfad = FullFileName.Substring(0, trenner + 1)
        End Sub

        ''' <summary>Writes the file and keeps copies of the selected entities under its path for InsertBlock.</summary>
        Public Sub Wblock(FileName As String, SelectionSet As AcadSelectionSet) Implements IAcadDocument.Wblock
            Dim satz = CType(SelectionSet, Auswahlsatz)
            Dim kopien = satz.Elemente.Where(Function(e) Not e.mGelöscht).Select(Function(e) e.Duplikat()).ToList()
            Sitzung.WblockSpeichern(FileName, kopien)
            Sitzung.Notieren("Wblock " & FileName & " (" & kopien.Count & " entities)")
        End Sub

        Public Function GetVariable(Name As String) As Object Implements IAcadDocument.GetVariable
            Return Variablen.Lesen(Name)
        End Function

        Public Sub SetVariable(Name As String, Value As Object) Implements IAcadDocument.SetVariable
            Variablen.Schreiben(Name, Value)
        End Sub

        ''' <summary>
        ''' Empty body here. BricsCAD regenerates the drawing display.
        ''' </summary>
        Public Sub Regen(WhichViewports As AcRegenType) Implements IAcadDocument.Regen
        End Sub

        Public Sub Activate() Implements IAcadDocument.Activate
            Sitzung.Dokumente.Aktivieren(Me)
        End Sub

        Public Sub Close(<[Optional]> SaveChanges As Object, <[Optional]> FileName As Object) Implements IAcadDocument.Close
            Dim speichern = Not (SaveChanges Is Nothing OrElse TypeOf SaveChanges Is Reflection.Missing) AndAlso CBool(SaveChanges)
            ' If SaveChanges is true but FileName is not a string, nothing is written here.
            ' BricsCAD saves the drawing under its current name in that case.
            If speichern AndAlso TypeOf FileName Is String Then SaveAs(CStr(FileName), Nothing, Nothing)
            Sitzung.Notieren("Close " & mName)
            Sitzung.Dokumente.Schließen(Me)
        End Sub

        Public Sub SendCommand(Command As String) Implements IAcadDocument.SendCommand
            Befehle.Senden(Me, Command)
        End Sub

        Public Sub StartUndoMark() Implements IAcadDocument.StartUndoMark
            Sitzung.Notieren("StartUndoMark")
            MarkeSetzen(True)
        End Sub

        Public Sub EndUndoMark() Implements IAcadDocument.EndUndoMark
            Sitzung.Notieren("EndUndoMark")
            GruppeSchließen()
        End Sub

        ''' <summary>A block of the drawing by name, or one made from a drawing file path (Wblock store first).</summary>
        Friend Function BlockBeschaffen(Name As String) As Raum
            If Name Is Nothing Then Throw Fehler.Ungültig("block name")
            Dim istPfad = Name.Contains("\") OrElse Name.Contains("/") OrElse Name.EndsWith(".dwg", StringComparison.OrdinalIgnoreCase)
            If Not istPfad Then
                Dim b = mBlöcke.Suchen(Name)
                If b Is Nothing OrElse b Is mModell OrElse b Is mPapier Then Throw Fehler.NichtGefunden(Name)
                Return b
            End If
            Dim kurz = Name.Substring(Name.LastIndexOfAny({"\"c, "/"c}) + 1)
            If kurz.EndsWith(".dwg", StringComparison.OrdinalIgnoreCase) Then kurz = kurz.Substring(0, kurz.Length - 4)
            Dim vorhanden = mBlöcke.Suchen(kurz)
            If vorhanden IsNot Nothing Then Return vorhanden
            Dim inhalt = Sitzung.WblockLesen(Name)
            If inhalt Is Nothing Then
                If Not File.Exists(Name) AndAlso Not File.Exists(Name & ".dwg") Then Throw Fehler.NichtGefunden(Name)
                inhalt = New List(Of Element)
            End If
            Dim neu = mBlöcke.Hinzu(New Raum(kurz))
            For Each e In inhalt
                neu.Anhängen(e.Duplikat())
            Next
            Return neu
        End Function

    End Class

    <Reflection.DefaultMember("Item")>
    Public Class Dokumente
        Implements AcadDocuments

        Friend ReadOnly Liste As New List(Of Dokument)
        Private mZähler As Integer

        Friend ReadOnly Property Aktiv As Dokument
            Get
                If Liste.Count = 0 Then Throw New COMException("No document is open", &H80004005)
                Return Liste(Liste.Count - 1)
            End Get
        End Property

        Friend Function Neu(Optional Name As String = Nothing) As Dokument
            mZähler += 1
            Dim d As New Dokument(If(Name, "Drawing" & mZähler & ".dwg"), Sitzung.Ablage)
            Liste.Add(d)
            Return d
        End Function

        Friend Sub Aktivieren(d As Dokument)
            Liste.Remove(d) : Liste.Add(d)
        End Sub

        Friend Sub Schließen(d As Dokument)
            Liste.Remove(d)
        End Sub

        Public Function Item(Index As Object) As AcadDocument Implements IAcadDocuments.Item
            If TypeOf Index Is String Then
                Dim d = Liste.FirstOrDefault(Function(x) String.Equals(x.mName, CStr(Index), StringComparison.OrdinalIgnoreCase))
                If d Is Nothing Then Throw Fehler.NichtGefunden(CStr(Index))
                Return d
            End If
            Return Liste(CInt(Index))
        End Function

        Public ReadOnly Property Count As Integer Implements IAcadDocuments.Count
            Get
                Return Liste.Count
            End Get
        End Property

        Public Function Add(<[Optional]> TemplateName As Object) As AcadDocument Implements IAcadDocuments.Add
            Sitzung.Notieren("Documents.Add " & If(TypeOf TemplateName Is String, CStr(TemplateName), ""))
            ' TemplateName goes only into the session log. The new drawing always gets the fixed
            ' defaults from the Dokument constructor, not the template's contents as in BricsCAD.
            Return Neu()
        End Function

        ''' <summary>Opens a drawing file: one written by Wblock comes with its entities in model space.</summary>
        Public Function Open(Name As String, <[Optional]> [ReadOnly] As Object, <[Optional]> Password As Object) As AcadDocument Implements IAcadDocuments.Open
            ' ReadOnly and Password are ignored, and the file's own content is never read. Only
            ' entities that Wblock stored under this name are loaded, so any other existing file
            ' opens as an empty drawing.
            Dim inhalt = Sitzung.WblockLesen(Name)
            If inhalt Is Nothing AndAlso Not File.Exists(Name) Then Throw Fehler.NichtGefunden(Name)
            Sitzung.Notieren("Documents.Open " & Name)
            Dim d = Neu(Name.Substring(Name.LastIndexOfAny({"\"c, "/"c}) + 1))
            d.mPfad = Name.Substring(0, Name.LastIndexOfAny({"\"c, "/"c}) + 1)
            If inhalt IsNot Nothing Then
                For Each e In inhalt
                    d.mModell.Anhängen(e.Duplikat())
                Next
            End If
            Return d
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Liste.ToList().GetEnumerator()
        End Function
    End Class

End Namespace
