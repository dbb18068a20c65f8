' Starts one of the basic drawing commands after switching to the requested NZ layer, but only
' when CAD.ObjektSuchen(True) returns 2.
Option Explicit On
Option Compare Binary
Imports Microsoft.VisualBasic.DateAndTime
Imports System.Windows.Forms.Button
Namespace ZendeRo_Win_25
Public Class Zei
	Public Shared Sub Start(Objekt As String, LayerNummer As Short)
		If CAD.ObjektSuchen(True) = 2 Then
			Layer.NummerSeiteErstellenSetzen(LayerNummer, "NZ", False, True, True)


			' An unknown code sends no command, though the layer has already been set; BO starts
			' _ARC.
			Select Case Objekt
				Case "LI"
					CAD.CommandSend("_LINE", False, False)
				Case "CI"
					CAD.CommandSend("_CIRCLE", False, False)
				Case "P3"
					CAD.CommandSend("_3DPOLY", False, False)
				Case "RE"
					CAD.CommandSend("_RECTANG", False, False)
				Case "BO"
					CAD.CommandSend("_ARC", False, False)
			End Select

		End If

	End Sub

End Class
End Namespace
