<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRelCnhVencer
    Inherits frmRelPeriodo

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.Name = "frmRelCnhVencer"
        Me.Text = "CNHs a Vencer"
        Me.ResumeLayout(False)
    End Sub
End Class
