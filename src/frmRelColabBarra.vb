''' <summary>
''' The allocation of frmRelColabPizza (its own Imprimir, the same rows) as a bar chart: only the
''' layout file differs.
''' </summary>
Public Class frmRelColabBarra

    Public Sub New()
        InitializeComponent()
        strRelatorio = "repColabBarra.rpt"
    End Sub
End Class
