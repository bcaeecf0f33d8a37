<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRelVeiculosPorOS
    Inherits frmRelPeriodo

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.Name = "frmRelVeiculosPorOS"
        Me.Text = "Relatório de Veículos por OS"
        Me.ResumeLayout(False)
    End Sub
End Class
