<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRelMotivoCustoTotal
    Inherits frmRelPeriodo

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.Name = "frmRelMotivoCustoTotal"
        Me.Text = "Motivo por Custo Total"
        Me.ResumeLayout(False)
    End Sub
End Class
