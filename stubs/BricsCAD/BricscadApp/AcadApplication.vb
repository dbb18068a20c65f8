' Stand-in for BricsCAD: the application object that CreateObject("BricscadApp.AcadApplication.25.0") makes.
' Every instance shows the one drawing state of the process (BricscadStandIn.Sitzung).
Imports System.Runtime.InteropServices
Imports BricscadDb
Imports BricscadStandIn

Namespace BricscadApp

    <ProgId("BricscadApp.AcadApplication.25.0")>
    <ComVisible(True)>
    Public Class AcadApplication

        Public Event BeginCommand(CommandName As String)
        Public Event EndCommand(CommandName As String)
        ''' <summary>Raised when a LISP expression sent with SendCommand has been evaluated.</summary>
        Public Event EndLisp()

        Public Sub New()
            Sitzung.Anmelden(Me)
            LaufendeObjekte.Laufend = Me
        End Sub

        Public ReadOnly Property ActiveDocument As AcadDocument
            Get
                Return Sitzung.Dokument
            End Get
        End Property

        Public ReadOnly Property Application As AcadApplication
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property Documents As AcadDocuments
            Get
                Return Sitzung.Dokumente
            End Get
        End Property

        Public ReadOnly Property MenuGroups As AcadMenuGroups
            Get
                Return Sitzung.Menügruppen
            End Get
        End Property

        Public ReadOnly Property Preferences As AcadPreferences
            Get
                Return Sitzung.Einstellungen
            End Get
        End Property

        Public Property Visible As Boolean
            Get
                Return Sitzung.Sichtbar
            End Get
            Set(value As Boolean)
                Sitzung.Sichtbar = value
            End Set
        End Property

        Public Property WindowState As AcWindowState
            Get
                Return Sitzung.Fensterzustand
            End Get
            Set(value As AcWindowState)
                Sitzung.Fensterzustand = value
            End Set
        End Property

        Public ReadOnly Property Caption As String
            Get
                Return "BricsCAD stand-in - [" & Sitzung.Dokument.Name & "]"
            End Get
        End Property

        ''' <summary>
        ''' Window position and size are fixed here at 0, 0 and 1280 × 1024, and none of the four
        ''' can be set, whereas BricsCAD reports and accepts the actual window's values.
        ''' </summary>
        Public ReadOnly Property WindowLeft As Integer
            Get
                Return 0
            End Get
        End Property

        Public ReadOnly Property WindowTop As Integer
            Get
                Return 0
            End Get
        End Property

        Public ReadOnly Property Width As Integer
            Get
                Return 1280
            End Get
        End Property

        Public ReadOnly Property Height As Integer
            Get
                Return 1024
            End Get
        End Property

        ''' <summary>Writes the dump; the drawing state stays for the next application object of the process.</summary>
        Public Sub Quit()
            ' BricsCAD's Quit closes the application; here nothing is closed.
            Sitzung.Notieren("Quit")
            If LaufendeObjekte.Laufend Is Me Then LaufendeObjekte.Laufend = Nothing
            Sitzung.DumpSchreiben()
        End Sub

        ''' <summary>
        ''' The zoom methods only record their name and ignore every argument, while in BricsCAD
        ''' they change the view of the drawing.
        ''' </summary>
        Public Sub ZoomExtents()
            Sitzung.Notieren("ZoomExtents")
        End Sub

        Public Sub ZoomPrevious()
            Sitzung.Notieren("ZoomPrevious")
        End Sub

        Public Sub ZoomWindow(LowerLeft As Object, UpperRight As Object)
            Sitzung.Notieren("ZoomWindow")
        End Sub

        Public Sub ZoomCenter(Center As Object, Magnify As Double)
            Sitzung.Notieren("ZoomCenter")
        End Sub

        Friend Sub BefehlBeginnt(Name As String)
            RaiseEvent BeginCommand(Name)
        End Sub

        Friend Sub BefehlEndet(Name As String)
            RaiseEvent EndCommand(Name)
        End Sub

        Friend Sub LispEndet()
            RaiseEvent EndLisp()
        End Sub

    End Class

End Namespace
