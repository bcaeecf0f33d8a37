<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPesquisaOrdem
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStrip1 As Veiculos.ToolStripEx
    Friend WithEvents btFechar As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCodigoOrdem As System.Windows.Forms.TextBox
    Friend WithEvents btPesquisarOrdem As System.Windows.Forms.Button
    Friend WithEvents txtOrdem As System.Windows.Forms.TextBox
    Friend WithEvents txtSubOrdem As System.Windows.Forms.TextBox
    Friend WithEvents txtDescricao As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lvVeiculos As System.Windows.Forms.ListView
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lvColaboradores As System.Windows.Forms.ListView

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ToolStrip1 = New Veiculos.ToolStripEx
        Me.btFechar = New System.Windows.Forms.ToolStripButton("&Fechar", My.Resources.Resources.home) With {.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None, .TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText}
        Me.GroupBox1 = New System.Windows.Forms.GroupBox With {.Dock = System.Windows.Forms.DockStyle.Top, .Height = 50, .Text = "Ordem"}
        Me.Label1 = New System.Windows.Forms.Label With {.Location = New System.Drawing.Point(10, 22), .AutoSize = True, .Text = "Código:"}
        Me.txtCodigoOrdem = New System.Windows.Forms.TextBox With {.Location = New System.Drawing.Point(60, 18), .Width = 60}
        Me.btPesquisarOrdem = New System.Windows.Forms.Button With {.Location = New System.Drawing.Point(122, 17), .Size = New System.Drawing.Size(24, 22), .Image = My.Resources.Resources.search1}
        Me.txtOrdem = New System.Windows.Forms.TextBox With {.Location = New System.Drawing.Point(152, 18), .Width = 100, .ReadOnly = True}
        Me.txtSubOrdem = New System.Windows.Forms.TextBox With {.Location = New System.Drawing.Point(256, 18), .Width = 60, .ReadOnly = True}
        Me.txtDescricao = New System.Windows.Forms.TextBox With {.Location = New System.Drawing.Point(320, 18), .Width = 420, .ReadOnly = True}
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel With {.Dock = System.Windows.Forms.DockStyle.Fill, .ColumnCount = 1, .RowCount = 2}
        Me.GroupBox2 = New System.Windows.Forms.GroupBox With {.Dock = System.Windows.Forms.DockStyle.Fill, .Text = "Veículos"}
        Me.lvVeiculos = New System.Windows.Forms.ListView With {.Dock = System.Windows.Forms.DockStyle.Fill, .View = System.Windows.Forms.View.Details, .FullRowSelect = True}
        Me.GroupBox3 = New System.Windows.Forms.GroupBox With {.Dock = System.Windows.Forms.DockStyle.Fill, .Text = "Colaboradores"}
        Me.lvColaboradores = New System.Windows.Forms.ListView With {.Dock = System.Windows.Forms.DockStyle.Fill, .View = System.Windows.Forms.View.Details, .FullRowSelect = True}
        Me.ToolStrip1.Items.Add(Me.btFechar)
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.txtCodigoOrdem, Me.btPesquisarOrdem, Me.txtOrdem, Me.txtSubOrdem, Me.txtDescricao})
        For Each coluna As String In {"Movto", "Data", "Veículo", "Indicativo", "Placa", "Km rodado"}
            Me.lvVeiculos.Columns.Add(coluna, 100)
        Next
        For Each coluna As String In {"Código", "Colaborador", "Data", "Evento", "Qtde. Horas"}
            Me.lvColaboradores.Columns.Add(coluna, 120)
        Next
        Me.GroupBox2.Controls.Add(Me.lvVeiculos)
        Me.GroupBox3.Controls.Add(Me.lvColaboradores)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox3, 0, 1)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.TableLayoutPanel1, Me.GroupBox1, Me.ToolStrip1})
        Me.ClientSize = New System.Drawing.Size(760, 520)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pesquisa Movimentação de Ordem"
    End Sub

End Class
