<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRelDescricaoObra
    Inherits frmRelPeriodo

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.Name = "frmRelDescricaoObra"
        Me.Text = "Relatório de Obra"
        Me.ResumeLayout(False)
    End Sub
End Class
