<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLocalizarMovtoVeiculo
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStrip1 As Veiculos.ToolStripEx
    Friend WithEvents btPesquisar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btNovo As System.Windows.Forms.ToolStripButton
    Friend WithEvents btAbrir As System.Windows.Forms.ToolStripButton
    Friend WithEvents btFechar As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpDataInicio As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpDataFim As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtVeiculo As System.Windows.Forms.TextBox
    Friend WithEvents lvMovimentos As System.Windows.Forms.ListView

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ToolStrip1 = New Veiculos.ToolStripEx
        Me.btPesquisar = New System.Windows.Forms.ToolStripButton("&Pesquisar", My.Resources.Resources.search)
        Me.btNovo = New System.Windows.Forms.ToolStripButton("&Novo", My.Resources.Resources.add)
        Me.btAbrir = New System.Windows.Forms.ToolStripButton("&Abrir", My.Resources.Resources._next)
        Me.btFechar = New System.Windows.Forms.ToolStripButton("&Fechar", My.Resources.Resources.home)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox With {.Dock = System.Windows.Forms.DockStyle.Top, .Height = 50, .Text = "Filtros"}
        Me.Label1 = New System.Windows.Forms.Label With {.Location = New System.Drawing.Point(10, 22), .AutoSize = True, .Text = "Período:"}
        Me.dtpDataInicio = New System.Windows.Forms.DateTimePicker With {.Location = New System.Drawing.Point(65, 18), .Width = 100, .Format = System.Windows.Forms.DateTimePickerFormat.Short}
        Me.Label2 = New System.Windows.Forms.Label With {.Location = New System.Drawing.Point(170, 22), .AutoSize = True, .Text = "a"}
        Me.dtpDataFim = New System.Windows.Forms.DateTimePicker With {.Location = New System.Drawing.Point(185, 18), .Width = 100, .Format = System.Windows.Forms.DateTimePickerFormat.Short}
        Me.Label3 = New System.Windows.Forms.Label With {.Location = New System.Drawing.Point(300, 22), .AutoSize = True, .Text = "Veículo:"}
        Me.txtVeiculo = New System.Windows.Forms.TextBox With {.Location = New System.Drawing.Point(355, 18), .Width = 200}
        Me.lvMovimentos = New System.Windows.Forms.ListView With {.Dock = System.Windows.Forms.DockStyle.Fill, .View = System.Windows.Forms.View.Details, .FullRowSelect = True, .MultiSelect = False, .HideSelection = False}
        For Each item As System.Windows.Forms.ToolStripItem In {Me.btPesquisar, Me.btNovo, Me.btAbrir, Me.btFechar}
            item.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
            item.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
            Me.ToolStrip1.Items.Add(item)
        Next
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.dtpDataInicio, Me.Label2, Me.dtpDataFim, Me.Label3, Me.txtVeiculo})
        Me.lvMovimentos.Columns.Add("Código", 60)
        Me.lvMovimentos.Columns.Add("Data", 80)
        Me.lvMovimentos.Columns.Add("Veículo", 180)
        Me.lvMovimentos.Columns.Add("Indicativo", 70)
        Me.lvMovimentos.Columns.Add("Placa", 70)
        Me.lvMovimentos.Columns.Add("Motivo da saída", 140)
        Me.lvMovimentos.Columns.Add("Ordem / Sub-ordem", 120)
        Me.lvMovimentos.Columns.Add("Situação", 80)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lvMovimentos, Me.GroupBox1, Me.ToolStrip1})
        Me.ClientSize = New System.Drawing.Size(820, 460)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Localizar Movimentação de Veículos"
    End Sub

End Class
