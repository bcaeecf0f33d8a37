<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPesquisaCusto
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
        Me.btPesquisar = New System.Windows.Forms.ToolStripButton()
        Me.btAbrir = New System.Windows.Forms.ToolStripButton()
        Me.btFechar = New System.Windows.Forms.ToolStripButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtpInicio = New System.Windows.Forms.DateTimePicker()
        Me.dtpFim = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtVeiculo = New System.Windows.Forms.TextBox()
        Me.lvCustos = New System.Windows.Forms.ListView()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btPesquisar, Me.btAbrir, Me.btFechar})
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(700, 54)
        Me.btPesquisar.Image = My.Resources.Resources.search
        Me.btPesquisar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btPesquisar.Name = "btPesquisar"
        Me.btPesquisar.Text = "&Pesquisar"
        Me.btPesquisar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btAbrir.Image = My.Resources.Resources._next
        Me.btAbrir.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btAbrir.Name = "btAbrir"
        Me.btAbrir.Text = "&Abrir"
        Me.btAbrir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btFechar.Image = My.Resources.Resources.home
        Me.btFechar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btFechar.Name = "btFechar"
        Me.btFechar.Text = "&Fechar"
        Me.btFechar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 68)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Período:"
        Me.dtpInicio.Location = New System.Drawing.Point(70, 65)
        Me.dtpInicio.Name = "dtpInicio"
        Me.dtpInicio.Size = New System.Drawing.Size(110, 23)
        Me.dtpInicio.TabIndex = 1
        Me.dtpInicio.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpFim.Location = New System.Drawing.Point(186, 65)
        Me.dtpFim.Name = "dtpFim"
        Me.dtpFim.Size = New System.Drawing.Size(110, 23)
        Me.dtpFim.TabIndex = 2
        Me.dtpFim.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(310, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Veículo:"
        Me.txtVeiculo.Location = New System.Drawing.Point(365, 65)
        Me.txtVeiculo.Name = "txtVeiculo"
        Me.txtVeiculo.Size = New System.Drawing.Size(323, 23)
        Me.txtVeiculo.TabIndex = 4
        Me.lvCustos.Location = New System.Drawing.Point(12, 97)
        Me.lvCustos.Name = "lvCustos"
        Me.lvCustos.Size = New System.Drawing.Size(676, 310)
        Me.lvCustos.TabIndex = 5
        Me.lvCustos.FullRowSelect = True
        Me.lvCustos.HideSelection = False
        Me.lvCustos.MultiSelect = False
        Me.lvCustos.View = System.Windows.Forms.View.Details
        Me.lvCustos.Columns.Add("Código", 60)
        Me.lvCustos.Columns.Add("Data", 80)
        Me.lvCustos.Columns.Add("Tipo de Custo", 160)
        Me.lvCustos.Columns.Add("Veículo", 170)
        Me.lvCustos.Columns.Add("Fornecedor", 110)
        Me.lvCustos.Columns.Add("Valor", 80, System.Windows.Forms.HorizontalAlignment.Right)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(700, 420)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dtpInicio)
        Me.Controls.Add(Me.dtpFim)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtVeiculo)
        Me.Controls.Add(Me.lvCustos)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frmPesquisaCusto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pesquisa de Custos"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As ToolStripEx
    Friend WithEvents btPesquisar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btAbrir As System.Windows.Forms.ToolStripButton
    Friend WithEvents btFechar As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpInicio As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFim As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtVeiculo As System.Windows.Forms.TextBox
    Friend WithEvents lvCustos As System.Windows.Forms.ListView
End Class
