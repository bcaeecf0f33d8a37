<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVencimentoHabilitacao
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lvVencimentos = New System.Windows.Forms.ListView()
        Me.colTipo = New System.Windows.Forms.ColumnHeader()
        Me.colDescricao = New System.Windows.Forms.ColumnHeader()
        Me.colVencimento = New System.Windows.Forms.ColumnHeader()
        Me.btFechar = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lvVencimentos
        '
        Me.lvVencimentos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colTipo, Me.colDescricao, Me.colVencimento})
        Me.lvVencimentos.FullRowSelect = True
        Me.lvVencimentos.Location = New System.Drawing.Point(12, 12)
        Me.lvVencimentos.Name = "lvVencimentos"
        Me.lvVencimentos.Size = New System.Drawing.Size(560, 260)
        Me.lvVencimentos.TabIndex = 0
        Me.lvVencimentos.View = System.Windows.Forms.View.Details
        '
        'colTipo
        '
        Me.colTipo.Text = "Vencimento"
        Me.colTipo.Width = 130
        '
        'colDescricao
        '
        Me.colDescricao.Text = "Descrição"
        Me.colDescricao.Width = 270
        '
        'colVencimento
        '
        Me.colVencimento.Text = "Data / Km"
        Me.colVencimento.Width = 140
        '
        'btFechar
        '
        Me.btFechar.Location = New System.Drawing.Point(497, 280)
        Me.btFechar.Name = "btFechar"
        Me.btFechar.Size = New System.Drawing.Size(75, 23)
        Me.btFechar.TabIndex = 1
        Me.btFechar.Text = "&Fechar"
        '
        'frmVencimentoHabilitacao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btFechar
        Me.ClientSize = New System.Drawing.Size(584, 315)
        Me.Controls.Add(Me.lvVencimentos)
        Me.Controls.Add(Me.btFechar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmVencimentoHabilitacao"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Vencimentos"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lvVencimentos As System.Windows.Forms.ListView
    Friend WithEvents colTipo As System.Windows.Forms.ColumnHeader
    Friend WithEvents colDescricao As System.Windows.Forms.ColumnHeader
    Friend WithEvents colVencimento As System.Windows.Forms.ColumnHeader
    Friend WithEvents btFechar As System.Windows.Forms.Button
End Class
