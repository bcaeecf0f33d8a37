''' <summary>The toolbar of the program's forms.</summary>
Public Class ToolStripEx
    Inherits ToolStrip

    Public Sub New()
        MyBase.New()
    End Sub
End Class

''' <summary>The main window's menu.</summary>
Public Class MenuStripEx
    Inherits MenuStrip
End Class
