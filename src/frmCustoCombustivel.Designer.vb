<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustoCombustivel
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCustoCombustivel))
        Me.Tsp_Barra_Opcao = New System.Windows.Forms.ToolStrip()
        Me.Tsp_Barra_Opcao_Tsb_Novo = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Barra_Opcao_Tsb_Fechar = New System.Windows.Forms.ToolStripButton()
        Me.Gbx_Dados_Veiculo = New System.Windows.Forms.GroupBox()
        Me.Lbl_Placa = New System.Windows.Forms.Label()
        Me.Txt_Indicativo = New System.Windows.Forms.TextBox()
        Me.Txt_KmAtual = New System.Windows.Forms.TextBox()
        Me.Lbl_KmAtual = New System.Windows.Forms.Label()
        Me.Txt_Placa = New System.Windows.Forms.TextBox()
        Me.Txt_Descricao_Veiculo = New System.Windows.Forms.TextBox()
        Me.Btn_Limpa_Veiculo = New System.Windows.Forms.Button()
        Me.Btn_Localiza_Veiculo = New System.Windows.Forms.Button()
        Me.Txt_Codigo_Veiculo = New System.Windows.Forms.TextBox()
        Me.Lbl_Codigo_Veiculo_Indicativo = New System.Windows.Forms.Label()
        Me.Gbx_Dados_Lancamento = New System.Windows.Forms.GroupBox()
        Me.Txt_Descricao_Fornecedor = New System.Windows.Forms.TextBox()
        Me.Btn_Limpa_Fornecedor = New System.Windows.Forms.Button()
        Me.Btn_Localiza_Fornecedor = New System.Windows.Forms.Button()
        Me.Txt_Codigo_Fornecedor = New System.Windows.Forms.TextBox()
        Me.Lbl_Codigo_Fornecedor = New System.Windows.Forms.Label()
        Me.Txt_Data = New System.Windows.Forms.DateTimePicker()
        Me.Txt_Codigo_Lcto = New System.Windows.Forms.TextBox()
        Me.Lst_Lancto = New System.Windows.Forms.ListView()
        Me.Lst_Lancto_Chr_Ctrl = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Lst_Lancto_Chr_Data = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Lst_Lancto_Chr_Vel_Km = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Lst_Lancto_Chr_Perc_Km = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Lst_Lancto_Chr_Litros = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Lst_Lancto_Chr_Preco_Unit = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Lst_Lancto_Chr_Vlr_Total = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Btn_Del_Lancto = New System.Windows.Forms.Button()
        Me.Btn_Add_Lancto = New System.Windows.Forms.Button()
        Me.Txt_Valor_Total = New System.Windows.Forms.TextBox()
        Me.Lbl_Valor_Total = New System.Windows.Forms.Label()
        Me.Txt_Valor_Unitario = New System.Windows.Forms.TextBox()
        Me.Lbl_Valor_Unitario = New System.Windows.Forms.Label()
        Me.Txt_Quantidade = New System.Windows.Forms.TextBox()
        Me.Lbl_Quantidade = New System.Windows.Forms.Label()
        Me.Txt_Km_Rodado = New System.Windows.Forms.TextBox()
        Me.Lbl_Km_Rodado = New System.Windows.Forms.Label()
        Me.Txt_KmOdometro = New System.Windows.Forms.TextBox()
        Me.Lbl_KmOdometro = New System.Windows.Forms.Label()
        Me.Lbl_Data = New System.Windows.Forms.Label()
        Me.Gbx_Dados_Requisicao = New System.Windows.Forms.GroupBox()
        Me.Txt_Motorista = New System.Windows.Forms.TextBox()
        Me.Lbl_Motorista = New System.Windows.Forms.Label()
        Me.Txt_Requisitante = New System.Windows.Forms.TextBox()
        Me.Lbl_Requisitante = New System.Windows.Forms.Label()
        Me.Txt_DataReq = New System.Windows.Forms.TextBox()
        Me.Lbl_DataReq = New System.Windows.Forms.Label()
        Me.Btn_Limpa_Requisicao = New System.Windows.Forms.Button()
        Me.Btn_Localiza_Requisicao = New System.Windows.Forms.Button()
        Me.Txt_Codigo_Requisicao = New System.Windows.Forms.TextBox()
        Me.Lbl_Codigo_Requisicao = New System.Windows.Forms.Label()
        Me.Sts_Barra_Situacao = New System.Windows.Forms.StatusStrip()
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatusText = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Tlp_Lancamentos = New System.Windows.Forms.TableLayoutPanel()
        Me.Pnl_Lancamentos = New System.Windows.Forms.Panel()
        Me.Tsp_Barra_Opcao.SuspendLayout()
        Me.Gbx_Dados_Veiculo.SuspendLayout()
        Me.Gbx_Dados_Lancamento.SuspendLayout()
        Me.Gbx_Dados_Requisicao.SuspendLayout()
        Me.Sts_Barra_Situacao.SuspendLayout()
        Me.Tlp_Lancamentos.SuspendLayout()
        Me.Pnl_Lancamentos.SuspendLayout()
        Me.SuspendLayout()
        'Tsp_Barra_Opcao
        Me.Tsp_Barra_Opcao.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Tsp_Barra_Opcao.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tsp_Barra_Opcao_Tsb_Novo, Me.Tsp_Barra_Opcao_Tsb_Fechar})
        Me.Tsp_Barra_Opcao.Location = New System.Drawing.Point(0, 0)
        Me.Tsp_Barra_Opcao.Name = "Tsp_Barra_Opcao"
        Me.Tsp_Barra_Opcao.Size = New System.Drawing.Size(784, 54)
        Me.Tsp_Barra_Opcao.TabIndex = 0
        Me.Tsp_Barra_Opcao.Text = "ToolStrip1"
        'Tsp_Barra_Opcao_Tsb_Novo
        Me.Tsp_Barra_Opcao_Tsb_Novo.Image = My.Resources.Resources.add
        Me.Tsp_Barra_Opcao_Tsb_Novo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcao_Tsb_Novo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcao_Tsb_Novo.Name = "Tsp_Barra_Opcao_Tsb_Novo"
        Me.Tsp_Barra_Opcao_Tsb_Novo.Size = New System.Drawing.Size(40, 51)
        Me.Tsp_Barra_Opcao_Tsb_Novo.Text = "&Novo"
        Me.Tsp_Barra_Opcao_Tsb_Novo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        'Tsp_Barra_Opcao_Tsb_Fechar
        Me.Tsp_Barra_Opcao_Tsb_Fechar.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Tsp_Barra_Opcao_Tsb_Fechar.Image = My.Resources.Resources.home
        Me.Tsp_Barra_Opcao_Tsb_Fechar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcao_Tsb_Fechar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcao_Tsb_Fechar.Name = "Tsp_Barra_Opcao_Tsb_Fechar"
        Me.Tsp_Barra_Opcao_Tsb_Fechar.Size = New System.Drawing.Size(46, 51)
        Me.Tsp_Barra_Opcao_Tsb_Fechar.Text = "&Fechar"
        Me.Tsp_Barra_Opcao_Tsb_Fechar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        'Gbx_Dados_Veiculo
        Me.Gbx_Dados_Veiculo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Gbx_Dados_Veiculo.Controls.Add(Me.Lbl_Placa)
        Me.Gbx_Dados_Veiculo.Controls.Add(Me.Txt_Indicativo)
        Me.Gbx_Dados_Veiculo.Controls.Add(Me.Txt_KmAtual)
        Me.Gbx_Dados_Veiculo.Controls.Add(Me.Lbl_KmAtual)
        Me.Gbx_Dados_Veiculo.Controls.Add(Me.Txt_Placa)
        Me.Gbx_Dados_Veiculo.Controls.Add(Me.Txt_Descricao_Veiculo)
        Me.Gbx_Dados_Veiculo.Controls.Add(Me.Btn_Limpa_Veiculo)
        Me.Gbx_Dados_Veiculo.Controls.Add(Me.Btn_Localiza_Veiculo)
        Me.Gbx_Dados_Veiculo.Controls.Add(Me.Txt_Codigo_Veiculo)
        Me.Gbx_Dados_Veiculo.Controls.Add(Me.Lbl_Codigo_Veiculo_Indicativo)
        Me.Gbx_Dados_Veiculo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gbx_Dados_Veiculo.Location = New System.Drawing.Point(12, 140)
        Me.Gbx_Dados_Veiculo.Name = "Gbx_Dados_Veiculo"
        Me.Gbx_Dados_Veiculo.Size = New System.Drawing.Size(760, 85)
        Me.Gbx_Dados_Veiculo.TabIndex = 2
        Me.Gbx_Dados_Veiculo.TabStop = False
        Me.Gbx_Dados_Veiculo.Text = "Dados do Veículo"
        'Lbl_Placa
        Me.Lbl_Placa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl_Placa.AutoSize = True
        Me.Lbl_Placa.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Placa.Location = New System.Drawing.Point(613, 26)
        Me.Lbl_Placa.Name = "Lbl_Placa"
        Me.Lbl_Placa.Size = New System.Drawing.Size(38, 15)
        Me.Lbl_Placa.TabIndex = 8
        Me.Lbl_Placa.Text = "Placa:"
        'Txt_Indicativo
        Me.Txt_Indicativo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Indicativo.Location = New System.Drawing.Point(123, 22)
        Me.Txt_Indicativo.Name = "Txt_Indicativo"
        Me.Txt_Indicativo.Size = New System.Drawing.Size(68, 23)
        Me.Txt_Indicativo.TabIndex = 2
        'Txt_KmAtual
        Me.Txt_KmAtual.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_KmAtual.Location = New System.Drawing.Point(322, 22)
        Me.Txt_KmAtual.Name = "Txt_KmAtual"
        Me.Txt_KmAtual.ReadOnly = True
        Me.Txt_KmAtual.Size = New System.Drawing.Size(102, 23)
        Me.Txt_KmAtual.TabIndex = 7
        Me.Txt_KmAtual.TabStop = False
        Me.Txt_KmAtual.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Lbl_KmAtual
        Me.Lbl_KmAtual.AutoSize = True
        Me.Lbl_KmAtual.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_KmAtual.Location = New System.Drawing.Point(257, 26)
        Me.Lbl_KmAtual.Name = "Lbl_KmAtual"
        Me.Lbl_KmAtual.Size = New System.Drawing.Size(59, 15)
        Me.Lbl_KmAtual.TabIndex = 6
        Me.Lbl_KmAtual.Text = "Km Atual:"
        'Txt_Placa
        Me.Txt_Placa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Placa.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Placa.Location = New System.Drawing.Point(657, 22)
        Me.Txt_Placa.Name = "Txt_Placa"
        Me.Txt_Placa.ReadOnly = True
        Me.Txt_Placa.Size = New System.Drawing.Size(97, 23)
        Me.Txt_Placa.TabIndex = 9
        Me.Txt_Placa.TabStop = False
        'Txt_Descricao_Veiculo
        Me.Txt_Descricao_Veiculo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Descricao_Veiculo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Descricao_Veiculo.Location = New System.Drawing.Point(71, 51)
        Me.Txt_Descricao_Veiculo.Name = "Txt_Descricao_Veiculo"
        Me.Txt_Descricao_Veiculo.ReadOnly = True
        Me.Txt_Descricao_Veiculo.Size = New System.Drawing.Size(683, 23)
        Me.Txt_Descricao_Veiculo.TabIndex = 5
        Me.Txt_Descricao_Veiculo.TabStop = False
        'Btn_Limpa_Veiculo
        Me.Btn_Limpa_Veiculo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Limpa_Veiculo.Image = My.Resources.Resources.remove1
        Me.Btn_Limpa_Veiculo.Location = New System.Drawing.Point(216, 22)
        Me.Btn_Limpa_Veiculo.Name = "Btn_Limpa_Veiculo"
        Me.Btn_Limpa_Veiculo.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Limpa_Veiculo.TabIndex = 4
        Me.Btn_Limpa_Veiculo.UseVisualStyleBackColor = True
        'Btn_Localiza_Veiculo
        Me.Btn_Localiza_Veiculo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Localiza_Veiculo.Image = My.Resources.Resources.search1
        Me.Btn_Localiza_Veiculo.Location = New System.Drawing.Point(193, 22)
        Me.Btn_Localiza_Veiculo.Name = "Btn_Localiza_Veiculo"
        Me.Btn_Localiza_Veiculo.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Localiza_Veiculo.TabIndex = 3
        Me.Btn_Localiza_Veiculo.UseVisualStyleBackColor = True
        'Txt_Codigo_Veiculo
        Me.Txt_Codigo_Veiculo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Codigo_Veiculo.Location = New System.Drawing.Point(71, 22)
        Me.Txt_Codigo_Veiculo.Name = "Txt_Codigo_Veiculo"
        Me.Txt_Codigo_Veiculo.Size = New System.Drawing.Size(50, 23)
        Me.Txt_Codigo_Veiculo.TabIndex = 1
        'Lbl_Codigo_Veiculo_Indicativo
        Me.Lbl_Codigo_Veiculo_Indicativo.AutoSize = True
        Me.Lbl_Codigo_Veiculo_Indicativo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Codigo_Veiculo_Indicativo.Location = New System.Drawing.Point(6, 26)
        Me.Lbl_Codigo_Veiculo_Indicativo.Name = "Lbl_Codigo_Veiculo_Indicativo"
        Me.Lbl_Codigo_Veiculo_Indicativo.Size = New System.Drawing.Size(60, 15)
        Me.Lbl_Codigo_Veiculo_Indicativo.TabIndex = 0
        Me.Lbl_Codigo_Veiculo_Indicativo.Text = "Cód./Ind.:"
        'Gbx_Dados_Lancamento
        Me.Gbx_Dados_Lancamento.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Gbx_Dados_Lancamento.Controls.Add(Me.Tlp_Lancamentos)
        Me.Gbx_Dados_Lancamento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gbx_Dados_Lancamento.Location = New System.Drawing.Point(12, 225)
        Me.Gbx_Dados_Lancamento.Name = "Gbx_Dados_Lancamento"
        Me.Gbx_Dados_Lancamento.Size = New System.Drawing.Size(760, 295)
        Me.Gbx_Dados_Lancamento.TabIndex = 3
        Me.Gbx_Dados_Lancamento.TabStop = False
        Me.Gbx_Dados_Lancamento.Text = "Lançamentos"
        'Txt_Descricao_Fornecedor
        Me.Txt_Descricao_Fornecedor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Descricao_Fornecedor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Descricao_Fornecedor.Location = New System.Drawing.Point(234, 6)
        Me.Txt_Descricao_Fornecedor.Name = "Txt_Descricao_Fornecedor"
        Me.Txt_Descricao_Fornecedor.ReadOnly = True
        Me.Txt_Descricao_Fornecedor.Size = New System.Drawing.Size(511, 23)
        Me.Txt_Descricao_Fornecedor.TabIndex = 4
        Me.Txt_Descricao_Fornecedor.TabStop = False
        'Btn_Limpa_Fornecedor
        Me.Btn_Limpa_Fornecedor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Limpa_Fornecedor.Image = My.Resources.Resources.remove1
        Me.Btn_Limpa_Fornecedor.Location = New System.Drawing.Point(210, 6)
        Me.Btn_Limpa_Fornecedor.Name = "Btn_Limpa_Fornecedor"
        Me.Btn_Limpa_Fornecedor.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Limpa_Fornecedor.TabIndex = 3
        Me.Btn_Limpa_Fornecedor.UseVisualStyleBackColor = True
        'Btn_Localiza_Fornecedor
        Me.Btn_Localiza_Fornecedor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Localiza_Fornecedor.Image = My.Resources.Resources.search1
        Me.Btn_Localiza_Fornecedor.Location = New System.Drawing.Point(187, 6)
        Me.Btn_Localiza_Fornecedor.Name = "Btn_Localiza_Fornecedor"
        Me.Btn_Localiza_Fornecedor.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Localiza_Fornecedor.TabIndex = 2
        Me.Btn_Localiza_Fornecedor.UseVisualStyleBackColor = True
        'Txt_Codigo_Fornecedor
        Me.Txt_Codigo_Fornecedor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Codigo_Fornecedor.Location = New System.Drawing.Point(74, 7)
        Me.Txt_Codigo_Fornecedor.Name = "Txt_Codigo_Fornecedor"
        Me.Txt_Codigo_Fornecedor.Size = New System.Drawing.Size(111, 23)
        Me.Txt_Codigo_Fornecedor.TabIndex = 1
        'Lbl_Codigo_Fornecedor
        Me.Lbl_Codigo_Fornecedor.AutoSize = True
        Me.Lbl_Codigo_Fornecedor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Codigo_Fornecedor.Location = New System.Drawing.Point(22, 10)
        Me.Lbl_Codigo_Fornecedor.Name = "Lbl_Codigo_Fornecedor"
        Me.Lbl_Codigo_Fornecedor.Size = New System.Drawing.Size(46, 15)
        Me.Lbl_Codigo_Fornecedor.TabIndex = 0
        Me.Lbl_Codigo_Fornecedor.Text = "Fornec:"
        'Txt_Data
        Me.Txt_Data.CalendarFont = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Data.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Data.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Txt_Data.Location = New System.Drawing.Point(74, 36)
        Me.Txt_Data.Name = "Txt_Data"
        Me.Txt_Data.Size = New System.Drawing.Size(111, 23)
        Me.Txt_Data.TabIndex = 6
        'Txt_Codigo_Lcto
        Me.Txt_Codigo_Lcto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Codigo_Lcto.Enabled = False
        Me.Txt_Codigo_Lcto.Location = New System.Drawing.Point(638, 28)
        Me.Txt_Codigo_Lcto.Name = "Txt_Codigo_Lcto"
        Me.Txt_Codigo_Lcto.ReadOnly = True
        Me.Txt_Codigo_Lcto.Size = New System.Drawing.Size(73, 23)
        Me.Txt_Codigo_Lcto.TabIndex = 20
        Me.Txt_Codigo_Lcto.TabStop = False
        Me.Txt_Codigo_Lcto.Visible = False
        'Lst_Lancto
        Me.Lst_Lancto.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Lst_Lancto_Chr_Ctrl, Me.Lst_Lancto_Chr_Data, Me.Lst_Lancto_Chr_Vel_Km, Me.Lst_Lancto_Chr_Perc_Km, Me.Lst_Lancto_Chr_Litros, Me.Lst_Lancto_Chr_Preco_Unit, Me.Lst_Lancto_Chr_Vlr_Total})
        Me.Lst_Lancto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lst_Lancto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lst_Lancto.FullRowSelect = True
        Me.Lst_Lancto.HideSelection = False
        Me.Lst_Lancto.Location = New System.Drawing.Point(3, 104)
        Me.Lst_Lancto.MultiSelect = False
        Me.Lst_Lancto.Name = "Lst_Lancto"
        Me.Lst_Lancto.Size = New System.Drawing.Size(748, 166)
        Me.Lst_Lancto.SmallImageList = Me.ImageList1
        Me.Lst_Lancto.TabIndex = 1
        Me.Lst_Lancto.UseCompatibleStateImageBehavior = False
        Me.Lst_Lancto.View = System.Windows.Forms.View.Details
        'Lst_Lancto_Chr_Ctrl
        Me.Lst_Lancto_Chr_Ctrl.Text = ""
        Me.Lst_Lancto_Chr_Ctrl.Width = 24
        'Lst_Lancto_Chr_Data
        Me.Lst_Lancto_Chr_Data.Text = "Data"
        Me.Lst_Lancto_Chr_Data.Width = 90
        'Lst_Lancto_Chr_Vel_Km
        Me.Lst_Lancto_Chr_Vel_Km.Text = "Vel. Km"
        Me.Lst_Lancto_Chr_Vel_Km.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Lst_Lancto_Chr_Vel_Km.Width = 80
        'Lst_Lancto_Chr_Perc_Km
        Me.Lst_Lancto_Chr_Perc_Km.Text = "Perc. Km"
        Me.Lst_Lancto_Chr_Perc_Km.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Lst_Lancto_Chr_Perc_Km.Width = 80
        'Lst_Lancto_Chr_Litros
        Me.Lst_Lancto_Chr_Litros.Text = "Litros"
        Me.Lst_Lancto_Chr_Litros.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Lst_Lancto_Chr_Preco_Unit
        Me.Lst_Lancto_Chr_Preco_Unit.Text = "Preço/L"
        Me.Lst_Lancto_Chr_Preco_Unit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Lst_Lancto_Chr_Vlr_Total
        Me.Lst_Lancto_Chr_Vlr_Total.Text = "Valor Total"
        Me.Lst_Lancto_Chr_Vlr_Total.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Lst_Lancto_Chr_Vlr_Total.Width = 98
        'ImageList1
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "lock.png")
        'Btn_Del_Lancto
        Me.Btn_Del_Lancto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_Del_Lancto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Del_Lancto.Image = My.Resources.Resources.remove1
        Me.Btn_Del_Lancto.Location = New System.Drawing.Point(722, 65)
        Me.Btn_Del_Lancto.Name = "Btn_Del_Lancto"
        Me.Btn_Del_Lancto.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Del_Lancto.TabIndex = 18
        Me.Btn_Del_Lancto.UseVisualStyleBackColor = True
        'Btn_Add_Lancto
        Me.Btn_Add_Lancto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_Add_Lancto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Add_Lancto.Image = My.Resources.Resources.add1
        Me.Btn_Add_Lancto.Location = New System.Drawing.Point(722, 36)
        Me.Btn_Add_Lancto.Name = "Btn_Add_Lancto"
        Me.Btn_Add_Lancto.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Add_Lancto.TabIndex = 17
        Me.Btn_Add_Lancto.UseVisualStyleBackColor = True
        'Txt_Valor_Total
        Me.Txt_Valor_Total.AccessibleDescription = "Valor Total da Nota Fiscal"
        Me.Txt_Valor_Total.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Valor_Total.Location = New System.Drawing.Point(598, 65)
        Me.Txt_Valor_Total.Name = "Txt_Valor_Total"
        Me.Txt_Valor_Total.ReadOnly = True
        Me.Txt_Valor_Total.Size = New System.Drawing.Size(111, 23)
        Me.Txt_Valor_Total.TabIndex = 16
        Me.Txt_Valor_Total.TabStop = False
        Me.Txt_Valor_Total.Text = "0"
        Me.Txt_Valor_Total.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Lbl_Valor_Total
        Me.Lbl_Valor_Total.AutoSize = True
        Me.Lbl_Valor_Total.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Valor_Total.Location = New System.Drawing.Point(506, 68)
        Me.Lbl_Valor_Total.Name = "Lbl_Valor_Total"
        Me.Lbl_Valor_Total.Size = New System.Drawing.Size(88, 15)
        Me.Lbl_Valor_Total.TabIndex = 15
        Me.Lbl_Valor_Total.Text = "Valor Total (R$):"
        'Txt_Valor_Unitario
        Me.Txt_Valor_Unitario.AccessibleDescription = "Valor Unitário em Reais"
        Me.Txt_Valor_Unitario.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Valor_Unitario.Location = New System.Drawing.Point(348, 65)
        Me.Txt_Valor_Unitario.Name = "Txt_Valor_Unitario"
        Me.Txt_Valor_Unitario.Size = New System.Drawing.Size(111, 23)
        Me.Txt_Valor_Unitario.TabIndex = 12
        Me.Txt_Valor_Unitario.Text = "0"
        Me.Txt_Valor_Unitario.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Lbl_Valor_Unitario
        Me.Lbl_Valor_Unitario.AutoSize = True
        Me.Lbl_Valor_Unitario.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Valor_Unitario.Location = New System.Drawing.Point(239, 68)
        Me.Lbl_Valor_Unitario.Name = "Lbl_Valor_Unitario"
        Me.Lbl_Valor_Unitario.Size = New System.Drawing.Size(105, 15)
        Me.Lbl_Valor_Unitario.TabIndex = 11
        Me.Lbl_Valor_Unitario.Text = "Valor Unitário (R$):"
        'Txt_Quantidade
        Me.Txt_Quantidade.AccessibleDescription = "Quantidade em Litros"
        Me.Txt_Quantidade.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Quantidade.Location = New System.Drawing.Point(74, 65)
        Me.Txt_Quantidade.Name = "Txt_Quantidade"
        Me.Txt_Quantidade.Size = New System.Drawing.Size(111, 23)
        Me.Txt_Quantidade.TabIndex = 10
        Me.Txt_Quantidade.Text = "0"
        Me.Txt_Quantidade.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Lbl_Quantidade
        Me.Lbl_Quantidade.AutoSize = True
        Me.Lbl_Quantidade.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Quantidade.Location = New System.Drawing.Point(5, 68)
        Me.Lbl_Quantidade.Name = "Lbl_Quantidade"
        Me.Lbl_Quantidade.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_Quantidade.TabIndex = 9
        Me.Lbl_Quantidade.Text = "Quant. (L):"
        'Txt_Km_Rodado
        Me.Txt_Km_Rodado.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Km_Rodado.Location = New System.Drawing.Point(598, 36)
        Me.Txt_Km_Rodado.Name = "Txt_Km_Rodado"
        Me.Txt_Km_Rodado.ReadOnly = True
        Me.Txt_Km_Rodado.Size = New System.Drawing.Size(111, 23)
        Me.Txt_Km_Rodado.TabIndex = 14
        Me.Txt_Km_Rodado.TabStop = False
        Me.Txt_Km_Rodado.Text = "0"
        Me.Txt_Km_Rodado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Lbl_Km_Rodado
        Me.Lbl_Km_Rodado.AutoSize = True
        Me.Lbl_Km_Rodado.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Km_Rodado.Location = New System.Drawing.Point(506, 40)
        Me.Lbl_Km_Rodado.Name = "Lbl_Km_Rodado"
        Me.Lbl_Km_Rodado.Size = New System.Drawing.Size(86, 15)
        Me.Lbl_Km_Rodado.TabIndex = 13
        Me.Lbl_Km_Rodado.Text = "Km Percorrido:"
        'Txt_KmOdometro
        Me.Txt_KmOdometro.AccessibleDescription = "Km de Velocímetro"
        Me.Txt_KmOdometro.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_KmOdometro.Location = New System.Drawing.Point(348, 36)
        Me.Txt_KmOdometro.Name = "Txt_KmOdometro"
        Me.Txt_KmOdometro.Size = New System.Drawing.Size(111, 23)
        Me.Txt_KmOdometro.TabIndex = 8
        Me.Txt_KmOdometro.Text = "0"
        Me.Txt_KmOdometro.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Lbl_KmOdometro
        Me.Lbl_KmOdometro.AutoSize = True
        Me.Lbl_KmOdometro.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_KmOdometro.Location = New System.Drawing.Point(239, 40)
        Me.Lbl_KmOdometro.Name = "Lbl_KmOdometro"
        Me.Lbl_KmOdometro.Size = New System.Drawing.Size(101, 15)
        Me.Lbl_KmOdometro.TabIndex = 7
        Me.Lbl_KmOdometro.Text = "Hodômetro (Km):"
        'Lbl_Data
        Me.Lbl_Data.AutoSize = True
        Me.Lbl_Data.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Data.Location = New System.Drawing.Point(34, 40)
        Me.Lbl_Data.Name = "Lbl_Data"
        Me.Lbl_Data.Size = New System.Drawing.Size(34, 15)
        Me.Lbl_Data.TabIndex = 5
        Me.Lbl_Data.Text = "Data:"
        'Gbx_Dados_Requisicao
        Me.Gbx_Dados_Requisicao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Gbx_Dados_Requisicao.Controls.Add(Me.Txt_Motorista)
        Me.Gbx_Dados_Requisicao.Controls.Add(Me.Lbl_Motorista)
        Me.Gbx_Dados_Requisicao.Controls.Add(Me.Txt_Requisitante)
        Me.Gbx_Dados_Requisicao.Controls.Add(Me.Lbl_Requisitante)
        Me.Gbx_Dados_Requisicao.Controls.Add(Me.Txt_DataReq)
        Me.Gbx_Dados_Requisicao.Controls.Add(Me.Lbl_DataReq)
        Me.Gbx_Dados_Requisicao.Controls.Add(Me.Btn_Limpa_Requisicao)
        Me.Gbx_Dados_Requisicao.Controls.Add(Me.Btn_Localiza_Requisicao)
        Me.Gbx_Dados_Requisicao.Controls.Add(Me.Txt_Codigo_Requisicao)
        Me.Gbx_Dados_Requisicao.Controls.Add(Me.Lbl_Codigo_Requisicao)
        Me.Gbx_Dados_Requisicao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gbx_Dados_Requisicao.Location = New System.Drawing.Point(12, 57)
        Me.Gbx_Dados_Requisicao.Name = "Gbx_Dados_Requisicao"
        Me.Gbx_Dados_Requisicao.Size = New System.Drawing.Size(760, 83)
        Me.Gbx_Dados_Requisicao.TabIndex = 1
        Me.Gbx_Dados_Requisicao.TabStop = False
        Me.Gbx_Dados_Requisicao.Text = "Requisição de Combustível"
        'Txt_Motorista
        Me.Txt_Motorista.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Motorista.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Motorista.Location = New System.Drawing.Point(322, 51)
        Me.Txt_Motorista.Name = "Txt_Motorista"
        Me.Txt_Motorista.ReadOnly = True
        Me.Txt_Motorista.Size = New System.Drawing.Size(432, 23)
        Me.Txt_Motorista.TabIndex = 9
        Me.Txt_Motorista.TabStop = False
        'Lbl_Motorista
        Me.Lbl_Motorista.AutoSize = True
        Me.Lbl_Motorista.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Motorista.Location = New System.Drawing.Point(245, 54)
        Me.Lbl_Motorista.Name = "Lbl_Motorista"
        Me.Lbl_Motorista.Size = New System.Drawing.Size(61, 15)
        Me.Lbl_Motorista.TabIndex = 8
        Me.Lbl_Motorista.Text = "Motorista:"
        'Txt_Requisitante
        Me.Txt_Requisitante.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Requisitante.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Requisitante.Location = New System.Drawing.Point(322, 23)
        Me.Txt_Requisitante.Name = "Txt_Requisitante"
        Me.Txt_Requisitante.ReadOnly = True
        Me.Txt_Requisitante.Size = New System.Drawing.Size(432, 23)
        Me.Txt_Requisitante.TabIndex = 5
        Me.Txt_Requisitante.TabStop = False
        'Lbl_Requisitante
        Me.Lbl_Requisitante.AutoSize = True
        Me.Lbl_Requisitante.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Requisitante.Location = New System.Drawing.Point(245, 26)
        Me.Lbl_Requisitante.Name = "Lbl_Requisitante"
        Me.Lbl_Requisitante.Size = New System.Drawing.Size(75, 15)
        Me.Lbl_Requisitante.TabIndex = 4
        Me.Lbl_Requisitante.Text = "Requisitante:"
        'Txt_DataReq
        Me.Txt_DataReq.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_DataReq.Location = New System.Drawing.Point(71, 51)
        Me.Txt_DataReq.Name = "Txt_DataReq"
        Me.Txt_DataReq.ReadOnly = True
        Me.Txt_DataReq.Size = New System.Drawing.Size(120, 23)
        Me.Txt_DataReq.TabIndex = 7
        Me.Txt_DataReq.TabStop = False
        Me.Txt_DataReq.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Lbl_DataReq
        Me.Lbl_DataReq.AutoSize = True
        Me.Lbl_DataReq.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_DataReq.Location = New System.Drawing.Point(31, 54)
        Me.Lbl_DataReq.Name = "Lbl_DataReq"
        Me.Lbl_DataReq.Size = New System.Drawing.Size(34, 15)
        Me.Lbl_DataReq.TabIndex = 6
        Me.Lbl_DataReq.Text = "Data:"
        'Btn_Limpa_Requisicao
        Me.Btn_Limpa_Requisicao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Limpa_Requisicao.Image = My.Resources.Resources.remove1
        Me.Btn_Limpa_Requisicao.Location = New System.Drawing.Point(216, 22)
        Me.Btn_Limpa_Requisicao.Name = "Btn_Limpa_Requisicao"
        Me.Btn_Limpa_Requisicao.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Limpa_Requisicao.TabIndex = 3
        Me.Btn_Limpa_Requisicao.UseVisualStyleBackColor = True
        'Btn_Localiza_Requisicao
        Me.Btn_Localiza_Requisicao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Localiza_Requisicao.Image = My.Resources.Resources.search1
        Me.Btn_Localiza_Requisicao.Location = New System.Drawing.Point(193, 22)
        Me.Btn_Localiza_Requisicao.Name = "Btn_Localiza_Requisicao"
        Me.Btn_Localiza_Requisicao.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Localiza_Requisicao.TabIndex = 2
        Me.Btn_Localiza_Requisicao.UseVisualStyleBackColor = True
        'Txt_Codigo_Requisicao
        Me.Txt_Codigo_Requisicao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Codigo_Requisicao.Location = New System.Drawing.Point(71, 22)
        Me.Txt_Codigo_Requisicao.Name = "Txt_Codigo_Requisicao"
        Me.Txt_Codigo_Requisicao.Size = New System.Drawing.Size(120, 23)
        Me.Txt_Codigo_Requisicao.TabIndex = 1
        'Lbl_Codigo_Requisicao
        Me.Lbl_Codigo_Requisicao.AutoSize = True
        Me.Lbl_Codigo_Requisicao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Codigo_Requisicao.Location = New System.Drawing.Point(16, 25)
        Me.Lbl_Codigo_Requisicao.Name = "Lbl_Codigo_Requisicao"
        Me.Lbl_Codigo_Requisicao.Size = New System.Drawing.Size(49, 15)
        Me.Lbl_Codigo_Requisicao.TabIndex = 0
        Me.Lbl_Codigo_Requisicao.Text = "Código:"
        'Sts_Barra_Situacao
        Me.Sts_Barra_Situacao.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.Sts_Barra_Situacao.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblStatus, Me.lblStatusText})
        Me.Sts_Barra_Situacao.Location = New System.Drawing.Point(0, 523)
        Me.Sts_Barra_Situacao.Name = "Sts_Barra_Situacao"
        Me.Sts_Barra_Situacao.Size = New System.Drawing.Size(784, 22)
        Me.Sts_Barra_Situacao.TabIndex = 4
        Me.Sts_Barra_Situacao.Text = "StatusStrip1"
        'lblStatus
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(0, 17)
        'lblStatusText
        Me.lblStatusText.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatusText.Name = "lblStatusText"
        Me.lblStatusText.Size = New System.Drawing.Size(0, 17)
        'Tlp_Lancamentos
        Me.Tlp_Lancamentos.ColumnCount = 1
        Me.Tlp_Lancamentos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Tlp_Lancamentos.Controls.Add(Me.Pnl_Lancamentos, 0, 0)
        Me.Tlp_Lancamentos.Controls.Add(Me.Lst_Lancto, 0, 1)
        Me.Tlp_Lancamentos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tlp_Lancamentos.Location = New System.Drawing.Point(3, 19)
        Me.Tlp_Lancamentos.Name = "Tlp_Lancamentos"
        Me.Tlp_Lancamentos.RowCount = 2
        Me.Tlp_Lancamentos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 101.0!))
        Me.Tlp_Lancamentos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Tlp_Lancamentos.Size = New System.Drawing.Size(754, 273)
        Me.Tlp_Lancamentos.TabIndex = 0
        'Pnl_Lancamentos
        Me.Pnl_Lancamentos.Controls.Add(Me.Txt_Codigo_Fornecedor)
        Me.Pnl_Lancamentos.Controls.Add(Me.Lbl_Data)
        Me.Pnl_Lancamentos.Controls.Add(Me.Txt_Descricao_Fornecedor)
        Me.Pnl_Lancamentos.Controls.Add(Me.Lbl_KmOdometro)
        Me.Pnl_Lancamentos.Controls.Add(Me.Btn_Limpa_Fornecedor)
        Me.Pnl_Lancamentos.Controls.Add(Me.Txt_KmOdometro)
        Me.Pnl_Lancamentos.Controls.Add(Me.Btn_Localiza_Fornecedor)
        Me.Pnl_Lancamentos.Controls.Add(Me.Lbl_Km_Rodado)
        Me.Pnl_Lancamentos.Controls.Add(Me.Txt_Km_Rodado)
        Me.Pnl_Lancamentos.Controls.Add(Me.Lbl_Codigo_Fornecedor)
        Me.Pnl_Lancamentos.Controls.Add(Me.Lbl_Quantidade)
        Me.Pnl_Lancamentos.Controls.Add(Me.Txt_Data)
        Me.Pnl_Lancamentos.Controls.Add(Me.Txt_Quantidade)
        Me.Pnl_Lancamentos.Controls.Add(Me.Lbl_Valor_Unitario)
        Me.Pnl_Lancamentos.Controls.Add(Me.Btn_Del_Lancto)
        Me.Pnl_Lancamentos.Controls.Add(Me.Txt_Valor_Unitario)
        Me.Pnl_Lancamentos.Controls.Add(Me.Btn_Add_Lancto)
        Me.Pnl_Lancamentos.Controls.Add(Me.Lbl_Valor_Total)
        Me.Pnl_Lancamentos.Controls.Add(Me.Txt_Valor_Total)
        Me.Pnl_Lancamentos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pnl_Lancamentos.Location = New System.Drawing.Point(3, 3)
        Me.Pnl_Lancamentos.Name = "Pnl_Lancamentos"
        Me.Pnl_Lancamentos.Size = New System.Drawing.Size(748, 95)
        Me.Pnl_Lancamentos.TabIndex = 0
        'frmCustoCombustivel
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 545)
        Me.Controls.Add(Me.Txt_Codigo_Lcto)
        Me.Controls.Add(Me.Sts_Barra_Situacao)
        Me.Controls.Add(Me.Tsp_Barra_Opcao)
        Me.Controls.Add(Me.Gbx_Dados_Requisicao)
        Me.Controls.Add(Me.Gbx_Dados_Veiculo)
        Me.Controls.Add(Me.Gbx_Dados_Lancamento)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(800, 584)
        Me.Name = "frmCustoCombustivel"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lançamento de Custo de Combustível"
        Me.Tsp_Barra_Opcao.ResumeLayout(False)
        Me.Tsp_Barra_Opcao.PerformLayout()
        Me.Gbx_Dados_Veiculo.ResumeLayout(False)
        Me.Gbx_Dados_Veiculo.PerformLayout()
        Me.Gbx_Dados_Lancamento.ResumeLayout(False)
        Me.Gbx_Dados_Requisicao.ResumeLayout(False)
        Me.Gbx_Dados_Requisicao.PerformLayout()
        Me.Sts_Barra_Situacao.ResumeLayout(False)
        Me.Sts_Barra_Situacao.PerformLayout()
        Me.Tlp_Lancamentos.ResumeLayout(False)
        Me.Pnl_Lancamentos.ResumeLayout(False)
        Me.Pnl_Lancamentos.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Tsp_Barra_Opcao As System.Windows.Forms.ToolStrip
    Friend WithEvents Tsp_Barra_Opcao_Tsb_Novo As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcao_Tsb_Fechar As System.Windows.Forms.ToolStripButton
    Friend WithEvents Gbx_Dados_Veiculo As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_KmAtual As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_KmAtual As System.Windows.Forms.Label
    Friend WithEvents Txt_Placa As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Descricao_Veiculo As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Limpa_Veiculo As System.Windows.Forms.Button
    Friend WithEvents Btn_Localiza_Veiculo As System.Windows.Forms.Button
    Friend WithEvents Txt_Codigo_Veiculo As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Codigo_Veiculo_Indicativo As System.Windows.Forms.Label
    Friend WithEvents Gbx_Dados_Lancamento As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_KmOdometro As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_KmOdometro As System.Windows.Forms.Label
    Friend WithEvents Lbl_Data As System.Windows.Forms.Label
    Friend WithEvents Txt_Km_Rodado As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Km_Rodado As System.Windows.Forms.Label
    Friend WithEvents Lst_Lancto As System.Windows.Forms.ListView
    Friend WithEvents Lst_Lancto_Chr_Data As System.Windows.Forms.ColumnHeader
    Friend WithEvents Lst_Lancto_Chr_Vel_Km As System.Windows.Forms.ColumnHeader
    Friend WithEvents Lst_Lancto_Chr_Perc_Km As System.Windows.Forms.ColumnHeader
    Friend WithEvents Lst_Lancto_Chr_Litros As System.Windows.Forms.ColumnHeader
    Friend WithEvents Lst_Lancto_Chr_Preco_Unit As System.Windows.Forms.ColumnHeader
    Friend WithEvents Lst_Lancto_Chr_Vlr_Total As System.Windows.Forms.ColumnHeader
    Friend WithEvents Btn_Del_Lancto As System.Windows.Forms.Button
    Friend WithEvents Btn_Add_Lancto As System.Windows.Forms.Button
    Friend WithEvents Txt_Valor_Total As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Valor_Total As System.Windows.Forms.Label
    Friend WithEvents Txt_Valor_Unitario As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Valor_Unitario As System.Windows.Forms.Label
    Friend WithEvents Txt_Quantidade As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Quantidade As System.Windows.Forms.Label
    Friend WithEvents Lst_Lancto_Chr_Ctrl As System.Windows.Forms.ColumnHeader
    Friend WithEvents Txt_Codigo_Lcto As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Data As System.Windows.Forms.DateTimePicker
    Friend WithEvents Txt_Descricao_Fornecedor As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Limpa_Fornecedor As System.Windows.Forms.Button
    Friend WithEvents Btn_Localiza_Fornecedor As System.Windows.Forms.Button
    Friend WithEvents Txt_Codigo_Fornecedor As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Codigo_Fornecedor As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Gbx_Dados_Requisicao As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_Motorista As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Motorista As System.Windows.Forms.Label
    Friend WithEvents Txt_Requisitante As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Requisitante As System.Windows.Forms.Label
    Friend WithEvents Txt_DataReq As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_DataReq As System.Windows.Forms.Label
    Friend WithEvents Btn_Limpa_Requisicao As System.Windows.Forms.Button
    Friend WithEvents Btn_Localiza_Requisicao As System.Windows.Forms.Button
    Friend WithEvents Txt_Codigo_Requisicao As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Codigo_Requisicao As System.Windows.Forms.Label
    Friend WithEvents Txt_Indicativo As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Placa As System.Windows.Forms.Label
    Friend WithEvents Sts_Barra_Situacao As System.Windows.Forms.StatusStrip
    Friend WithEvents lblStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblStatusText As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Tlp_Lancamentos As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Pnl_Lancamentos As System.Windows.Forms.Panel
End Class
