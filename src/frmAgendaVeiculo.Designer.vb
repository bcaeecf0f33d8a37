<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAgendaVeiculo
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStrip1 As Veiculos.ToolStripEx
    Friend WithEvents btAdicionar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btRemover As System.Windows.Forms.ToolStripButton
    Friend WithEvents btFechar As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpData As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbVeiculo As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbTipoAgenda As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtDescricao As System.Windows.Forms.TextBox
    Friend WithEvents lvAgenda As System.Windows.Forms.ListView

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ToolStrip1 = New Veiculos.ToolStripEx
        Me.btAdicionar = New System.Windows.Forms.ToolStripButton("&Adicionar", My.Resources.Resources.add)
        Me.btRemover = New System.Windows.Forms.ToolStripButton("&Remover", My.Resources.Resources.remove)
        Me.btFechar = New System.Windows.Forms.ToolStripButton("&Fechar", My.Resources.Resources.home)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox With {.Dock = System.Windows.Forms.DockStyle.Top, .Height = 80, .Text = "Agendamento"}
        Me.Label1 = New System.Windows.Forms.Label With {.Location = New System.Drawing.Point(10, 22), .AutoSize = True, .Text = "Data:"}
        Me.dtpData = New System.Windows.Forms.DateTimePicker With {.Location = New System.Drawing.Point(80, 18), .Width = 100, .Format = System.Windows.Forms.DateTimePickerFormat.Short}
        Me.Label2 = New System.Windows.Forms.Label With {.Location = New System.Drawing.Point(190, 22), .AutoSize = True, .Text = "Veículo:"}
        Me.cbVeiculo = New System.Windows.Forms.ComboBox With {.Location = New System.Drawing.Point(245, 18), .Width = 250, .DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList, .AccessibleDescription = "Veículo"}
        Me.Label3 = New System.Windows.Forms.Label With {.Location = New System.Drawing.Point(10, 50), .AutoSize = True, .Text = "Tipo agenda:"}
        Me.cbTipoAgenda = New System.Windows.Forms.ComboBox With {.Location = New System.Drawing.Point(80, 46), .Width = 200, .DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList, .AccessibleDescription = "Tipo de agenda"}
        Me.Label4 = New System.Windows.Forms.Label With {.Location = New System.Drawing.Point(290, 50), .AutoSize = True, .Text = "Descrição:"}
        Me.txtDescricao = New System.Windows.Forms.TextBox With {.Location = New System.Drawing.Point(355, 46), .Width = 300, .MaxLength = 255}
        Me.lvAgenda = New System.Windows.Forms.ListView With {.Dock = System.Windows.Forms.DockStyle.Fill, .View = System.Windows.Forms.View.Details, .FullRowSelect = True, .MultiSelect = False, .HideSelection = False}
        For Each item As System.Windows.Forms.ToolStripItem In {Me.btAdicionar, Me.btRemover, Me.btFechar}
            item.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
            item.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
            Me.ToolStrip1.Items.Add(item)
        Next
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.dtpData, Me.Label2, Me.cbVeiculo, Me.Label3, Me.cbTipoAgenda, Me.Label4, Me.txtDescricao})
        Me.lvAgenda.Columns.Add("Código", 60)
        Me.lvAgenda.Columns.Add("Veículo", 200)
        Me.lvAgenda.Columns.Add("Indicativo", 80)
        Me.lvAgenda.Columns.Add("Tipo", 150)
        Me.lvAgenda.Columns.Add("Descrição", 200)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lvAgenda, Me.GroupBox1, Me.ToolStrip1})
        Me.ClientSize = New System.Drawing.Size(700, 440)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Agenda de Veículos"
    End Sub

End Class
