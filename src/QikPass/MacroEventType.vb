' Lists the mouse and keyboard input event kinds as serializable integer values.
Imports Microsoft.Win32
Imports System.Threading.Thread
Imports QikPass.modCommon
Imports Crypto

Namespace QikPass

   <Serializable()> _
   Public Enum MacroEventType As Integer
      MouseMove
      MouseDown
      MouseUp
      MouseWheel
      KeyDown
      KeyUp
   End Enum

End Namespace
