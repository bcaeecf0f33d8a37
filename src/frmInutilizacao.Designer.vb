<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInutilizacao
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblDocumento As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtMotivo As System.Windows.Forms.TextBox
    Friend WithEvents btConfirmar As System.Windows.Forms.Button
    Friend WithEvents btCancelar As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblDocumento = New System.Windows.Forms.Label With {.Location = New System.Drawing.Point(12, 12), .AutoSize = True}
        Me.Label1 = New System.Windows.Forms.Label With {.Location = New System.Drawing.Point(12, 40), .AutoSize = True, .Text = "Motivo:"}
        Me.txtMotivo = New System.Windows.Forms.TextBox With {.Location = New System.Drawing.Point(12, 58), .Size = New System.Drawing.Size(360, 80), .Multiline = True, .MaxLength = 255}
        Me.btConfirmar = New System.Windows.Forms.Button With {.Location = New System.Drawing.Point(216, 148), .Size = New System.Drawing.Size(75, 25), .Text = "&Confirmar"}
        Me.btCancelar = New System.Windows.Forms.Button With {.Location = New System.Drawing.Point(297, 148), .Size = New System.Drawing.Size(75, 25), .Text = "C&ancelar", .DialogResult = System.Windows.Forms.DialogResult.Cancel}
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblDocumento, Me.Label1, Me.txtMotivo, Me.btConfirmar, Me.btCancelar})
        Me.CancelButton = Me.btCancelar
        Me.ClientSize = New System.Drawing.Size(384, 185)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Inutilizar Documento"
    End Sub

End Class
