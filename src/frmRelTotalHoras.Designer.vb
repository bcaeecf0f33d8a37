<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRelTotalHoras
    Inherits frmRelPeriodo

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.Name = "frmRelTotalHoras"
        Me.Text = "Total de Horas por Ordem"
        Me.ResumeLayout(False)
    End Sub
End Class
