<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRelComposicaoHomemHoraMensal
    Inherits frmRelPeriodo

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.Name = "frmRelComposicaoHomemHoraMensal"
        Me.Text = "Composição Homem/Hora Mensal"
        Me.ResumeLayout(False)
    End Sub
End Class
