<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmManutencaoPeriodica
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ToolStrip1 = New ToolStripEx()
        Me.btAtualizar = New System.Windows.Forms.ToolStripButton()
        Me.btPesquisar = New System.Windows.Forms.ToolStripButton()
        Me.btConcluir = New System.Windows.Forms.ToolStripButton()
        Me.btFechar = New System.Windows.Forms.ToolStripButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCodigo = New System.Windows.Forms.TextBox()
        Me.txtDescricao = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtpConclusao = New System.Windows.Forms.DateTimePicker()
        Me.lvManutencao = New System.Windows.Forms.ListView()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btAtualizar, Me.btPesquisar, Me.btConcluir, Me.btFechar})
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(700, 54)
        Me.btAtualizar.Image = My.Resources.Resources.process
        Me.btAtualizar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btAtualizar.Name = "btAtualizar"
        Me.btAtualizar.Text = "&Atualizar"
        Me.btAtualizar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btPesquisar.Image = My.Resources.Resources.search
        Me.btPesquisar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btPesquisar.Name = "btPesquisar"
        Me.btPesquisar.Text = "&Pesquisar"
        Me.btPesquisar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btConcluir.Image = My.Resources.Resources.accept
        Me.btConcluir.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btConcluir.Name = "btConcluir"
        Me.btConcluir.Text = "&Concluir"
        Me.btConcluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btFechar.Image = My.Resources.Resources.home
        Me.btFechar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btFechar.Name = "btFechar"
        Me.btFechar.Text = "&Fechar"
        Me.btFechar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 68)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Manutenção:"
        Me.txtCodigo.Location = New System.Drawing.Point(90, 65)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(60, 23)
        Me.txtCodigo.TabIndex = 1
        Me.txtCodigo.ReadOnly = True
        Me.txtDescricao.Location = New System.Drawing.Point(153, 65)
        Me.txtDescricao.Name = "txtDescricao"
        Me.txtDescricao.Size = New System.Drawing.Size(300, 23)
        Me.txtDescricao.TabIndex = 2
        Me.txtDescricao.ReadOnly = True
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(470, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Concluída em:"
        Me.dtpConclusao.Location = New System.Drawing.Point(560, 65)
        Me.dtpConclusao.Name = "dtpConclusao"
        Me.dtpConclusao.Size = New System.Drawing.Size(128, 23)
        Me.dtpConclusao.TabIndex = 4
        Me.dtpConclusao.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.lvManutencao.Location = New System.Drawing.Point(12, 97)
        Me.lvManutencao.Name = "lvManutencao"
        Me.lvManutencao.Size = New System.Drawing.Size(676, 310)
        Me.lvManutencao.TabIndex = 5
        Me.lvManutencao.FullRowSelect = True
        Me.lvManutencao.HideSelection = False
        Me.lvManutencao.MultiSelect = False
        Me.lvManutencao.View = System.Windows.Forms.View.Details
        Me.lvManutencao.Columns.Add("Código", 60)
        Me.lvManutencao.Columns.Add("Veículo", 200)
        Me.lvManutencao.Columns.Add("Serviço", 170)
        Me.lvManutencao.Columns.Add("Data Próx.", 80)
        Me.lvManutencao.Columns.Add("Km Próx.", 75)
        Me.lvManutencao.Columns.Add("Km Atual", 75)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(700, 420)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtCodigo)
        Me.Controls.Add(Me.txtDescricao)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dtpConclusao)
        Me.Controls.Add(Me.lvManutencao)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frmManutencaoPeriodica"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Manutenção Periódica"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As ToolStripEx
    Friend WithEvents btAtualizar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btPesquisar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btConcluir As System.Windows.Forms.ToolStripButton
    Friend WithEvents btFechar As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCodigo As System.Windows.Forms.TextBox
    Friend WithEvents txtDescricao As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpConclusao As System.Windows.Forms.DateTimePicker
    Friend WithEvents lvManutencao As System.Windows.Forms.ListView
End Class
