Namespace QikPass
''' <summary>
''' Serializable so recorded macros can be stored and replayed.
''' </summary>
<Serializable()> _
Public Class MacroEvent
	Public MacroEventType As MacroEventType
	Public EventArgs As EventArgs
	''' <summary>
	''' Milliseconds since the previous recorded step.
	''' </summary>
	Public TimeSinceLastEvent As Integer

	Public Sub New(ByVal macroEventType_Renamed As MacroEventType, ByVal eventArgs_Renamed As EventArgs, ByVal timeSinceLastEvent_Renamed As Integer)
		MacroEventType = macroEventType_Renamed
		EventArgs = eventArgs_Renamed
		TimeSinceLastEvent = timeSinceLastEvent_Renamed
	End Sub
End Class
End Namespace
