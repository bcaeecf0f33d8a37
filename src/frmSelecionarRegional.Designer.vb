<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelecionarRegional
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
        Me.lvEmpresas = New System.Windows.Forms.ListView()
        Me.colCodigo = New System.Windows.Forms.ColumnHeader()
        Me.colNome = New System.Windows.Forms.ColumnHeader()
        Me.btSelecionar = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lvEmpresas
        '
        Me.lvEmpresas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colCodigo, Me.colNome})
        Me.lvEmpresas.FullRowSelect = True
        Me.lvEmpresas.HideSelection = False
        Me.lvEmpresas.Location = New System.Drawing.Point(12, 12)
        Me.lvEmpresas.MultiSelect = False
        Me.lvEmpresas.Name = "lvEmpresas"
        Me.lvEmpresas.Size = New System.Drawing.Size(360, 200)
        Me.lvEmpresas.TabIndex = 0
        Me.lvEmpresas.View = System.Windows.Forms.View.Details
        '
        'colCodigo
        '
        Me.colCodigo.Text = "Código"
        '
        'colNome
        '
        Me.colNome.Text = "Empresa"
        Me.colNome.Width = 290
        '
        'btSelecionar
        '
        Me.btSelecionar.Location = New System.Drawing.Point(272, 220)
        Me.btSelecionar.Name = "btSelecionar"
        Me.btSelecionar.Size = New System.Drawing.Size(100, 23)
        Me.btSelecionar.TabIndex = 1
        Me.btSelecionar.Text = "&Selecionar"
        '
        'frmSelecionarRegional
        '
        Me.AcceptButton = Me.btSelecionar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 255)
        Me.Controls.Add(Me.lvEmpresas)
        Me.Controls.Add(Me.btSelecionar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSelecionarRegional"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Selecionar Empresa"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lvEmpresas As System.Windows.Forms.ListView
    Friend WithEvents colCodigo As System.Windows.Forms.ColumnHeader
    Friend WithEvents colNome As System.Windows.Forms.ColumnHeader
    Friend WithEvents btSelecionar As System.Windows.Forms.Button
End Class
