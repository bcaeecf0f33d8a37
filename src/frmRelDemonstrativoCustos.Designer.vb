<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRelDemonstrativoCustos
    Inherits frmRelDemonstrativoTranporte

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'frmRelDemonstrativoCustos
        '
        Me.Name = "frmRelDemonstrativoCustos"
        Me.Text = "Demonstrativo de Custos"
        Me.ResumeLayout(False)

    End Sub
End Class
