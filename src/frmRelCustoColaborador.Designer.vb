<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRelCustoColaborador
    Inherits frmRelPeriodo

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.Name = "frmRelCustoColaborador"
        Me.Text = "Total de Custos por Colaborador"
        Me.ResumeLayout(False)
    End Sub
End Class
