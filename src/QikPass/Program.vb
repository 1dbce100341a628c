Namespace QikPass
Friend Class Program
#Region "Constructors"

    ''' <summary>
    ''' Private so Program is never instantiated; it only hosts Main.
    ''' </summary>
    Private Sub New()
    End Sub

#End Region

    ''' <summary>
    ''' Clipboard.SetText in PWDGenerate needs this single-threaded apartment.
    ''' </summary>
    <System.STAThread()> _
    Public Shared Sub Main()
        ' Must run before any control is created, as must the next line.
        System.Windows.Forms.Application.EnableVisualStyles()
        System.Windows.Forms.Application.SetCompatibleTextRenderingDefault(False)
        ' Blocks until MacroForm closes, which ends the program.
        System.Windows.Forms.Application.Run(New MacroForm())
    End Sub
End Class
End Namespace
