<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRelColabBarra
    Inherits frmRelColabPizza

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'frmRelColabBarra
        '
        Me.Name = "frmRelColabBarra"
        Me.Text = "Relatório de Alocação de Custos/Horas - Gráfico em Barra"
        Me.ResumeLayout(False)

    End Sub
End Class
