<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRelCustoMotivoSaida
    Inherits frmRelPeriodo

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.Name = "frmRelCustoMotivoSaida"
        Me.Text = "Total por Motivo de Saída"
        Me.ResumeLayout(False)
    End Sub
End Class
