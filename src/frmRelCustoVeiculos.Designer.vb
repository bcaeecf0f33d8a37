<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRelCustoVeiculos
    Inherits frmRelPeriodo

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.Name = "frmRelCustoVeiculos"
        Me.Text = "Custo de Veículos"
        Me.ResumeLayout(False)
    End Sub
End Class
