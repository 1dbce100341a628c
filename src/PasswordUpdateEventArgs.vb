''' <summary>
''' Carries one password string as event data; it is stored at construction and only readable
''' afterward.
''' </summary>
Public Class PasswordUpdateEventArgs
    Inherits EventArgs

    Private mPassword As String

    Public Sub New(ByVal sPassword As String)
        mPassword = sPassword
    End Sub

    Public ReadOnly Property Password() As String
        Get
            Return mPassword
        End Get
    End Property
End Class
