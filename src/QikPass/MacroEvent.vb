' Records one macro step, storing its event type, event arguments and the time since the previous
' step, and is marked Serializable so it can be serialized.
Namespace QikPass
<Serializable()> _
Public Class MacroEvent
	Public MacroEventType As MacroEventType
	Public EventArgs As EventArgs
	Public TimeSinceLastEvent As Integer

	''' <summary>
	''' The constructor copies the three arguments into the public fields unchanged.
	''' </summary>
	Public Sub New(ByVal macroEventType As MacroEventType, ByVal eventArgs As EventArgs, ByVal timeSinceLastEvent As Integer)
		Me.MacroEventType = macroEventType
		Me.EventArgs = eventArgs
		Me.TimeSinceLastEvent = timeSinceLastEvent
	End Sub
End Class
End Namespace
