<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRelatioMediaVeic
    Inherits frmRelPeriodo

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.Name = "frmRelatioMediaVeic"
        Me.Text = "Média e Custo de Veículos"
        Me.ResumeLayout(False)
    End Sub
End Class
