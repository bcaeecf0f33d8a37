<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRelCustoOrdem
    Inherits frmRelPeriodo

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.Name = "frmRelCustoOrdem"
        Me.Text = "Total de Custos por Ordem"
        Me.ResumeLayout(False)
    End Sub
End Class
