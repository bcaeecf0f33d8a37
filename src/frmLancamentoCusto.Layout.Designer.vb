Partial Class frmLancamentoCusto
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLancamentoCusto))
        Me.Txt_Codigo_Principal = New System.Windows.Forms.TextBox()
        Me.Gbx_Veiculo = New System.Windows.Forms.GroupBox()
        Me.Txt_Placa = New System.Windows.Forms.TextBox()
        Me.Txt_Indicativo = New System.Windows.Forms.TextBox()
        Me.Btn_Limpa_Veiculo = New System.Windows.Forms.Button()
        Me.Btn_Localizar_Veiculo = New System.Windows.Forms.Button()
        Me.Txt_Descricao_Veiculo = New System.Windows.Forms.TextBox()
        Me.Txt_Codigo_Veiculo = New System.Windows.Forms.TextBox()
        Me.Lbl_Codigo_Veiculo = New System.Windows.Forms.Label()
        Me.Gbx_Informacoes_Custo = New System.Windows.Forms.GroupBox()
        Me.Btn_Atualizar_Tipo_Custo = New System.Windows.Forms.Button()
        Me.Txt_Valor_Custo = New System.Windows.Forms.TextBox()
        Me.Lbl_Valor_Custo = New System.Windows.Forms.Label()
        Me.Cmb_Tipo_Custo = New System.Windows.Forms.ComboBox()
        Me.Lbl_Tipo_Custo = New System.Windows.Forms.Label()
        Me.Dtp_Data_Lancamento = New System.Windows.Forms.DateTimePicker()
        Me.Lbl_Data_Custo = New System.Windows.Forms.Label()
        Me.Txt_Codigo_Custo = New System.Windows.Forms.TextBox()
        Me.Lbl_Codigo_Custo = New System.Windows.Forms.Label()
        Me.Txt_Codigo_Veiculo_Principal = New System.Windows.Forms.TextBox()
        Me.Gbx_Veiculo_Observacao = New System.Windows.Forms.GroupBox()
        Me.Txt_Observacoes = New System.Windows.Forms.TextBox()
        Me.Tcl_Dados = New System.Windows.Forms.TabControl()
        Me.Tcl_Dados_Tpg_Veiculo = New System.Windows.Forms.TabPage()
        Me.Tcl_Dados_Tpg_Nota_Fiscal = New System.Windows.Forms.TabPage()
        Me.Gbx_Produtos = New System.Windows.Forms.GroupBox()
        Me.Tlp_Produtos = New System.Windows.Forms.TableLayoutPanel()
        Me.Pnl_Produto = New System.Windows.Forms.Panel()
        Me.Txt_Codigo_Produto = New System.Windows.Forms.TextBox()
        Me.Lbl_Codigo_Produto = New System.Windows.Forms.Label()
        Me.Btn_Excluir_Produto = New System.Windows.Forms.Button()
        Me.Btn_Localizar_Produto = New System.Windows.Forms.Button()
        Me.Btn_Adicionar_Produto = New System.Windows.Forms.Button()
        Me.Btn_Limpa_Produto = New System.Windows.Forms.Button()
        Me.Txt_Valor_Total_Produto = New System.Windows.Forms.TextBox()
        Me.Txt_Descricao_Produto = New System.Windows.Forms.TextBox()
        Me.Lbl_Valor_Total_Produto = New System.Windows.Forms.Label()
        Me.Txt_Unidade_Produto = New System.Windows.Forms.TextBox()
        Me.Txt_Quantidade_Produto = New System.Windows.Forms.TextBox()
        Me.Lbl_Quantidade_Produto = New System.Windows.Forms.Label()
        Me.Lst_Produtos = New System.Windows.Forms.ListView()
        Me.Lst_Produtos_Chr_Codigo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Lst_Produtos_Chr_Descricao = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Lst_Produtos_Chr_Unidade = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Lst_Produtos_Chr_Qtde = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Lst_Produtos_Chr_Vlr_Unitario = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Lst_Produtos_Chr_Vlr_Total = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Gbx_Dados_Nota_Fiscal = New System.Windows.Forms.GroupBox()
        Me.Txt_Descricao_Fornecedor = New System.Windows.Forms.TextBox()
        Me.Btn_Limpa_Fornecedor = New System.Windows.Forms.Button()
        Me.Btn_Localizar_Fornecedor = New System.Windows.Forms.Button()
        Me.Txt_Codigo_Fornecedor = New System.Windows.Forms.TextBox()
        Me.Lbl_Codigo_Fornecedor = New System.Windows.Forms.Label()
        Me.Txt_Valor_Total_Nf = New System.Windows.Forms.TextBox()
        Me.Lbl_Valor_Total_Nf = New System.Windows.Forms.Label()
        Me.Txt_Cfop_Nf = New System.Windows.Forms.TextBox()
        Me.Lbl_Cfop_Nf = New System.Windows.Forms.Label()
        Me.Dtp_Data_Emissao_Nf = New System.Windows.Forms.DateTimePicker()
        Me.Lbl_Data_Emissao_Nf = New System.Windows.Forms.Label()
        Me.Txt_Numero_Nf = New System.Windows.Forms.TextBox()
        Me.Lbl_Numero_Nota_Fiscal = New System.Windows.Forms.Label()
        Me.Tcl_Dados_Tpg_Manutencao = New System.Windows.Forms.TabPage()
        Me.Gbx_Dados_Manutencao = New System.Windows.Forms.GroupBox()
        Me.Tlp_Dados_Manutencao = New System.Windows.Forms.TableLayoutPanel()
        Me.Gbx_Dados_Manutencao_Observacao = New System.Windows.Forms.GroupBox()
        Me.Txt_Observacao_MP = New System.Windows.Forms.TextBox()
        Me.Pnl_Dados_Manutencao = New System.Windows.Forms.Panel()
        Me.Txt_Km_Instalacao_MP = New System.Windows.Forms.TextBox()
        Me.Dtp_Data_Instalacao_MP = New System.Windows.Forms.DateTimePicker()
        Me.Lbl_Data_Instalacao_MP = New System.Windows.Forms.Label()
        Me.Txt_Km_Proxima_Instalacao_MP = New System.Windows.Forms.TextBox()
        Me.Lbl_Km_Instalacao_MP = New System.Windows.Forms.Label()
        Me.Lbl_Km_Proxima_Instalacao_MP = New System.Windows.Forms.Label()
        Me.Lbl_Data_Proxima_Instalacao_MP = New System.Windows.Forms.Label()
        Me.Dtp_Data_Proxima_Instalacao_MP = New System.Windows.Forms.DateTimePicker()
        Me.Gbx_Servico = New System.Windows.Forms.GroupBox()
        Me.Txt_Descricao_Servico_MP = New System.Windows.Forms.TextBox()
        Me.Txt_Codigo_Servico_MP = New System.Windows.Forms.TextBox()
        Me.Lbl_Codigo_Servico_MP = New System.Windows.Forms.Label()
        Me.Gbx_Veiculo_Manutencao = New System.Windows.Forms.GroupBox()
        Me.Txt_Descricao_Veiculo_MP = New System.Windows.Forms.TextBox()
        Me.Txt_Codigo_Veiculo_MP = New System.Windows.Forms.TextBox()
        Me.Lbl_Codigo_Veiculo_MP = New System.Windows.Forms.Label()
        Me.Txt_Codigo_Fornecedor_Principal = New System.Windows.Forms.TextBox()
        Me.Sts_Barra_Situacao = New System.Windows.Forms.StatusStrip()
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatusText = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Tsp_Barra_Opcao = New Veiculos.ToolStripEx()
        Me.Tsp_Barra_Opcao_Tsb_Novo = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Barra_Opcao_Tsb_Salvar = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Barra_Opcao_Tsb_Excluir = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Barra_Opcao_Tsp_Separator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tsp_Barra_Opcao_Tsb_Pesquisar = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Barra_Opcao_Tsb_Fechar = New System.Windows.Forms.ToolStripButton()
        Me.Gbx_Veiculo.SuspendLayout()
        Me.Gbx_Informacoes_Custo.SuspendLayout()
        Me.Gbx_Veiculo_Observacao.SuspendLayout()
        Me.Tcl_Dados.SuspendLayout()
        Me.Tcl_Dados_Tpg_Veiculo.SuspendLayout()
        Me.Tcl_Dados_Tpg_Nota_Fiscal.SuspendLayout()
        Me.Gbx_Produtos.SuspendLayout()
        Me.Tlp_Produtos.SuspendLayout()
        Me.Pnl_Produto.SuspendLayout()
        Me.Gbx_Dados_Nota_Fiscal.SuspendLayout()
        Me.Tcl_Dados_Tpg_Manutencao.SuspendLayout()
        Me.Gbx_Dados_Manutencao.SuspendLayout()
        Me.Tlp_Dados_Manutencao.SuspendLayout()
        Me.Gbx_Dados_Manutencao_Observacao.SuspendLayout()
        Me.Pnl_Dados_Manutencao.SuspendLayout()
        Me.Gbx_Servico.SuspendLayout()
        Me.Gbx_Veiculo_Manutencao.SuspendLayout()
        Me.Sts_Barra_Situacao.SuspendLayout()
        Me.Tsp_Barra_Opcao.SuspendLayout()
        Me.SuspendLayout()
        '
        'Txt_Codigo_Principal
        '
        Me.Txt_Codigo_Principal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Codigo_Principal.Enabled = False
        Me.Txt_Codigo_Principal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Codigo_Principal.Location = New System.Drawing.Point(523, 12)
        Me.Txt_Codigo_Principal.Name = "Txt_Codigo_Principal"
        Me.Txt_Codigo_Principal.ReadOnly = True
        Me.Txt_Codigo_Principal.Size = New System.Drawing.Size(50, 23)
        Me.Txt_Codigo_Principal.TabIndex = 5
        Me.Txt_Codigo_Principal.TabStop = False
        Me.Txt_Codigo_Principal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_Codigo_Principal.Visible = False
        '
        'Gbx_Veiculo
        '
        Me.Gbx_Veiculo.Controls.Add(Me.Txt_Placa)
        Me.Gbx_Veiculo.Controls.Add(Me.Txt_Indicativo)
        Me.Gbx_Veiculo.Controls.Add(Me.Btn_Limpa_Veiculo)
        Me.Gbx_Veiculo.Controls.Add(Me.Btn_Localizar_Veiculo)
        Me.Gbx_Veiculo.Controls.Add(Me.Txt_Descricao_Veiculo)
        Me.Gbx_Veiculo.Controls.Add(Me.Txt_Codigo_Veiculo)
        Me.Gbx_Veiculo.Controls.Add(Me.Lbl_Codigo_Veiculo)
        Me.Gbx_Veiculo.Dock = System.Windows.Forms.DockStyle.Top
        Me.Gbx_Veiculo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gbx_Veiculo.Location = New System.Drawing.Point(6, 3)
        Me.Gbx_Veiculo.MinimumSize = New System.Drawing.Size(750, 55)
        Me.Gbx_Veiculo.Name = "Gbx_Veiculo"
        Me.Gbx_Veiculo.Padding = New System.Windows.Forms.Padding(6, 3, 6, 3)
        Me.Gbx_Veiculo.Size = New System.Drawing.Size(750, 55)
        Me.Gbx_Veiculo.TabIndex = 0
        Me.Gbx_Veiculo.TabStop = False
        Me.Gbx_Veiculo.Text = "Veículo"
        '
        'Txt_Placa
        '
        Me.Txt_Placa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Placa.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Placa.Location = New System.Drawing.Point(644, 21)
        Me.Txt_Placa.Name = "Txt_Placa"
        Me.Txt_Placa.ReadOnly = True
        Me.Txt_Placa.Size = New System.Drawing.Size(100, 23)
        Me.Txt_Placa.TabIndex = 11
        Me.Txt_Placa.TabStop = False
        '
        'Txt_Indicativo
        '
        Me.Txt_Indicativo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Indicativo.Location = New System.Drawing.Point(127, 21)
        Me.Txt_Indicativo.Name = "Txt_Indicativo"
        Me.Txt_Indicativo.Size = New System.Drawing.Size(68, 23)
        Me.Txt_Indicativo.TabIndex = 10
        '
        'Btn_Limpa_Veiculo
        '
        Me.Btn_Limpa_Veiculo.Image = CType(resources.GetObject("Btn_Limpa_Veiculo.Image"), System.Drawing.Image)
        Me.Btn_Limpa_Veiculo.Location = New System.Drawing.Point(220, 20)
        Me.Btn_Limpa_Veiculo.Name = "Btn_Limpa_Veiculo"
        Me.Btn_Limpa_Veiculo.Size = New System.Drawing.Size(24, 24)
        Me.Btn_Limpa_Veiculo.TabIndex = 3
        Me.Btn_Limpa_Veiculo.UseVisualStyleBackColor = True
        '
        'Btn_Localizar_Veiculo
        '
        Me.Btn_Localizar_Veiculo.Image = CType(resources.GetObject("Btn_Localizar_Veiculo.Image"), System.Drawing.Image)
        Me.Btn_Localizar_Veiculo.Location = New System.Drawing.Point(197, 20)
        Me.Btn_Localizar_Veiculo.Name = "Btn_Localizar_Veiculo"
        Me.Btn_Localizar_Veiculo.Size = New System.Drawing.Size(24, 24)
        Me.Btn_Localizar_Veiculo.TabIndex = 2
        Me.Btn_Localizar_Veiculo.UseVisualStyleBackColor = True
        '
        'Txt_Descricao_Veiculo
        '
        Me.Txt_Descricao_Veiculo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Descricao_Veiculo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Descricao_Veiculo.Location = New System.Drawing.Point(246, 21)
        Me.Txt_Descricao_Veiculo.MaxLength = 150
        Me.Txt_Descricao_Veiculo.Name = "Txt_Descricao_Veiculo"
        Me.Txt_Descricao_Veiculo.ReadOnly = True
        Me.Txt_Descricao_Veiculo.Size = New System.Drawing.Size(397, 23)
        Me.Txt_Descricao_Veiculo.TabIndex = 4
        '
        'Txt_Codigo_Veiculo
        '
        Me.Txt_Codigo_Veiculo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Codigo_Veiculo.Location = New System.Drawing.Point(75, 21)
        Me.Txt_Codigo_Veiculo.Name = "Txt_Codigo_Veiculo"
        Me.Txt_Codigo_Veiculo.Size = New System.Drawing.Size(50, 23)
        Me.Txt_Codigo_Veiculo.TabIndex = 1
        Me.Txt_Codigo_Veiculo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Codigo_Veiculo
        '
        Me.Lbl_Codigo_Veiculo.AutoSize = True
        Me.Lbl_Codigo_Veiculo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Codigo_Veiculo.Location = New System.Drawing.Point(9, 25)
        Me.Lbl_Codigo_Veiculo.Name = "Lbl_Codigo_Veiculo"
        Me.Lbl_Codigo_Veiculo.Size = New System.Drawing.Size(60, 15)
        Me.Lbl_Codigo_Veiculo.TabIndex = 0
        Me.Lbl_Codigo_Veiculo.Text = "Cód./Ind.:"
        '
        'Gbx_Informacoes_Custo
        '
        Me.Gbx_Informacoes_Custo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Gbx_Informacoes_Custo.Controls.Add(Me.Btn_Atualizar_Tipo_Custo)
        Me.Gbx_Informacoes_Custo.Controls.Add(Me.Txt_Valor_Custo)
        Me.Gbx_Informacoes_Custo.Controls.Add(Me.Lbl_Valor_Custo)
        Me.Gbx_Informacoes_Custo.Controls.Add(Me.Cmb_Tipo_Custo)
        Me.Gbx_Informacoes_Custo.Controls.Add(Me.Lbl_Tipo_Custo)
        Me.Gbx_Informacoes_Custo.Controls.Add(Me.Dtp_Data_Lancamento)
        Me.Gbx_Informacoes_Custo.Controls.Add(Me.Lbl_Data_Custo)
        Me.Gbx_Informacoes_Custo.Controls.Add(Me.Txt_Codigo_Custo)
        Me.Gbx_Informacoes_Custo.Controls.Add(Me.Lbl_Codigo_Custo)
        Me.Gbx_Informacoes_Custo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gbx_Informacoes_Custo.Location = New System.Drawing.Point(7, 57)
        Me.Gbx_Informacoes_Custo.Name = "Gbx_Informacoes_Custo"
        Me.Gbx_Informacoes_Custo.Padding = New System.Windows.Forms.Padding(6, 3, 6, 3)
        Me.Gbx_Informacoes_Custo.Size = New System.Drawing.Size(770, 55)
        Me.Gbx_Informacoes_Custo.TabIndex = 1
        Me.Gbx_Informacoes_Custo.TabStop = False
        Me.Gbx_Informacoes_Custo.Text = "Informações do Custo"
        '
        'Btn_Atualizar_Tipo_Custo
        '
        Me.Btn_Atualizar_Tipo_Custo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_Atualizar_Tipo_Custo.Image = My.Resources.Resources._22
        Me.Btn_Atualizar_Tipo_Custo.Location = New System.Drawing.Point(564, 21)
        Me.Btn_Atualizar_Tipo_Custo.Name = "Btn_Atualizar_Tipo_Custo"
        Me.Btn_Atualizar_Tipo_Custo.Size = New System.Drawing.Size(24, 24)
        Me.Btn_Atualizar_Tipo_Custo.TabIndex = 6
        Me.Btn_Atualizar_Tipo_Custo.UseVisualStyleBackColor = True
        '
        'Txt_Valor_Custo
        '
        Me.Txt_Valor_Custo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Valor_Custo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Valor_Custo.Location = New System.Drawing.Point(661, 22)
        Me.Txt_Valor_Custo.Name = "Txt_Valor_Custo"
        Me.Txt_Valor_Custo.Size = New System.Drawing.Size(100, 23)
        Me.Txt_Valor_Custo.TabIndex = 8
        Me.Txt_Valor_Custo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Valor_Custo
        '
        Me.Lbl_Valor_Custo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl_Valor_Custo.AutoSize = True
        Me.Lbl_Valor_Custo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Valor_Custo.Location = New System.Drawing.Point(594, 26)
        Me.Lbl_Valor_Custo.Name = "Lbl_Valor_Custo"
        Me.Lbl_Valor_Custo.Size = New System.Drawing.Size(60, 15)
        Me.Lbl_Valor_Custo.TabIndex = 7
        Me.Lbl_Valor_Custo.Text = "Valor (R$):"
        '
        'Cmb_Tipo_Custo
        '
        Me.Cmb_Tipo_Custo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_Tipo_Custo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Tipo_Custo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmb_Tipo_Custo.FormattingEnabled = True
        Me.Cmb_Tipo_Custo.Location = New System.Drawing.Point(353, 22)
        Me.Cmb_Tipo_Custo.Name = "Cmb_Tipo_Custo"
        Me.Cmb_Tipo_Custo.Size = New System.Drawing.Size(210, 23)
        Me.Cmb_Tipo_Custo.TabIndex = 5
        '
        'Lbl_Tipo_Custo
        '
        Me.Lbl_Tipo_Custo.AutoSize = True
        Me.Lbl_Tipo_Custo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Tipo_Custo.Location = New System.Drawing.Point(262, 26)
        Me.Lbl_Tipo_Custo.Name = "Lbl_Tipo_Custo"
        Me.Lbl_Tipo_Custo.Size = New System.Drawing.Size(84, 15)
        Me.Lbl_Tipo_Custo.TabIndex = 4
        Me.Lbl_Tipo_Custo.Text = "Tipo do Custo:"
        '
        'Dtp_Data_Lancamento
        '
        Me.Dtp_Data_Lancamento.CustomFormat = "dd/MM/yyyy"
        Me.Dtp_Data_Lancamento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dtp_Data_Lancamento.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Dtp_Data_Lancamento.Location = New System.Drawing.Point(154, 22)
        Me.Dtp_Data_Lancamento.Name = "Dtp_Data_Lancamento"
        Me.Dtp_Data_Lancamento.Size = New System.Drawing.Size(95, 23)
        Me.Dtp_Data_Lancamento.TabIndex = 3
        '
        'Lbl_Data_Custo
        '
        Me.Lbl_Data_Custo.AutoSize = True
        Me.Lbl_Data_Custo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Data_Custo.Location = New System.Drawing.Point(120, 26)
        Me.Lbl_Data_Custo.Name = "Lbl_Data_Custo"
        Me.Lbl_Data_Custo.Size = New System.Drawing.Size(34, 15)
        Me.Lbl_Data_Custo.TabIndex = 2
        Me.Lbl_Data_Custo.Text = "Data:"
        '
        'Txt_Codigo_Custo
        '
        Me.Txt_Codigo_Custo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Codigo_Custo.Location = New System.Drawing.Point(58, 22)
        Me.Txt_Codigo_Custo.Name = "Txt_Codigo_Custo"
        Me.Txt_Codigo_Custo.Size = New System.Drawing.Size(50, 23)
        Me.Txt_Codigo_Custo.TabIndex = 1
        Me.Txt_Codigo_Custo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Codigo_Custo
        '
        Me.Lbl_Codigo_Custo.AutoSize = True
        Me.Lbl_Codigo_Custo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Codigo_Custo.Location = New System.Drawing.Point(9, 26)
        Me.Lbl_Codigo_Custo.Name = "Lbl_Codigo_Custo"
        Me.Lbl_Codigo_Custo.Size = New System.Drawing.Size(49, 15)
        Me.Lbl_Codigo_Custo.TabIndex = 0
        Me.Lbl_Codigo_Custo.Text = "Código:"
        '
        'Txt_Codigo_Veiculo_Principal
        '
        Me.Txt_Codigo_Veiculo_Principal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Codigo_Veiculo_Principal.Enabled = False
        Me.Txt_Codigo_Veiculo_Principal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Codigo_Veiculo_Principal.Location = New System.Drawing.Point(579, 12)
        Me.Txt_Codigo_Veiculo_Principal.Name = "Txt_Codigo_Veiculo_Principal"
        Me.Txt_Codigo_Veiculo_Principal.ReadOnly = True
        Me.Txt_Codigo_Veiculo_Principal.Size = New System.Drawing.Size(50, 23)
        Me.Txt_Codigo_Veiculo_Principal.TabIndex = 6
        Me.Txt_Codigo_Veiculo_Principal.TabStop = False
        Me.Txt_Codigo_Veiculo_Principal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_Codigo_Veiculo_Principal.Visible = False
        '
        'Gbx_Veiculo_Observacao
        '
        Me.Gbx_Veiculo_Observacao.Controls.Add(Me.Txt_Observacoes)
        Me.Gbx_Veiculo_Observacao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Gbx_Veiculo_Observacao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gbx_Veiculo_Observacao.Location = New System.Drawing.Point(6, 58)
        Me.Gbx_Veiculo_Observacao.MinimumSize = New System.Drawing.Size(750, 265)
        Me.Gbx_Veiculo_Observacao.Name = "Gbx_Veiculo_Observacao"
        Me.Gbx_Veiculo_Observacao.Padding = New System.Windows.Forms.Padding(6, 3, 6, 6)
        Me.Gbx_Veiculo_Observacao.Size = New System.Drawing.Size(750, 265)
        Me.Gbx_Veiculo_Observacao.TabIndex = 1
        Me.Gbx_Veiculo_Observacao.TabStop = False
        Me.Gbx_Veiculo_Observacao.Text = "Observação"
        '
        'Txt_Observacoes
        '
        Me.Txt_Observacoes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Txt_Observacoes.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Observacoes.Location = New System.Drawing.Point(6, 19)
        Me.Txt_Observacoes.Multiline = True
        Me.Txt_Observacoes.Name = "Txt_Observacoes"
        Me.Txt_Observacoes.Size = New System.Drawing.Size(738, 240)
        Me.Txt_Observacoes.TabIndex = 1
        '
        'Tcl_Dados
        '
        Me.Tcl_Dados.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tcl_Dados.Controls.Add(Me.Tcl_Dados_Tpg_Veiculo)
        Me.Tcl_Dados.Controls.Add(Me.Tcl_Dados_Tpg_Nota_Fiscal)
        Me.Tcl_Dados.Controls.Add(Me.Tcl_Dados_Tpg_Manutencao)
        Me.Tcl_Dados.Location = New System.Drawing.Point(7, 118)
        Me.Tcl_Dados.Name = "Tcl_Dados"
        Me.Tcl_Dados.SelectedIndex = 0
        Me.Tcl_Dados.Size = New System.Drawing.Size(770, 354)
        Me.Tcl_Dados.TabIndex = 2
        '
        'Tcl_Dados_Tpg_Veiculo
        '
        Me.Tcl_Dados_Tpg_Veiculo.BackColor = System.Drawing.SystemColors.Control
        Me.Tcl_Dados_Tpg_Veiculo.Controls.Add(Me.Gbx_Veiculo_Observacao)
        Me.Tcl_Dados_Tpg_Veiculo.Controls.Add(Me.Gbx_Veiculo)
        Me.Tcl_Dados_Tpg_Veiculo.Location = New System.Drawing.Point(4, 24)
        Me.Tcl_Dados_Tpg_Veiculo.Name = "Tcl_Dados_Tpg_Veiculo"
        Me.Tcl_Dados_Tpg_Veiculo.Padding = New System.Windows.Forms.Padding(6, 3, 6, 3)
        Me.Tcl_Dados_Tpg_Veiculo.Size = New System.Drawing.Size(762, 326)
        Me.Tcl_Dados_Tpg_Veiculo.TabIndex = 0
        Me.Tcl_Dados_Tpg_Veiculo.Text = "Veículos e Outros"
        '
        'Tcl_Dados_Tpg_Nota_Fiscal
        '
        Me.Tcl_Dados_Tpg_Nota_Fiscal.BackColor = System.Drawing.SystemColors.Control
        Me.Tcl_Dados_Tpg_Nota_Fiscal.Controls.Add(Me.Gbx_Produtos)
        Me.Tcl_Dados_Tpg_Nota_Fiscal.Controls.Add(Me.Gbx_Dados_Nota_Fiscal)
        Me.Tcl_Dados_Tpg_Nota_Fiscal.Location = New System.Drawing.Point(4, 24)
        Me.Tcl_Dados_Tpg_Nota_Fiscal.Name = "Tcl_Dados_Tpg_Nota_Fiscal"
        Me.Tcl_Dados_Tpg_Nota_Fiscal.Padding = New System.Windows.Forms.Padding(6, 3, 6, 3)
        Me.Tcl_Dados_Tpg_Nota_Fiscal.Size = New System.Drawing.Size(762, 326)
        Me.Tcl_Dados_Tpg_Nota_Fiscal.TabIndex = 1
        Me.Tcl_Dados_Tpg_Nota_Fiscal.Text = "Nota Fiscal"
        '
        'Gbx_Produtos
        '
        Me.Gbx_Produtos.Controls.Add(Me.Tlp_Produtos)
        Me.Gbx_Produtos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Gbx_Produtos.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gbx_Produtos.Location = New System.Drawing.Point(6, 87)
        Me.Gbx_Produtos.MinimumSize = New System.Drawing.Size(750, 236)
        Me.Gbx_Produtos.Name = "Gbx_Produtos"
        Me.Gbx_Produtos.Padding = New System.Windows.Forms.Padding(6, 3, 6, 3)
        Me.Gbx_Produtos.Size = New System.Drawing.Size(750, 236)
        Me.Gbx_Produtos.TabIndex = 1
        Me.Gbx_Produtos.TabStop = False
        Me.Gbx_Produtos.Text = "Produtos"
        '
        'Tlp_Produtos
        '
        Me.Tlp_Produtos.ColumnCount = 1
        Me.Tlp_Produtos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Tlp_Produtos.Controls.Add(Me.Pnl_Produto, 0, 0)
        Me.Tlp_Produtos.Controls.Add(Me.Lst_Produtos, 0, 1)
        Me.Tlp_Produtos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tlp_Produtos.Location = New System.Drawing.Point(6, 19)
        Me.Tlp_Produtos.Name = "Tlp_Produtos"
        Me.Tlp_Produtos.RowCount = 2
        Me.Tlp_Produtos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.Tlp_Produtos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Tlp_Produtos.Size = New System.Drawing.Size(738, 214)
        Me.Tlp_Produtos.TabIndex = 0
        '
        'Pnl_Produto
        '
        Me.Pnl_Produto.Controls.Add(Me.Txt_Codigo_Produto)
        Me.Pnl_Produto.Controls.Add(Me.Lbl_Codigo_Produto)
        Me.Pnl_Produto.Controls.Add(Me.Btn_Excluir_Produto)
        Me.Pnl_Produto.Controls.Add(Me.Btn_Localizar_Produto)
        Me.Pnl_Produto.Controls.Add(Me.Btn_Adicionar_Produto)
        Me.Pnl_Produto.Controls.Add(Me.Btn_Limpa_Produto)
        Me.Pnl_Produto.Controls.Add(Me.Txt_Valor_Total_Produto)
        Me.Pnl_Produto.Controls.Add(Me.Txt_Descricao_Produto)
        Me.Pnl_Produto.Controls.Add(Me.Lbl_Valor_Total_Produto)
        Me.Pnl_Produto.Controls.Add(Me.Txt_Unidade_Produto)
        Me.Pnl_Produto.Controls.Add(Me.Txt_Quantidade_Produto)
        Me.Pnl_Produto.Controls.Add(Me.Lbl_Quantidade_Produto)
        Me.Pnl_Produto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pnl_Produto.Location = New System.Drawing.Point(0, 0)
        Me.Pnl_Produto.Margin = New System.Windows.Forms.Padding(0)
        Me.Pnl_Produto.Name = "Pnl_Produto"
        Me.Pnl_Produto.Size = New System.Drawing.Size(738, 32)
        Me.Pnl_Produto.TabIndex = 0
        '
        'Txt_Codigo_Produto
        '
        Me.Txt_Codigo_Produto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Codigo_Produto.Location = New System.Drawing.Point(61, 4)
        Me.Txt_Codigo_Produto.Name = "Txt_Codigo_Produto"
        Me.Txt_Codigo_Produto.Size = New System.Drawing.Size(50, 23)
        Me.Txt_Codigo_Produto.TabIndex = 1
        Me.Txt_Codigo_Produto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbl_Codigo_Produto
        '
        Me.Lbl_Codigo_Produto.AutoSize = True
        Me.Lbl_Codigo_Produto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Codigo_Produto.Location = New System.Drawing.Point(6, 8)
        Me.Lbl_Codigo_Produto.Name = "Lbl_Codigo_Produto"
        Me.Lbl_Codigo_Produto.Size = New System.Drawing.Size(49, 15)
        Me.Lbl_Codigo_Produto.TabIndex = 0
        Me.Lbl_Codigo_Produto.Text = "Código:"
        '
        'Btn_Excluir_Produto
        '
        Me.Btn_Excluir_Produto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_Excluir_Produto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Excluir_Produto.Image = CType(resources.GetObject("Btn_Excluir_Produto.Image"), System.Drawing.Image)
        Me.Btn_Excluir_Produto.Location = New System.Drawing.Point(712, 3)
        Me.Btn_Excluir_Produto.Name = "Btn_Excluir_Produto"
        Me.Btn_Excluir_Produto.Size = New System.Drawing.Size(24, 25)
        Me.Btn_Excluir_Produto.TabIndex = 11
        Me.Btn_Excluir_Produto.UseVisualStyleBackColor = True
        '
        'Btn_Localizar_Produto
        '
        Me.Btn_Localizar_Produto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Localizar_Produto.Image = CType(resources.GetObject("Btn_Localizar_Produto.Image"), System.Drawing.Image)
        Me.Btn_Localizar_Produto.Location = New System.Drawing.Point(117, 3)
        Me.Btn_Localizar_Produto.Name = "Btn_Localizar_Produto"
        Me.Btn_Localizar_Produto.Size = New System.Drawing.Size(24, 25)
        Me.Btn_Localizar_Produto.TabIndex = 2
        Me.Btn_Localizar_Produto.UseVisualStyleBackColor = True
        '
        'Btn_Adicionar_Produto
        '
        Me.Btn_Adicionar_Produto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_Adicionar_Produto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Adicionar_Produto.Image = CType(resources.GetObject("Btn_Adicionar_Produto.Image"), System.Drawing.Image)
        Me.Btn_Adicionar_Produto.Location = New System.Drawing.Point(689, 3)
        Me.Btn_Adicionar_Produto.Name = "Btn_Adicionar_Produto"
        Me.Btn_Adicionar_Produto.Size = New System.Drawing.Size(24, 25)
        Me.Btn_Adicionar_Produto.TabIndex = 10
        Me.Btn_Adicionar_Produto.UseVisualStyleBackColor = True
        '
        'Btn_Limpa_Produto
        '
        Me.Btn_Limpa_Produto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Limpa_Produto.Image = CType(resources.GetObject("Btn_Limpa_Produto.Image"), System.Drawing.Image)
        Me.Btn_Limpa_Produto.Location = New System.Drawing.Point(140, 3)
        Me.Btn_Limpa_Produto.Name = "Btn_Limpa_Produto"
        Me.Btn_Limpa_Produto.Size = New System.Drawing.Size(24, 25)
        Me.Btn_Limpa_Produto.TabIndex = 3
        Me.Btn_Limpa_Produto.UseVisualStyleBackColor = True
        '
        'Txt_Valor_Total_Produto
        '
        Me.Txt_Valor_Total_Produto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Valor_Total_Produto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Valor_Total_Produto.Location = New System.Drawing.Point(608, 4)
        Me.Txt_Valor_Total_Produto.Name = "Txt_Valor_Total_Produto"
        Me.Txt_Valor_Total_Produto.Size = New System.Drawing.Size(59, 23)
        Me.Txt_Valor_Total_Produto.TabIndex = 9
        Me.Txt_Valor_Total_Produto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Descricao_Produto
        '
        Me.Txt_Descricao_Produto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Descricao_Produto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Descricao_Produto.Location = New System.Drawing.Point(170, 4)
        Me.Txt_Descricao_Produto.Name = "Txt_Descricao_Produto"
        Me.Txt_Descricao_Produto.ReadOnly = True
        Me.Txt_Descricao_Produto.Size = New System.Drawing.Size(202, 23)
        Me.Txt_Descricao_Produto.TabIndex = 4
        '
        'Lbl_Valor_Total_Produto
        '
        Me.Lbl_Valor_Total_Produto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl_Valor_Total_Produto.AutoSize = True
        Me.Lbl_Valor_Total_Produto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Valor_Total_Produto.Location = New System.Drawing.Point(511, 8)
        Me.Lbl_Valor_Total_Produto.Name = "Lbl_Valor_Total_Produto"
        Me.Lbl_Valor_Total_Produto.Size = New System.Drawing.Size(88, 15)
        Me.Lbl_Valor_Total_Produto.TabIndex = 8
        Me.Lbl_Valor_Total_Produto.Text = "Valor Total (R$):"
        '
        'Txt_Unidade_Produto
        '
        Me.Txt_Unidade_Produto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Unidade_Produto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Unidade_Produto.Location = New System.Drawing.Point(373, 4)
        Me.Txt_Unidade_Produto.Name = "Txt_Unidade_Produto"
        Me.Txt_Unidade_Produto.ReadOnly = True
        Me.Txt_Unidade_Produto.Size = New System.Drawing.Size(30, 23)
        Me.Txt_Unidade_Produto.TabIndex = 5
        Me.Txt_Unidade_Produto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_Quantidade_Produto
        '
        Me.Txt_Quantidade_Produto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Quantidade_Produto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Quantidade_Produto.Location = New System.Drawing.Point(452, 4)
        Me.Txt_Quantidade_Produto.Name = "Txt_Quantidade_Produto"
        Me.Txt_Quantidade_Produto.Size = New System.Drawing.Size(50, 23)
        Me.Txt_Quantidade_Produto.TabIndex = 7
        Me.Txt_Quantidade_Produto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Quantidade_Produto
        '
        Me.Lbl_Quantidade_Produto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl_Quantidade_Produto.AutoSize = True
        Me.Lbl_Quantidade_Produto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Quantidade_Produto.Location = New System.Drawing.Point(410, 8)
        Me.Lbl_Quantidade_Produto.Name = "Lbl_Quantidade_Produto"
        Me.Lbl_Quantidade_Produto.Size = New System.Drawing.Size(36, 15)
        Me.Lbl_Quantidade_Produto.TabIndex = 6
        Me.Lbl_Quantidade_Produto.Text = "Qtde:"
        '
        'Lst_Produtos
        '
        Me.Lst_Produtos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Lst_Produtos_Chr_Codigo, Me.Lst_Produtos_Chr_Descricao, Me.Lst_Produtos_Chr_Unidade, Me.Lst_Produtos_Chr_Qtde, Me.Lst_Produtos_Chr_Vlr_Unitario, Me.Lst_Produtos_Chr_Vlr_Total})
        Me.Lst_Produtos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lst_Produtos.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lst_Produtos.FullRowSelect = True
        Me.Lst_Produtos.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.Lst_Produtos.HideSelection = False
        Me.Lst_Produtos.Location = New System.Drawing.Point(0, 32)
        Me.Lst_Produtos.Margin = New System.Windows.Forms.Padding(0)
        Me.Lst_Produtos.Name = "Lst_Produtos"
        Me.Lst_Produtos.Size = New System.Drawing.Size(738, 182)
        Me.Lst_Produtos.TabIndex = 1
        Me.Lst_Produtos.UseCompatibleStateImageBehavior = False
        Me.Lst_Produtos.View = System.Windows.Forms.View.Details
        '
        'Lst_Produtos_Chr_Codigo
        '
        Me.Lst_Produtos_Chr_Codigo.Text = "Código"
        '
        'Lst_Produtos_Chr_Descricao
        '
        Me.Lst_Produtos_Chr_Descricao.Text = "Descrição"
        Me.Lst_Produtos_Chr_Descricao.Width = 333
        '
        'Lst_Produtos_Chr_Unidade
        '
        Me.Lst_Produtos_Chr_Unidade.Text = "Unid."
        Me.Lst_Produtos_Chr_Unidade.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lst_Produtos_Chr_Qtde
        '
        Me.Lst_Produtos_Chr_Qtde.Text = "Qtde."
        Me.Lst_Produtos_Chr_Qtde.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lst_Produtos_Chr_Vlr_Unitario
        '
        Me.Lst_Produtos_Chr_Vlr_Unitario.Text = "Vlr. Unit. (R$)"
        Me.Lst_Produtos_Chr_Vlr_Unitario.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Lst_Produtos_Chr_Vlr_Unitario.Width = 90
        '
        'Lst_Produtos_Chr_Vlr_Total
        '
        Me.Lst_Produtos_Chr_Vlr_Total.Text = "Vlr. Total (R$)"
        Me.Lst_Produtos_Chr_Vlr_Total.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Lst_Produtos_Chr_Vlr_Total.Width = 90
        '
        'Gbx_Dados_Nota_Fiscal
        '
        Me.Gbx_Dados_Nota_Fiscal.Controls.Add(Me.Txt_Descricao_Fornecedor)
        Me.Gbx_Dados_Nota_Fiscal.Controls.Add(Me.Btn_Limpa_Fornecedor)
        Me.Gbx_Dados_Nota_Fiscal.Controls.Add(Me.Btn_Localizar_Fornecedor)
        Me.Gbx_Dados_Nota_Fiscal.Controls.Add(Me.Txt_Codigo_Fornecedor)
        Me.Gbx_Dados_Nota_Fiscal.Controls.Add(Me.Lbl_Codigo_Fornecedor)
        Me.Gbx_Dados_Nota_Fiscal.Controls.Add(Me.Txt_Valor_Total_Nf)
        Me.Gbx_Dados_Nota_Fiscal.Controls.Add(Me.Lbl_Valor_Total_Nf)
        Me.Gbx_Dados_Nota_Fiscal.Controls.Add(Me.Txt_Cfop_Nf)
        Me.Gbx_Dados_Nota_Fiscal.Controls.Add(Me.Lbl_Cfop_Nf)
        Me.Gbx_Dados_Nota_Fiscal.Controls.Add(Me.Dtp_Data_Emissao_Nf)
        Me.Gbx_Dados_Nota_Fiscal.Controls.Add(Me.Lbl_Data_Emissao_Nf)
        Me.Gbx_Dados_Nota_Fiscal.Controls.Add(Me.Txt_Numero_Nf)
        Me.Gbx_Dados_Nota_Fiscal.Controls.Add(Me.Lbl_Numero_Nota_Fiscal)
        Me.Gbx_Dados_Nota_Fiscal.Dock = System.Windows.Forms.DockStyle.Top
        Me.Gbx_Dados_Nota_Fiscal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gbx_Dados_Nota_Fiscal.Location = New System.Drawing.Point(6, 3)
        Me.Gbx_Dados_Nota_Fiscal.MinimumSize = New System.Drawing.Size(750, 84)
        Me.Gbx_Dados_Nota_Fiscal.Name = "Gbx_Dados_Nota_Fiscal"
        Me.Gbx_Dados_Nota_Fiscal.Padding = New System.Windows.Forms.Padding(6, 3, 6, 3)
        Me.Gbx_Dados_Nota_Fiscal.Size = New System.Drawing.Size(750, 84)
        Me.Gbx_Dados_Nota_Fiscal.TabIndex = 0
        Me.Gbx_Dados_Nota_Fiscal.TabStop = False
        Me.Gbx_Dados_Nota_Fiscal.Text = "Dados da Nota Fiscal"
        '
        'Txt_Descricao_Fornecedor
        '
        Me.Txt_Descricao_Fornecedor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Descricao_Fornecedor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Descricao_Fornecedor.Location = New System.Drawing.Point(198, 51)
        Me.Txt_Descricao_Fornecedor.Name = "Txt_Descricao_Fornecedor"
        Me.Txt_Descricao_Fornecedor.ReadOnly = True
        Me.Txt_Descricao_Fornecedor.Size = New System.Drawing.Size(543, 23)
        Me.Txt_Descricao_Fornecedor.TabIndex = 12
        '
        'Btn_Limpa_Fornecedor
        '
        Me.Btn_Limpa_Fornecedor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Limpa_Fornecedor.Image = CType(resources.GetObject("Btn_Limpa_Fornecedor.Image"), System.Drawing.Image)
        Me.Btn_Limpa_Fornecedor.Location = New System.Drawing.Point(173, 50)
        Me.Btn_Limpa_Fornecedor.Name = "Btn_Limpa_Fornecedor"
        Me.Btn_Limpa_Fornecedor.Size = New System.Drawing.Size(24, 25)
        Me.Btn_Limpa_Fornecedor.TabIndex = 11
        Me.Btn_Limpa_Fornecedor.UseVisualStyleBackColor = True
        '
        'Btn_Localizar_Fornecedor
        '
        Me.Btn_Localizar_Fornecedor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Localizar_Fornecedor.Image = CType(resources.GetObject("Btn_Localizar_Fornecedor.Image"), System.Drawing.Image)
        Me.Btn_Localizar_Fornecedor.Location = New System.Drawing.Point(150, 50)
        Me.Btn_Localizar_Fornecedor.Name = "Btn_Localizar_Fornecedor"
        Me.Btn_Localizar_Fornecedor.Size = New System.Drawing.Size(24, 25)
        Me.Btn_Localizar_Fornecedor.TabIndex = 10
        Me.Btn_Localizar_Fornecedor.UseVisualStyleBackColor = True
        '
        'Txt_Codigo_Fornecedor
        '
        Me.Txt_Codigo_Fornecedor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Codigo_Fornecedor.Location = New System.Drawing.Point(94, 51)
        Me.Txt_Codigo_Fornecedor.Name = "Txt_Codigo_Fornecedor"
        Me.Txt_Codigo_Fornecedor.Size = New System.Drawing.Size(50, 23)
        Me.Txt_Codigo_Fornecedor.TabIndex = 9
        Me.Txt_Codigo_Fornecedor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbl_Codigo_Fornecedor
        '
        Me.Lbl_Codigo_Fornecedor.AutoSize = True
        Me.Lbl_Codigo_Fornecedor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Codigo_Fornecedor.Location = New System.Drawing.Point(9, 54)
        Me.Lbl_Codigo_Fornecedor.Name = "Lbl_Codigo_Fornecedor"
        Me.Lbl_Codigo_Fornecedor.Size = New System.Drawing.Size(70, 15)
        Me.Lbl_Codigo_Fornecedor.TabIndex = 8
        Me.Lbl_Codigo_Fornecedor.Text = "Fornecedor:"
        '
        'Txt_Valor_Total_Nf
        '
        Me.Txt_Valor_Total_Nf.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Valor_Total_Nf.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Valor_Total_Nf.Location = New System.Drawing.Point(600, 22)
        Me.Txt_Valor_Total_Nf.Name = "Txt_Valor_Total_Nf"
        Me.Txt_Valor_Total_Nf.Size = New System.Drawing.Size(141, 23)
        Me.Txt_Valor_Total_Nf.TabIndex = 7
        Me.Txt_Valor_Total_Nf.Text = "0,00"
        Me.Txt_Valor_Total_Nf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Valor_Total_Nf
        '
        Me.Lbl_Valor_Total_Nf.AutoSize = True
        Me.Lbl_Valor_Total_Nf.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Valor_Total_Nf.Location = New System.Drawing.Point(503, 25)
        Me.Lbl_Valor_Total_Nf.Name = "Lbl_Valor_Total_Nf"
        Me.Lbl_Valor_Total_Nf.Size = New System.Drawing.Size(88, 15)
        Me.Lbl_Valor_Total_Nf.TabIndex = 6
        Me.Lbl_Valor_Total_Nf.Text = "Valor Total (R$):"
        '
        'Txt_Cfop_Nf
        '
        Me.Txt_Cfop_Nf.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Cfop_Nf.Location = New System.Drawing.Point(446, 22)
        Me.Txt_Cfop_Nf.Name = "Txt_Cfop_Nf"
        Me.Txt_Cfop_Nf.Size = New System.Drawing.Size(50, 23)
        Me.Txt_Cfop_Nf.TabIndex = 5
        Me.Txt_Cfop_Nf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbl_Cfop_Nf
        '
        Me.Lbl_Cfop_Nf.AutoSize = True
        Me.Lbl_Cfop_Nf.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Cfop_Nf.Location = New System.Drawing.Point(391, 25)
        Me.Lbl_Cfop_Nf.Name = "Lbl_Cfop_Nf"
        Me.Lbl_Cfop_Nf.Size = New System.Drawing.Size(40, 15)
        Me.Lbl_Cfop_Nf.TabIndex = 4
        Me.Lbl_Cfop_Nf.Text = "CFOP:"
        '
        'Dtp_Data_Emissao_Nf
        '
        Me.Dtp_Data_Emissao_Nf.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dtp_Data_Emissao_Nf.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Dtp_Data_Emissao_Nf.Location = New System.Drawing.Point(269, 22)
        Me.Dtp_Data_Emissao_Nf.Name = "Dtp_Data_Emissao_Nf"
        Me.Dtp_Data_Emissao_Nf.ShowCheckBox = True
        Me.Dtp_Data_Emissao_Nf.Size = New System.Drawing.Size(115, 23)
        Me.Dtp_Data_Emissao_Nf.TabIndex = 3
        '
        'Lbl_Data_Emissao_Nf
        '
        Me.Lbl_Data_Emissao_Nf.AutoSize = True
        Me.Lbl_Data_Emissao_Nf.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Data_Emissao_Nf.Location = New System.Drawing.Point(201, 25)
        Me.Lbl_Data_Emissao_Nf.Name = "Lbl_Data_Emissao_Nf"
        Me.Lbl_Data_Emissao_Nf.Size = New System.Drawing.Size(53, 15)
        Me.Lbl_Data_Emissao_Nf.TabIndex = 2
        Me.Lbl_Data_Emissao_Nf.Text = "Emissão:"
        '
        'Txt_Numero_Nf
        '
        Me.Txt_Numero_Nf.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Numero_Nf.Location = New System.Drawing.Point(94, 22)
        Me.Txt_Numero_Nf.Name = "Txt_Numero_Nf"
        Me.Txt_Numero_Nf.Size = New System.Drawing.Size(100, 23)
        Me.Txt_Numero_Nf.TabIndex = 1
        '
        'Lbl_Numero_Nota_Fiscal
        '
        Me.Lbl_Numero_Nota_Fiscal.AutoSize = True
        Me.Lbl_Numero_Nota_Fiscal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Numero_Nota_Fiscal.Location = New System.Drawing.Point(25, 25)
        Me.Lbl_Numero_Nota_Fiscal.Name = "Lbl_Numero_Nota_Fiscal"
        Me.Lbl_Numero_Nota_Fiscal.Size = New System.Drawing.Size(54, 15)
        Me.Lbl_Numero_Nota_Fiscal.TabIndex = 0
        Me.Lbl_Numero_Nota_Fiscal.Text = "Número:"
        '
        'Tcl_Dados_Tpg_Manutencao
        '
        Me.Tcl_Dados_Tpg_Manutencao.BackColor = System.Drawing.SystemColors.Control
        Me.Tcl_Dados_Tpg_Manutencao.Controls.Add(Me.Gbx_Dados_Manutencao)
        Me.Tcl_Dados_Tpg_Manutencao.Controls.Add(Me.Gbx_Servico)
        Me.Tcl_Dados_Tpg_Manutencao.Controls.Add(Me.Gbx_Veiculo_Manutencao)
        Me.Tcl_Dados_Tpg_Manutencao.Location = New System.Drawing.Point(4, 24)
        Me.Tcl_Dados_Tpg_Manutencao.Name = "Tcl_Dados_Tpg_Manutencao"
        Me.Tcl_Dados_Tpg_Manutencao.Padding = New System.Windows.Forms.Padding(3)
        Me.Tcl_Dados_Tpg_Manutencao.Size = New System.Drawing.Size(762, 326)
        Me.Tcl_Dados_Tpg_Manutencao.TabIndex = 2
        Me.Tcl_Dados_Tpg_Manutencao.Text = "Manutenção Periódica"
        '
        'Gbx_Dados_Manutencao
        '
        Me.Gbx_Dados_Manutencao.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Gbx_Dados_Manutencao.Controls.Add(Me.Tlp_Dados_Manutencao)
        Me.Gbx_Dados_Manutencao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gbx_Dados_Manutencao.Location = New System.Drawing.Point(6, 124)
        Me.Gbx_Dados_Manutencao.MinimumSize = New System.Drawing.Size(750, 196)
        Me.Gbx_Dados_Manutencao.Name = "Gbx_Dados_Manutencao"
        Me.Gbx_Dados_Manutencao.Size = New System.Drawing.Size(750, 196)
        Me.Gbx_Dados_Manutencao.TabIndex = 2
        Me.Gbx_Dados_Manutencao.TabStop = False
        Me.Gbx_Dados_Manutencao.Text = "Dados da Manutenção"
        '
        'Tlp_Dados_Manutencao
        '
        Me.Tlp_Dados_Manutencao.ColumnCount = 1
        Me.Tlp_Dados_Manutencao.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Tlp_Dados_Manutencao.Controls.Add(Me.Gbx_Dados_Manutencao_Observacao, 0, 1)
        Me.Tlp_Dados_Manutencao.Controls.Add(Me.Pnl_Dados_Manutencao, 0, 0)
        Me.Tlp_Dados_Manutencao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tlp_Dados_Manutencao.Location = New System.Drawing.Point(3, 19)
        Me.Tlp_Dados_Manutencao.Name = "Tlp_Dados_Manutencao"
        Me.Tlp_Dados_Manutencao.RowCount = 2
        Me.Tlp_Dados_Manutencao.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 71.0!))
        Me.Tlp_Dados_Manutencao.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Tlp_Dados_Manutencao.Size = New System.Drawing.Size(744, 174)
        Me.Tlp_Dados_Manutencao.TabIndex = 0
        '
        'Gbx_Dados_Manutencao_Observacao
        '
        Me.Gbx_Dados_Manutencao_Observacao.Controls.Add(Me.Txt_Observacao_MP)
        Me.Gbx_Dados_Manutencao_Observacao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Gbx_Dados_Manutencao_Observacao.Location = New System.Drawing.Point(3, 74)
        Me.Gbx_Dados_Manutencao_Observacao.MinimumSize = New System.Drawing.Size(738, 97)
        Me.Gbx_Dados_Manutencao_Observacao.Name = "Gbx_Dados_Manutencao_Observacao"
        Me.Gbx_Dados_Manutencao_Observacao.Padding = New System.Windows.Forms.Padding(6, 3, 6, 3)
        Me.Gbx_Dados_Manutencao_Observacao.Size = New System.Drawing.Size(738, 97)
        Me.Gbx_Dados_Manutencao_Observacao.TabIndex = 1
        Me.Gbx_Dados_Manutencao_Observacao.TabStop = False
        Me.Gbx_Dados_Manutencao_Observacao.Text = "Observação"
        '
        'Txt_Observacao_MP
        '
        Me.Txt_Observacao_MP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Txt_Observacao_MP.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Observacao_MP.Location = New System.Drawing.Point(6, 19)
        Me.Txt_Observacao_MP.Multiline = True
        Me.Txt_Observacao_MP.Name = "Txt_Observacao_MP"
        Me.Txt_Observacao_MP.Size = New System.Drawing.Size(726, 75)
        Me.Txt_Observacao_MP.TabIndex = 0
        '
        'Pnl_Dados_Manutencao
        '
        Me.Pnl_Dados_Manutencao.Controls.Add(Me.Txt_Km_Instalacao_MP)
        Me.Pnl_Dados_Manutencao.Controls.Add(Me.Dtp_Data_Instalacao_MP)
        Me.Pnl_Dados_Manutencao.Controls.Add(Me.Lbl_Data_Instalacao_MP)
        Me.Pnl_Dados_Manutencao.Controls.Add(Me.Txt_Km_Proxima_Instalacao_MP)
        Me.Pnl_Dados_Manutencao.Controls.Add(Me.Lbl_Km_Instalacao_MP)
        Me.Pnl_Dados_Manutencao.Controls.Add(Me.Lbl_Km_Proxima_Instalacao_MP)
        Me.Pnl_Dados_Manutencao.Controls.Add(Me.Lbl_Data_Proxima_Instalacao_MP)
        Me.Pnl_Dados_Manutencao.Controls.Add(Me.Dtp_Data_Proxima_Instalacao_MP)
        Me.Pnl_Dados_Manutencao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pnl_Dados_Manutencao.Location = New System.Drawing.Point(0, 0)
        Me.Pnl_Dados_Manutencao.Margin = New System.Windows.Forms.Padding(0)
        Me.Pnl_Dados_Manutencao.Name = "Pnl_Dados_Manutencao"
        Me.Pnl_Dados_Manutencao.Size = New System.Drawing.Size(744, 71)
        Me.Pnl_Dados_Manutencao.TabIndex = 0
        '
        'Txt_Km_Instalacao_MP
        '
        Me.Txt_Km_Instalacao_MP.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Km_Instalacao_MP.Location = New System.Drawing.Point(177, 35)
        Me.Txt_Km_Instalacao_MP.Name = "Txt_Km_Instalacao_MP"
        Me.Txt_Km_Instalacao_MP.Size = New System.Drawing.Size(115, 23)
        Me.Txt_Km_Instalacao_MP.TabIndex = 5
        Me.Txt_Km_Instalacao_MP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Dtp_Data_Instalacao_MP
        '
        Me.Dtp_Data_Instalacao_MP.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dtp_Data_Instalacao_MP.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Dtp_Data_Instalacao_MP.Location = New System.Drawing.Point(177, 6)
        Me.Dtp_Data_Instalacao_MP.Name = "Dtp_Data_Instalacao_MP"
        Me.Dtp_Data_Instalacao_MP.ShowCheckBox = True
        Me.Dtp_Data_Instalacao_MP.Size = New System.Drawing.Size(115, 23)
        Me.Dtp_Data_Instalacao_MP.TabIndex = 1
        '
        'Lbl_Data_Instalacao_MP
        '
        Me.Lbl_Data_Instalacao_MP.AutoSize = True
        Me.Lbl_Data_Instalacao_MP.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Data_Instalacao_MP.Location = New System.Drawing.Point(28, 10)
        Me.Lbl_Data_Instalacao_MP.Name = "Lbl_Data_Instalacao_MP"
        Me.Lbl_Data_Instalacao_MP.Size = New System.Drawing.Size(139, 15)
        Me.Lbl_Data_Instalacao_MP.TabIndex = 0
        Me.Lbl_Data_Instalacao_MP.Text = "Data da Instalação/Troca:"
        '
        'Txt_Km_Proxima_Instalacao_MP
        '
        Me.Txt_Km_Proxima_Instalacao_MP.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Km_Proxima_Instalacao_MP.Location = New System.Drawing.Point(559, 35)
        Me.Txt_Km_Proxima_Instalacao_MP.Name = "Txt_Km_Proxima_Instalacao_MP"
        Me.Txt_Km_Proxima_Instalacao_MP.Size = New System.Drawing.Size(115, 23)
        Me.Txt_Km_Proxima_Instalacao_MP.TabIndex = 7
        Me.Txt_Km_Proxima_Instalacao_MP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Km_Instalacao_MP
        '
        Me.Lbl_Km_Instalacao_MP.AutoSize = True
        Me.Lbl_Km_Instalacao_MP.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Km_Instalacao_MP.Location = New System.Drawing.Point(28, 39)
        Me.Lbl_Km_Instalacao_MP.Name = "Lbl_Km_Instalacao_MP"
        Me.Lbl_Km_Instalacao_MP.Size = New System.Drawing.Size(133, 15)
        Me.Lbl_Km_Instalacao_MP.TabIndex = 4
        Me.Lbl_Km_Instalacao_MP.Text = "KM da Instalação/Troca:"
        '
        'Lbl_Km_Proxima_Instalacao_MP
        '
        Me.Lbl_Km_Proxima_Instalacao_MP.AutoSize = True
        Me.Lbl_Km_Proxima_Instalacao_MP.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Km_Proxima_Instalacao_MP.Location = New System.Drawing.Point(362, 39)
        Me.Lbl_Km_Proxima_Instalacao_MP.Name = "Lbl_Km_Proxima_Instalacao_MP"
        Me.Lbl_Km_Proxima_Instalacao_MP.Size = New System.Drawing.Size(180, 15)
        Me.Lbl_Km_Proxima_Instalacao_MP.TabIndex = 6
        Me.Lbl_Km_Proxima_Instalacao_MP.Text = "KM da Próxima Instalação/Troca:"
        '
        'Lbl_Data_Proxima_Instalacao_MP
        '
        Me.Lbl_Data_Proxima_Instalacao_MP.AutoSize = True
        Me.Lbl_Data_Proxima_Instalacao_MP.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Data_Proxima_Instalacao_MP.Location = New System.Drawing.Point(362, 10)
        Me.Lbl_Data_Proxima_Instalacao_MP.Name = "Lbl_Data_Proxima_Instalacao_MP"
        Me.Lbl_Data_Proxima_Instalacao_MP.Size = New System.Drawing.Size(186, 15)
        Me.Lbl_Data_Proxima_Instalacao_MP.TabIndex = 2
        Me.Lbl_Data_Proxima_Instalacao_MP.Text = "Data da Próxima Instalação/Troca:"
        '
        'Dtp_Data_Proxima_Instalacao_MP
        '
        Me.Dtp_Data_Proxima_Instalacao_MP.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dtp_Data_Proxima_Instalacao_MP.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Dtp_Data_Proxima_Instalacao_MP.Location = New System.Drawing.Point(559, 6)
        Me.Dtp_Data_Proxima_Instalacao_MP.Name = "Dtp_Data_Proxima_Instalacao_MP"
        Me.Dtp_Data_Proxima_Instalacao_MP.ShowCheckBox = True
        Me.Dtp_Data_Proxima_Instalacao_MP.Size = New System.Drawing.Size(115, 23)
        Me.Dtp_Data_Proxima_Instalacao_MP.TabIndex = 3
        '
        'Gbx_Servico
        '
        Me.Gbx_Servico.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Gbx_Servico.Controls.Add(Me.Txt_Descricao_Servico_MP)
        Me.Gbx_Servico.Controls.Add(Me.Txt_Codigo_Servico_MP)
        Me.Gbx_Servico.Controls.Add(Me.Lbl_Codigo_Servico_MP)
        Me.Gbx_Servico.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gbx_Servico.Location = New System.Drawing.Point(6, 63)
        Me.Gbx_Servico.MinimumSize = New System.Drawing.Size(750, 55)
        Me.Gbx_Servico.Name = "Gbx_Servico"
        Me.Gbx_Servico.Padding = New System.Windows.Forms.Padding(15, 3, 15, 7)
        Me.Gbx_Servico.Size = New System.Drawing.Size(750, 55)
        Me.Gbx_Servico.TabIndex = 1
        Me.Gbx_Servico.TabStop = False
        Me.Gbx_Servico.Text = "Serviço"
        '
        'Txt_Descricao_Servico_MP
        '
        Me.Txt_Descricao_Servico_MP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Descricao_Servico_MP.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Descricao_Servico_MP.Location = New System.Drawing.Point(141, 22)
        Me.Txt_Descricao_Servico_MP.MaxLength = 150
        Me.Txt_Descricao_Servico_MP.Name = "Txt_Descricao_Servico_MP"
        Me.Txt_Descricao_Servico_MP.ReadOnly = True
        Me.Txt_Descricao_Servico_MP.Size = New System.Drawing.Size(591, 23)
        Me.Txt_Descricao_Servico_MP.TabIndex = 2
        '
        'Txt_Codigo_Servico_MP
        '
        Me.Txt_Codigo_Servico_MP.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Codigo_Servico_MP.Location = New System.Drawing.Point(85, 22)
        Me.Txt_Codigo_Servico_MP.Name = "Txt_Codigo_Servico_MP"
        Me.Txt_Codigo_Servico_MP.ReadOnly = True
        Me.Txt_Codigo_Servico_MP.Size = New System.Drawing.Size(50, 23)
        Me.Txt_Codigo_Servico_MP.TabIndex = 1
        Me.Txt_Codigo_Servico_MP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Codigo_Servico_MP
        '
        Me.Lbl_Codigo_Servico_MP.AutoSize = True
        Me.Lbl_Codigo_Servico_MP.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Codigo_Servico_MP.Location = New System.Drawing.Point(30, 25)
        Me.Lbl_Codigo_Servico_MP.Name = "Lbl_Codigo_Servico_MP"
        Me.Lbl_Codigo_Servico_MP.Size = New System.Drawing.Size(49, 15)
        Me.Lbl_Codigo_Servico_MP.TabIndex = 0
        Me.Lbl_Codigo_Servico_MP.Text = "Código:"
        '
        'Gbx_Veiculo_Manutencao
        '
        Me.Gbx_Veiculo_Manutencao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Gbx_Veiculo_Manutencao.Controls.Add(Me.Txt_Descricao_Veiculo_MP)
        Me.Gbx_Veiculo_Manutencao.Controls.Add(Me.Txt_Codigo_Veiculo_MP)
        Me.Gbx_Veiculo_Manutencao.Controls.Add(Me.Lbl_Codigo_Veiculo_MP)
        Me.Gbx_Veiculo_Manutencao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gbx_Veiculo_Manutencao.Location = New System.Drawing.Point(6, 6)
        Me.Gbx_Veiculo_Manutencao.MinimumSize = New System.Drawing.Size(750, 55)
        Me.Gbx_Veiculo_Manutencao.Name = "Gbx_Veiculo_Manutencao"
        Me.Gbx_Veiculo_Manutencao.Padding = New System.Windows.Forms.Padding(15, 3, 15, 7)
        Me.Gbx_Veiculo_Manutencao.Size = New System.Drawing.Size(750, 55)
        Me.Gbx_Veiculo_Manutencao.TabIndex = 0
        Me.Gbx_Veiculo_Manutencao.TabStop = False
        Me.Gbx_Veiculo_Manutencao.Text = "Veículo"
        '
        'Txt_Descricao_Veiculo_MP
        '
        Me.Txt_Descricao_Veiculo_MP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Descricao_Veiculo_MP.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Descricao_Veiculo_MP.Location = New System.Drawing.Point(141, 22)
        Me.Txt_Descricao_Veiculo_MP.MaxLength = 150
        Me.Txt_Descricao_Veiculo_MP.Name = "Txt_Descricao_Veiculo_MP"
        Me.Txt_Descricao_Veiculo_MP.ReadOnly = True
        Me.Txt_Descricao_Veiculo_MP.Size = New System.Drawing.Size(591, 23)
        Me.Txt_Descricao_Veiculo_MP.TabIndex = 2
        '
        'Txt_Codigo_Veiculo_MP
        '
        Me.Txt_Codigo_Veiculo_MP.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Codigo_Veiculo_MP.Location = New System.Drawing.Point(85, 22)
        Me.Txt_Codigo_Veiculo_MP.Name = "Txt_Codigo_Veiculo_MP"
        Me.Txt_Codigo_Veiculo_MP.ReadOnly = True
        Me.Txt_Codigo_Veiculo_MP.Size = New System.Drawing.Size(50, 23)
        Me.Txt_Codigo_Veiculo_MP.TabIndex = 1
        Me.Txt_Codigo_Veiculo_MP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Codigo_Veiculo_MP
        '
        Me.Lbl_Codigo_Veiculo_MP.AutoSize = True
        Me.Lbl_Codigo_Veiculo_MP.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Codigo_Veiculo_MP.Location = New System.Drawing.Point(30, 25)
        Me.Lbl_Codigo_Veiculo_MP.Name = "Lbl_Codigo_Veiculo_MP"
        Me.Lbl_Codigo_Veiculo_MP.Size = New System.Drawing.Size(49, 15)
        Me.Lbl_Codigo_Veiculo_MP.TabIndex = 0
        Me.Lbl_Codigo_Veiculo_MP.Text = "Código:"
        '
        'Txt_Codigo_Fornecedor_Principal
        '
        Me.Txt_Codigo_Fornecedor_Principal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Codigo_Fornecedor_Principal.Enabled = False
        Me.Txt_Codigo_Fornecedor_Principal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Codigo_Fornecedor_Principal.Location = New System.Drawing.Point(467, 12)
        Me.Txt_Codigo_Fornecedor_Principal.Name = "Txt_Codigo_Fornecedor_Principal"
        Me.Txt_Codigo_Fornecedor_Principal.ReadOnly = True
        Me.Txt_Codigo_Fornecedor_Principal.Size = New System.Drawing.Size(50, 23)
        Me.Txt_Codigo_Fornecedor_Principal.TabIndex = 4
        Me.Txt_Codigo_Fornecedor_Principal.TabStop = False
        Me.Txt_Codigo_Fornecedor_Principal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Codigo_Fornecedor_Principal.Visible = False
        '
        'Sts_Barra_Situacao
        '
        Me.Sts_Barra_Situacao.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.Sts_Barra_Situacao.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblStatus, Me.lblStatusText})
        Me.Sts_Barra_Situacao.Location = New System.Drawing.Point(0, 477)
        Me.Sts_Barra_Situacao.Name = "Sts_Barra_Situacao"
        Me.Sts_Barra_Situacao.Size = New System.Drawing.Size(784, 22)
        Me.Sts_Barra_Situacao.TabIndex = 3
        Me.Sts_Barra_Situacao.Text = "StatusStrip1"
        '
        'lblStatus
        '
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(0, 17)
        '
        'lblStatusText
        '
        Me.lblStatusText.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatusText.Name = "lblStatusText"
        Me.lblStatusText.Size = New System.Drawing.Size(0, 17)
        '
        'Tsp_Barra_Opcao
        '
        Me.Tsp_Barra_Opcao.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Tsp_Barra_Opcao.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tsp_Barra_Opcao_Tsb_Novo, Me.Tsp_Barra_Opcao_Tsb_Salvar, Me.Tsp_Barra_Opcao_Tsb_Excluir, Me.Tsp_Barra_Opcao_Tsp_Separator1, Me.Tsp_Barra_Opcao_Tsb_Pesquisar, Me.Tsp_Barra_Opcao_Tsb_Fechar})
        Me.Tsp_Barra_Opcao.Location = New System.Drawing.Point(0, 0)
        Me.Tsp_Barra_Opcao.Name = "Tsp_Barra_Opcao"
        Me.Tsp_Barra_Opcao.Size = New System.Drawing.Size(784, 54)
        Me.Tsp_Barra_Opcao.TabIndex = 0
        Me.Tsp_Barra_Opcao.Text = "ToolStrip1"
        '
        'Tsp_Barra_Opcao_Tsb_Novo
        '
        Me.Tsp_Barra_Opcao_Tsb_Novo.Image = My.Resources.Resources.add
        Me.Tsp_Barra_Opcao_Tsb_Novo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcao_Tsb_Novo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcao_Tsb_Novo.Name = "Tsp_Barra_Opcao_Tsb_Novo"
        Me.Tsp_Barra_Opcao_Tsb_Novo.Size = New System.Drawing.Size(40, 51)
        Me.Tsp_Barra_Opcao_Tsb_Novo.Text = "&Novo"
        Me.Tsp_Barra_Opcao_Tsb_Novo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tsp_Barra_Opcao_Tsb_Salvar
        '
        Me.Tsp_Barra_Opcao_Tsb_Salvar.Image = My.Resources.Resources.accept
        Me.Tsp_Barra_Opcao_Tsb_Salvar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcao_Tsb_Salvar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcao_Tsb_Salvar.Name = "Tsp_Barra_Opcao_Tsb_Salvar"
        Me.Tsp_Barra_Opcao_Tsb_Salvar.Size = New System.Drawing.Size(42, 51)
        Me.Tsp_Barra_Opcao_Tsb_Salvar.Text = "&Salvar"
        Me.Tsp_Barra_Opcao_Tsb_Salvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tsp_Barra_Opcao_Tsb_Excluir
        '
        Me.Tsp_Barra_Opcao_Tsb_Excluir.Image = My.Resources.Resources.remove
        Me.Tsp_Barra_Opcao_Tsb_Excluir.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcao_Tsb_Excluir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcao_Tsb_Excluir.Name = "Tsp_Barra_Opcao_Tsb_Excluir"
        Me.Tsp_Barra_Opcao_Tsb_Excluir.Size = New System.Drawing.Size(46, 51)
        Me.Tsp_Barra_Opcao_Tsb_Excluir.Text = "&Excluir"
        Me.Tsp_Barra_Opcao_Tsb_Excluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tsp_Barra_Opcao_Tsp_Separator1
        '
        Me.Tsp_Barra_Opcao_Tsp_Separator1.Name = "Tsp_Barra_Opcao_Tsp_Separator1"
        Me.Tsp_Barra_Opcao_Tsp_Separator1.Size = New System.Drawing.Size(6, 54)
        '
        'Tsp_Barra_Opcao_Tsb_Pesquisar
        '
        Me.Tsp_Barra_Opcao_Tsb_Pesquisar.Image = My.Resources.Resources.search
        Me.Tsp_Barra_Opcao_Tsb_Pesquisar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcao_Tsb_Pesquisar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcao_Tsb_Pesquisar.Name = "Tsp_Barra_Opcao_Tsb_Pesquisar"
        Me.Tsp_Barra_Opcao_Tsb_Pesquisar.Size = New System.Drawing.Size(61, 51)
        Me.Tsp_Barra_Opcao_Tsb_Pesquisar.Text = "&Pesquisar"
        Me.Tsp_Barra_Opcao_Tsb_Pesquisar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tsp_Barra_Opcao_Tsb_Fechar
        '
        Me.Tsp_Barra_Opcao_Tsb_Fechar.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Tsp_Barra_Opcao_Tsb_Fechar.Image = My.Resources.Resources.home
        Me.Tsp_Barra_Opcao_Tsb_Fechar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcao_Tsb_Fechar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcao_Tsb_Fechar.Name = "Tsp_Barra_Opcao_Tsb_Fechar"
        Me.Tsp_Barra_Opcao_Tsb_Fechar.Size = New System.Drawing.Size(46, 51)
        Me.Tsp_Barra_Opcao_Tsb_Fechar.Text = "&Fechar"
        Me.Tsp_Barra_Opcao_Tsb_Fechar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'frmLancamentoCusto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 499)
        Me.Controls.Add(Me.Sts_Barra_Situacao)
        Me.Controls.Add(Me.Txt_Codigo_Fornecedor_Principal)
        Me.Controls.Add(Me.Tcl_Dados)
        Me.Controls.Add(Me.Txt_Codigo_Veiculo_Principal)
        Me.Controls.Add(Me.Gbx_Informacoes_Custo)
        Me.Controls.Add(Me.Txt_Codigo_Principal)
        Me.Controls.Add(Me.Tsp_Barra_Opcao)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(800, 538)
        Me.Name = "frmLancamentoCusto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lançamento de Custos de Veículos"
        Me.Gbx_Veiculo.ResumeLayout(False)
        Me.Gbx_Veiculo.PerformLayout()
        Me.Gbx_Informacoes_Custo.ResumeLayout(False)
        Me.Gbx_Informacoes_Custo.PerformLayout()
        Me.Gbx_Veiculo_Observacao.ResumeLayout(False)
        Me.Gbx_Veiculo_Observacao.PerformLayout()
        Me.Tcl_Dados.ResumeLayout(False)
        Me.Tcl_Dados_Tpg_Veiculo.ResumeLayout(False)
        Me.Tcl_Dados_Tpg_Nota_Fiscal.ResumeLayout(False)
        Me.Gbx_Produtos.ResumeLayout(False)
        Me.Tlp_Produtos.ResumeLayout(False)
        Me.Pnl_Produto.ResumeLayout(False)
        Me.Pnl_Produto.PerformLayout()
        Me.Gbx_Dados_Nota_Fiscal.ResumeLayout(False)
        Me.Gbx_Dados_Nota_Fiscal.PerformLayout()
        Me.Tcl_Dados_Tpg_Manutencao.ResumeLayout(False)
        Me.Gbx_Dados_Manutencao.ResumeLayout(False)
        Me.Tlp_Dados_Manutencao.ResumeLayout(False)
        Me.Gbx_Dados_Manutencao_Observacao.ResumeLayout(False)
        Me.Gbx_Dados_Manutencao_Observacao.PerformLayout()
        Me.Pnl_Dados_Manutencao.ResumeLayout(False)
        Me.Pnl_Dados_Manutencao.PerformLayout()
        Me.Gbx_Servico.ResumeLayout(False)
        Me.Gbx_Servico.PerformLayout()
        Me.Gbx_Veiculo_Manutencao.ResumeLayout(False)
        Me.Gbx_Veiculo_Manutencao.PerformLayout()
        Me.Sts_Barra_Situacao.ResumeLayout(False)
        Me.Sts_Barra_Situacao.PerformLayout()
        Me.Tsp_Barra_Opcao.ResumeLayout(False)
        Me.Tsp_Barra_Opcao.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
