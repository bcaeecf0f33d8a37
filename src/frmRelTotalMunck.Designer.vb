<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRelTotalMunck
    Inherits frmRelPeriodo

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.Name = "frmRelTotalMunck"
        Me.Text = "Total de Horas Munck"
        Me.ResumeLayout(False)
    End Sub
End Class
