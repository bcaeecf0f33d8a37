Partial Class frmMovtoVeiculo
    Inherits System.Windows.Forms.Form

    'Observação: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMovtoVeiculo))
        Me.Tsp_Barra_Opcao = New System.Windows.Forms.ToolStrip
        Me.Tsp_Barra_Opcao_Tsb_Novo = New System.Windows.Forms.ToolStripButton
        Me.Tsp_Barra_Opcao_Tsb_Salvar = New System.Windows.Forms.ToolStripButton
        Me.Tsp_Barra_Opcao_Tsb_Inutilizar = New System.Windows.Forms.ToolStripButton
        Me.Tsp_Barra_Opcao_Tsb_Imprimir = New System.Windows.Forms.ToolStripButton
        Me.Tsp_Barra_Opcao_Tsb_Pesquisar = New System.Windows.Forms.ToolStripButton
        Me.Tsp_Barra_Opcao_Tsb_Fechar = New System.Windows.Forms.ToolStripButton
        Me.Gbx_Lancto = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Btn_Atualiza_HP = New System.Windows.Forms.Button
        Me.Btn_Hora_Saida = New System.Windows.Forms.Button
        Me.Txt_Codigo = New System.Windows.Forms.TextBox
        Me.Cmb_HP_Descricao = New System.Windows.Forms.ComboBox
        Me.Lbl_Data_Saida = New System.Windows.Forms.Label
        Me.Lbl_HP_Descricao = New System.Windows.Forms.Label
        Me.Dtp_Data_Saida = New System.Windows.Forms.DateTimePicker
        Me.Txt_ODD_Cabec = New System.Windows.Forms.TextBox
        Me.Lbl_Hora_Saida = New System.Windows.Forms.Label
        Me.Txt_Tipo_Ordem_Cabec = New System.Windows.Forms.TextBox
        Me.Lbl_Hora_Chegada = New System.Windows.Forms.Label
        Me.Txt_Codigo_Ordem_Det = New System.Windows.Forms.TextBox
        Me.Lbl_Km_Saida = New System.Windows.Forms.Label
        Me.Btn_Hora_Fim_Munck = New System.Windows.Forms.Button
        Me.Lbl_Km_Chegada = New System.Windows.Forms.Label
        Me.Txt_Munck_Fim = New System.Windows.Forms.MaskedTextBox
        Me.Lbl_Motivo_Saida = New System.Windows.Forms.Label
        Me.Btn_Del_Ordem = New System.Windows.Forms.Button
        Me.Cmb_Motivo_Saida = New System.Windows.Forms.ComboBox
        Me.Lbl_Munck_Fim = New System.Windows.Forms.Label
        Me.Txt_Hora_Saida = New System.Windows.Forms.MaskedTextBox
        Me.Btn_Hora_Inicio_Munck = New System.Windows.Forms.Button
        Me.Txt_Hora_Chegada = New System.Windows.Forms.MaskedTextBox
        Me.Btn_Add_Ordem = New System.Windows.Forms.Button
        Me.Txt_Km_Saida = New System.Windows.Forms.TextBox
        Me.Txt_Munck_Inicio = New System.Windows.Forms.MaskedTextBox
        Me.Txt_Km_Chegada = New System.Windows.Forms.TextBox
        Me.Lbl_Munck_Inicio = New System.Windows.Forms.Label
        Me.Btn_Atualiza_Motivo_Saida = New System.Windows.Forms.Button
        Me.Lbl_Codigo_Veiculo = New System.Windows.Forms.Label
        Me.Dtp_Data_Chegada = New System.Windows.Forms.DateTimePicker
        Me.Txt_Codigo_Veiculo = New System.Windows.Forms.TextBox
        Me.Lbl_Data_Chegada = New System.Windows.Forms.Label
        Me.Btn_Localiza_Veiculo = New System.Windows.Forms.Button
        Me.Txt_Tipo_Ordem = New System.Windows.Forms.TextBox
        Me.Btn_Limpa_Veiculo = New System.Windows.Forms.Button
        Me.Txt_Indicativo = New System.Windows.Forms.TextBox
        Me.Btn_Limpa_Ordem_Sub_Ordem = New System.Windows.Forms.Button
        Me.Lbl_Descricao_Ordem = New System.Windows.Forms.Label
        Me.Txt_Descricao_Veiculo = New System.Windows.Forms.TextBox
        Me.Btn_Hora_Chegada = New System.Windows.Forms.Button
        Me.Lbl_Tipo_Ordem = New System.Windows.Forms.Label
        Me.Txt_Descricao_Ordem = New System.Windows.Forms.TextBox
        Me.Txt_Codigo_Ordem = New System.Windows.Forms.TextBox
        Me.Txt_Placa = New System.Windows.Forms.TextBox
        Me.Lbl_Codigo_Ordem = New System.Windows.Forms.Label
        Me.Btn_Localiza_Ordem_Sub_Ordem = New System.Windows.Forms.Button
        Me.Txt_Descricao = New System.Windows.Forms.TextBox
        Me.Lbl_Codigo = New System.Windows.Forms.Label
        Me.Txt_Ordem = New System.Windows.Forms.TextBox
        Me.Chk_ODD = New System.Windows.Forms.CheckBox
        Me.Lbl_Descricao = New System.Windows.Forms.Label
        Me.Txt_Sub_Ordem = New System.Windows.Forms.TextBox
        Me.Lst_Ordem = New System.Windows.Forms.ListView
        Me.Lst_Ordem_Chr_Codigo = New System.Windows.Forms.ColumnHeader
        Me.Lst_Ordem_Chr_Ordem = New System.Windows.Forms.ColumnHeader
        Me.Lst_Ordem_Chr_SubOrdem = New System.Windows.Forms.ColumnHeader
        Me.Lst_Ordem_Chr_Tipo = New System.Windows.Forms.ColumnHeader
        Me.Lst_Ordem_Chr_ODD = New System.Windows.Forms.ColumnHeader
        Me.Lst_Ordem_Chr_Descricao = New System.Windows.Forms.ColumnHeader
        Me.Lst_Ordem_Chr_Id = New System.Windows.Forms.ColumnHeader
        Me.Txt_Codigo_Movto_OS = New System.Windows.Forms.TextBox
        Me.Txt_Descricao_OS = New System.Windows.Forms.TextBox
        Me.Lst_OS = New System.Windows.Forms.ListView
        Me.Lst_OS_Chr_Id = New System.Windows.Forms.ColumnHeader
        Me.Lst_OS_Chr_Protocolo = New System.Windows.Forms.ColumnHeader
        Me.Lst_OS_Chr_Descricao = New System.Windows.Forms.ColumnHeader
        Me.Lst_OS_Chr_Id_Os_Fatwin = New System.Windows.Forms.ColumnHeader
        Me.Btn_Del_Os = New System.Windows.Forms.Button
        Me.Btn_Add_Os = New System.Windows.Forms.Button
        Me.Txt_Id_Os = New System.Windows.Forms.TextBox
        Me.Btn_Localiza_OS = New System.Windows.Forms.Button
        Me.Txt_Protocolo_OS = New System.Windows.Forms.TextBox
        Me.Lbl_Protocolo_OS = New System.Windows.Forms.Label
        Me.Gbx_Colaborador = New System.Windows.Forms.GroupBox
        Me.Lst_Colaboradores = New System.Windows.Forms.ListView
        Me.Lst_Colaboradores_Chr_Codigo = New System.Windows.Forms.ColumnHeader
        Me.Lst_Colaboradores_Chr_Nome = New System.Windows.Forms.ColumnHeader
        Me.Btn_Del_Colaborador = New System.Windows.Forms.Button
        Me.Btn_Add_Colaborador = New System.Windows.Forms.Button
        Me.Txt_Nome_Colaborador = New System.Windows.Forms.TextBox
        Me.Btn_Limpa_Colaborador = New System.Windows.Forms.Button
        Me.Btn_Localiza_Colaborador = New System.Windows.Forms.Button
        Me.Txt_Codigo_Colaborador = New System.Windows.Forms.TextBox
        Me.Lbl_Codigo_Colaborador = New System.Windows.Forms.Label
        Me.Txt_Codigo_Principal_Colaborador = New System.Windows.Forms.TextBox
        Me.Txt_Codigo_Principal = New System.Windows.Forms.TextBox
        Me.Tcl_Dados = New System.Windows.Forms.TabControl
        Me.Tcl_Dados_Tpg_Geral = New System.Windows.Forms.TabPage
        Me.Tcl_Dados_Tpg_Info_Complementares = New System.Windows.Forms.TabPage
        Me.Tlp_Info_Complementares = New System.Windows.Forms.TableLayoutPanel
        Me.Gbx_Ordem_Servico = New System.Windows.Forms.GroupBox
        Me.Tcl_Dados_Tpg_Historico = New System.Windows.Forms.TabPage
        Me.Lst_Historico = New System.Windows.Forms.ListView
        Me.Lst_Historico_Chr_DataHora = New System.Windows.Forms.ColumnHeader
        Me.Lst_Historico_Chr_Historico = New System.Windows.Forms.ColumnHeader
        Me.Lst_Historico_Chr_Usuario = New System.Windows.Forms.ColumnHeader
        Me.Sts_Barra_Situacao = New System.Windows.Forms.StatusStrip
        Me.Sts_Barra_Situacao_Tssl_Image_Status = New System.Windows.Forms.ToolStripStatusLabel
        Me.Sts_Barra_Situacao_Tssl_Status = New System.Windows.Forms.ToolStripStatusLabel
        Me.imgList = New System.Windows.Forms.ImageList(Me.components)
        Me.Tsp_Barra_Opcao.SuspendLayout()
        Me.Gbx_Lancto.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Gbx_Colaborador.SuspendLayout()
        Me.Tcl_Dados.SuspendLayout()
        Me.Tcl_Dados_Tpg_Geral.SuspendLayout()
        Me.Tcl_Dados_Tpg_Info_Complementares.SuspendLayout()
        Me.Tlp_Info_Complementares.SuspendLayout()
        Me.Gbx_Ordem_Servico.SuspendLayout()
        Me.Tcl_Dados_Tpg_Historico.SuspendLayout()
        Me.Sts_Barra_Situacao.SuspendLayout()
        Me.SuspendLayout()
        'Tsp_Barra_Opcao
        Me.Tsp_Barra_Opcao.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Tsp_Barra_Opcao.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.Tsp_Barra_Opcao.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tsp_Barra_Opcao_Tsb_Novo, Me.Tsp_Barra_Opcao_Tsb_Salvar, Me.Tsp_Barra_Opcao_Tsb_Inutilizar, Me.Tsp_Barra_Opcao_Tsb_Imprimir, Me.Tsp_Barra_Opcao_Tsb_Pesquisar, Me.Tsp_Barra_Opcao_Tsb_Fechar})
        Me.Tsp_Barra_Opcao.Location = New System.Drawing.Point(0, 0)
        Me.Tsp_Barra_Opcao.Name = "Tsp_Barra_Opcao"
        Me.Tsp_Barra_Opcao.Size = New System.Drawing.Size(675, 54)
        Me.Tsp_Barra_Opcao.TabIndex = 1
        Me.Tsp_Barra_Opcao.Text = "ToolStrip1"
        'Tsp_Barra_Opcao_Tsb_Novo
        Me.Tsp_Barra_Opcao_Tsb_Novo.Image = My.Resources.Resources.add
        Me.Tsp_Barra_Opcao_Tsb_Novo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcao_Tsb_Novo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcao_Tsb_Novo.Name = "Tsp_Barra_Opcao_Tsb_Novo"
        Me.Tsp_Barra_Opcao_Tsb_Novo.Size = New System.Drawing.Size(40, 51)
        Me.Tsp_Barra_Opcao_Tsb_Novo.Text = "&Novo"
        Me.Tsp_Barra_Opcao_Tsb_Novo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        'Tsp_Barra_Opcao_Tsb_Salvar
        Me.Tsp_Barra_Opcao_Tsb_Salvar.Image = My.Resources.Resources.accept
        Me.Tsp_Barra_Opcao_Tsb_Salvar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcao_Tsb_Salvar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcao_Tsb_Salvar.Name = "Tsp_Barra_Opcao_Tsb_Salvar"
        Me.Tsp_Barra_Opcao_Tsb_Salvar.Size = New System.Drawing.Size(42, 51)
        Me.Tsp_Barra_Opcao_Tsb_Salvar.Text = "&Salvar"
        Me.Tsp_Barra_Opcao_Tsb_Salvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        'Tsp_Barra_Opcao_Tsb_Inutilizar
        Me.Tsp_Barra_Opcao_Tsb_Inutilizar.Image = My.Resources.Resources.folder_remove
        Me.Tsp_Barra_Opcao_Tsb_Inutilizar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcao_Tsb_Inutilizar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcao_Tsb_Inutilizar.Name = "Tsp_Barra_Opcao_Tsb_Inutilizar"
        Me.Tsp_Barra_Opcao_Tsb_Inutilizar.Size = New System.Drawing.Size(56, 51)
        Me.Tsp_Barra_Opcao_Tsb_Inutilizar.Text = "In&utilizar"
        Me.Tsp_Barra_Opcao_Tsb_Inutilizar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        'Tsp_Barra_Opcao_Tsb_Imprimir
        Me.Tsp_Barra_Opcao_Tsb_Imprimir.Image = My.Resources.Resources.printer
        Me.Tsp_Barra_Opcao_Tsb_Imprimir.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcao_Tsb_Imprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcao_Tsb_Imprimir.Name = "Tsp_Barra_Opcao_Tsb_Imprimir"
        Me.Tsp_Barra_Opcao_Tsb_Imprimir.Size = New System.Drawing.Size(57, 51)
        Me.Tsp_Barra_Opcao_Tsb_Imprimir.Text = "&Imprimir"
        Me.Tsp_Barra_Opcao_Tsb_Imprimir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        'Tsp_Barra_Opcao_Tsb_Pesquisar
        Me.Tsp_Barra_Opcao_Tsb_Pesquisar.Image = My.Resources.Resources.search
        Me.Tsp_Barra_Opcao_Tsb_Pesquisar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcao_Tsb_Pesquisar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcao_Tsb_Pesquisar.Name = "Tsp_Barra_Opcao_Tsb_Pesquisar"
        Me.Tsp_Barra_Opcao_Tsb_Pesquisar.Size = New System.Drawing.Size(61, 51)
        Me.Tsp_Barra_Opcao_Tsb_Pesquisar.Text = "&Pesquisar"
        Me.Tsp_Barra_Opcao_Tsb_Pesquisar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        'Tsp_Barra_Opcao_Tsb_Fechar
        Me.Tsp_Barra_Opcao_Tsb_Fechar.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Tsp_Barra_Opcao_Tsb_Fechar.Image = My.Resources.Resources.home
        Me.Tsp_Barra_Opcao_Tsb_Fechar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcao_Tsb_Fechar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcao_Tsb_Fechar.Name = "Tsp_Barra_Opcao_Tsb_Fechar"
        Me.Tsp_Barra_Opcao_Tsb_Fechar.Size = New System.Drawing.Size(46, 51)
        Me.Tsp_Barra_Opcao_Tsb_Fechar.Text = "&Fechar"
        Me.Tsp_Barra_Opcao_Tsb_Fechar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        'Gbx_Lancto
        Me.Gbx_Lancto.Controls.Add(Me.TableLayoutPanel1)
        Me.Gbx_Lancto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Gbx_Lancto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gbx_Lancto.Location = New System.Drawing.Point(3, 3)
        Me.Gbx_Lancto.Name = "Gbx_Lancto"
        Me.Gbx_Lancto.Padding = New System.Windows.Forms.Padding(0)
        Me.Gbx_Lancto.Size = New System.Drawing.Size(639, 510)
        Me.Gbx_Lancto.TabIndex = 0
        Me.Gbx_Lancto.TabStop = False
        Me.Gbx_Lancto.Text = "Dados do Lançamento"
        'TableLayoutPanel1
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Lst_Ordem, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 16)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 401.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(639, 494)
        Me.TableLayoutPanel1.TabIndex = 0
        'Panel1
        Me.Panel1.Controls.Add(Me.Btn_Atualiza_HP)
        Me.Panel1.Controls.Add(Me.Btn_Hora_Saida)
        Me.Panel1.Controls.Add(Me.Txt_Codigo)
        Me.Panel1.Controls.Add(Me.Cmb_HP_Descricao)
        Me.Panel1.Controls.Add(Me.Lbl_Data_Saida)
        Me.Panel1.Controls.Add(Me.Lbl_HP_Descricao)
        Me.Panel1.Controls.Add(Me.Dtp_Data_Saida)
        Me.Panel1.Controls.Add(Me.Txt_ODD_Cabec)
        Me.Panel1.Controls.Add(Me.Lbl_Hora_Saida)
        Me.Panel1.Controls.Add(Me.Txt_Tipo_Ordem_Cabec)
        Me.Panel1.Controls.Add(Me.Lbl_Hora_Chegada)
        Me.Panel1.Controls.Add(Me.Txt_Codigo_Ordem_Det)
        Me.Panel1.Controls.Add(Me.Lbl_Km_Saida)
        Me.Panel1.Controls.Add(Me.Btn_Hora_Fim_Munck)
        Me.Panel1.Controls.Add(Me.Lbl_Km_Chegada)
        Me.Panel1.Controls.Add(Me.Txt_Munck_Fim)
        Me.Panel1.Controls.Add(Me.Lbl_Motivo_Saida)
        Me.Panel1.Controls.Add(Me.Btn_Del_Ordem)
        Me.Panel1.Controls.Add(Me.Cmb_Motivo_Saida)
        Me.Panel1.Controls.Add(Me.Lbl_Munck_Fim)
        Me.Panel1.Controls.Add(Me.Txt_Hora_Saida)
        Me.Panel1.Controls.Add(Me.Btn_Hora_Inicio_Munck)
        Me.Panel1.Controls.Add(Me.Txt_Hora_Chegada)
        Me.Panel1.Controls.Add(Me.Btn_Add_Ordem)
        Me.Panel1.Controls.Add(Me.Txt_Km_Saida)
        Me.Panel1.Controls.Add(Me.Txt_Munck_Inicio)
        Me.Panel1.Controls.Add(Me.Txt_Km_Chegada)
        Me.Panel1.Controls.Add(Me.Lbl_Munck_Inicio)
        Me.Panel1.Controls.Add(Me.Btn_Atualiza_Motivo_Saida)
        Me.Panel1.Controls.Add(Me.Lbl_Codigo_Veiculo)
        Me.Panel1.Controls.Add(Me.Dtp_Data_Chegada)
        Me.Panel1.Controls.Add(Me.Txt_Codigo_Veiculo)
        Me.Panel1.Controls.Add(Me.Lbl_Data_Chegada)
        Me.Panel1.Controls.Add(Me.Btn_Localiza_Veiculo)
        Me.Panel1.Controls.Add(Me.Txt_Tipo_Ordem)
        Me.Panel1.Controls.Add(Me.Btn_Limpa_Veiculo)
        Me.Panel1.Controls.Add(Me.Txt_Indicativo)
        Me.Panel1.Controls.Add(Me.Btn_Limpa_Ordem_Sub_Ordem)
        Me.Panel1.Controls.Add(Me.Lbl_Descricao_Ordem)
        Me.Panel1.Controls.Add(Me.Txt_Descricao_Veiculo)
        Me.Panel1.Controls.Add(Me.Btn_Hora_Chegada)
        Me.Panel1.Controls.Add(Me.Lbl_Tipo_Ordem)
        Me.Panel1.Controls.Add(Me.Txt_Descricao_Ordem)
        Me.Panel1.Controls.Add(Me.Txt_Codigo_Ordem)
        Me.Panel1.Controls.Add(Me.Txt_Placa)
        Me.Panel1.Controls.Add(Me.Lbl_Codigo_Ordem)
        Me.Panel1.Controls.Add(Me.Btn_Localiza_Ordem_Sub_Ordem)
        Me.Panel1.Controls.Add(Me.Txt_Descricao)
        Me.Panel1.Controls.Add(Me.Lbl_Codigo)
        Me.Panel1.Controls.Add(Me.Txt_Ordem)
        Me.Panel1.Controls.Add(Me.Chk_ODD)
        Me.Panel1.Controls.Add(Me.Lbl_Descricao)
        Me.Panel1.Controls.Add(Me.Txt_Sub_Ordem)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(633, 395)
        Me.Panel1.TabIndex = 0
        'Btn_Atualiza_HP
        Me.Btn_Atualiza_HP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_Atualiza_HP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Atualiza_HP.Image = My.Resources.Resources._22
        Me.Btn_Atualiza_HP.Location = New System.Drawing.Point(599, 181)
        Me.Btn_Atualiza_HP.Name = "Btn_Atualiza_HP"
        Me.Btn_Atualiza_HP.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Atualiza_HP.TabIndex = 34
        Me.Btn_Atualiza_HP.TabStop = False
        Me.Btn_Atualiza_HP.UseVisualStyleBackColor = True
        'Btn_Hora_Saida
        Me.Btn_Hora_Saida.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Hora_Saida.Image = My.Resources.Resources.clock
        Me.Btn_Hora_Saida.Location = New System.Drawing.Point(412, 59)
        Me.Btn_Hora_Saida.Name = "Btn_Hora_Saida"
        Me.Btn_Hora_Saida.Size = New System.Drawing.Size(24, 25)
        Me.Btn_Hora_Saida.TabIndex = 13
        Me.Btn_Hora_Saida.UseVisualStyleBackColor = True
        'Txt_Codigo
        Me.Txt_Codigo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Codigo.Location = New System.Drawing.Point(122, 3)
        Me.Txt_Codigo.Name = "Txt_Codigo"
        Me.Txt_Codigo.Size = New System.Drawing.Size(50, 23)
        Me.Txt_Codigo.TabIndex = 1
        Me.Txt_Codigo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Cmb_HP_Descricao
        Me.Cmb_HP_Descricao.AccessibleDescription = "Motivo da Saída"
        Me.Cmb_HP_Descricao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_HP_Descricao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_HP_Descricao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmb_HP_Descricao.FormattingEnabled = True
        Me.Cmb_HP_Descricao.Location = New System.Drawing.Point(122, 182)
        Me.Cmb_HP_Descricao.Name = "Cmb_HP_Descricao"
        Me.Cmb_HP_Descricao.Size = New System.Drawing.Size(471, 23)
        Me.Cmb_HP_Descricao.TabIndex = 33
        'Lbl_Data_Saida
        Me.Lbl_Data_Saida.AutoSize = True
        Me.Lbl_Data_Saida.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Data_Saida.Location = New System.Drawing.Point(51, 63)
        Me.Lbl_Data_Saida.Name = "Lbl_Data_Saida"
        Me.Lbl_Data_Saida.Size = New System.Drawing.Size(65, 15)
        Me.Lbl_Data_Saida.TabIndex = 9
        Me.Lbl_Data_Saida.Text = "Data Saída:"
        'Lbl_HP_Descricao
        Me.Lbl_HP_Descricao.AutoSize = True
        Me.Lbl_HP_Descricao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_HP_Descricao.Location = New System.Drawing.Point(21, 185)
        Me.Lbl_HP_Descricao.Name = "Lbl_HP_Descricao"
        Me.Lbl_HP_Descricao.Size = New System.Drawing.Size(88, 15)
        Me.Lbl_HP_Descricao.TabIndex = 32
        Me.Lbl_HP_Descricao.Text = "Hist. Descrição:"
        'Dtp_Data_Saida
        Me.Dtp_Data_Saida.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dtp_Data_Saida.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Dtp_Data_Saida.Location = New System.Drawing.Point(123, 61)
        Me.Dtp_Data_Saida.Name = "Dtp_Data_Saida"
        Me.Dtp_Data_Saida.Size = New System.Drawing.Size(95, 23)
        Me.Dtp_Data_Saida.TabIndex = 10
        'Txt_ODD_Cabec
        Me.Txt_ODD_Cabec.Enabled = False
        Me.Txt_ODD_Cabec.Location = New System.Drawing.Point(16, 263)
        Me.Txt_ODD_Cabec.Name = "Txt_ODD_Cabec"
        Me.Txt_ODD_Cabec.Size = New System.Drawing.Size(100, 23)
        Me.Txt_ODD_Cabec.TabIndex = 38
        Me.Txt_ODD_Cabec.Visible = False
        'Lbl_Hora_Saida
        Me.Lbl_Hora_Saida.AutoSize = True
        Me.Lbl_Hora_Saida.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Hora_Saida.Location = New System.Drawing.Point(247, 63)
        Me.Lbl_Hora_Saida.Name = "Lbl_Hora_Saida"
        Me.Lbl_Hora_Saida.Size = New System.Drawing.Size(83, 15)
        Me.Lbl_Hora_Saida.TabIndex = 11
        Me.Lbl_Hora_Saida.Text = "Hora da Saída:"
        'Txt_Tipo_Ordem_Cabec
        Me.Txt_Tipo_Ordem_Cabec.Enabled = False
        Me.Txt_Tipo_Ordem_Cabec.Location = New System.Drawing.Point(17, 234)
        Me.Txt_Tipo_Ordem_Cabec.Name = "Txt_Tipo_Ordem_Cabec"
        Me.Txt_Tipo_Ordem_Cabec.Size = New System.Drawing.Size(100, 23)
        Me.Txt_Tipo_Ordem_Cabec.TabIndex = 37
        Me.Txt_Tipo_Ordem_Cabec.Visible = False
        'Lbl_Hora_Chegada
        Me.Lbl_Hora_Chegada.AutoSize = True
        Me.Lbl_Hora_Chegada.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Hora_Chegada.Location = New System.Drawing.Point(228, 92)
        Me.Lbl_Hora_Chegada.Name = "Lbl_Hora_Chegada"
        Me.Lbl_Hora_Chegada.Size = New System.Drawing.Size(102, 15)
        Me.Lbl_Hora_Chegada.TabIndex = 18
        Me.Lbl_Hora_Chegada.Text = "Hora da Chegada:"
        'Txt_Codigo_Ordem_Det
        Me.Txt_Codigo_Ordem_Det.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Codigo_Ordem_Det.Location = New System.Drawing.Point(488, 322)
        Me.Txt_Codigo_Ordem_Det.Name = "Txt_Codigo_Ordem_Det"
        Me.Txt_Codigo_Ordem_Det.ReadOnly = True
        Me.Txt_Codigo_Ordem_Det.Size = New System.Drawing.Size(82, 23)
        Me.Txt_Codigo_Ordem_Det.TabIndex = 47
        Me.Txt_Codigo_Ordem_Det.Visible = False
        'Lbl_Km_Saida
        Me.Lbl_Km_Saida.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl_Km_Saida.AutoSize = True
        Me.Lbl_Km_Saida.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Km_Saida.Location = New System.Drawing.Point(462, 64)
        Me.Lbl_Km_Saida.Name = "Lbl_Km_Saida"
        Me.Lbl_Km_Saida.Size = New System.Drawing.Size(75, 15)
        Me.Lbl_Km_Saida.TabIndex = 14
        Me.Lbl_Km_Saida.Text = "Km na Saída:"
        'Btn_Hora_Fim_Munck
        Me.Btn_Hora_Fim_Munck.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Hora_Fim_Munck.Image = My.Resources.Resources.clock
        Me.Btn_Hora_Fim_Munck.Location = New System.Drawing.Point(413, 118)
        Me.Btn_Hora_Fim_Munck.Name = "Btn_Hora_Fim_Munck"
        Me.Btn_Hora_Fim_Munck.Size = New System.Drawing.Size(24, 25)
        Me.Btn_Hora_Fim_Munck.TabIndex = 28
        Me.Btn_Hora_Fim_Munck.UseVisualStyleBackColor = True
        'Lbl_Km_Chegada
        Me.Lbl_Km_Chegada.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl_Km_Chegada.AutoSize = True
        Me.Lbl_Km_Chegada.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Km_Chegada.Location = New System.Drawing.Point(443, 93)
        Me.Lbl_Km_Chegada.Name = "Lbl_Km_Chegada"
        Me.Lbl_Km_Chegada.Size = New System.Drawing.Size(94, 15)
        Me.Lbl_Km_Chegada.TabIndex = 21
        Me.Lbl_Km_Chegada.Text = "Km na Chegada:"
        'Txt_Munck_Fim
        Me.Txt_Munck_Fim.AccessibleDescription = "Hora de Chegada"
        Me.Txt_Munck_Fim.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Munck_Fim.Location = New System.Drawing.Point(336, 118)
        Me.Txt_Munck_Fim.Mask = "90:00"
        Me.Txt_Munck_Fim.Name = "Txt_Munck_Fim"
        Me.Txt_Munck_Fim.Size = New System.Drawing.Size(70, 23)
        Me.Txt_Munck_Fim.TabIndex = 27
        Me.Txt_Munck_Fim.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Munck_Fim.ValidatingType = GetType(Date)
        'Lbl_Motivo_Saida
        Me.Lbl_Motivo_Saida.AutoSize = True
        Me.Lbl_Motivo_Saida.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Motivo_Saida.Location = New System.Drawing.Point(21, 151)
        Me.Lbl_Motivo_Saida.Name = "Lbl_Motivo_Saida"
        Me.Lbl_Motivo_Saida.Size = New System.Drawing.Size(95, 15)
        Me.Lbl_Motivo_Saida.TabIndex = 29
        Me.Lbl_Motivo_Saida.Text = "Motivo da Saída:"
        'Btn_Del_Ordem
        Me.Btn_Del_Ordem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_Del_Ordem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Del_Ordem.Image = My.Resources.Resources.remove1
        Me.Btn_Del_Ordem.Location = New System.Drawing.Point(599, 322)
        Me.Btn_Del_Ordem.Name = "Btn_Del_Ordem"
        Me.Btn_Del_Ordem.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Del_Ordem.TabIndex = 49
        Me.Btn_Del_Ordem.UseVisualStyleBackColor = True
        'Cmb_Motivo_Saida
        Me.Cmb_Motivo_Saida.AccessibleDescription = "Motivo da Saída"
        Me.Cmb_Motivo_Saida.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_Motivo_Saida.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Motivo_Saida.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmb_Motivo_Saida.FormattingEnabled = True
        Me.Cmb_Motivo_Saida.Location = New System.Drawing.Point(122, 148)
        Me.Cmb_Motivo_Saida.Name = "Cmb_Motivo_Saida"
        Me.Cmb_Motivo_Saida.Size = New System.Drawing.Size(471, 23)
        Me.Cmb_Motivo_Saida.TabIndex = 30
        'Lbl_Munck_Fim
        Me.Lbl_Munck_Fim.AutoSize = True
        Me.Lbl_Munck_Fim.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Munck_Fim.Location = New System.Drawing.Point(266, 122)
        Me.Lbl_Munck_Fim.Name = "Lbl_Munck_Fim"
        Me.Lbl_Munck_Fim.Size = New System.Drawing.Size(64, 15)
        Me.Lbl_Munck_Fim.TabIndex = 26
        Me.Lbl_Munck_Fim.Text = "Munk Fim:"
        'Txt_Hora_Saida
        Me.Txt_Hora_Saida.AccessibleDescription = "Hora de Saída"
        Me.Txt_Hora_Saida.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Hora_Saida.Location = New System.Drawing.Point(336, 60)
        Me.Txt_Hora_Saida.Mask = "90:00"
        Me.Txt_Hora_Saida.Name = "Txt_Hora_Saida"
        Me.Txt_Hora_Saida.Size = New System.Drawing.Size(70, 23)
        Me.Txt_Hora_Saida.TabIndex = 12
        Me.Txt_Hora_Saida.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Hora_Saida.ValidatingType = GetType(Date)
        'Btn_Hora_Inicio_Munck
        Me.Btn_Hora_Inicio_Munck.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Hora_Inicio_Munck.Image = My.Resources.Resources.clock
        Me.Btn_Hora_Inicio_Munck.Location = New System.Drawing.Point(199, 117)
        Me.Btn_Hora_Inicio_Munck.Name = "Btn_Hora_Inicio_Munck"
        Me.Btn_Hora_Inicio_Munck.Size = New System.Drawing.Size(24, 25)
        Me.Btn_Hora_Inicio_Munck.TabIndex = 25
        Me.Btn_Hora_Inicio_Munck.UseVisualStyleBackColor = True
        'Txt_Hora_Chegada
        Me.Txt_Hora_Chegada.AccessibleDescription = "Hora de Chegada"
        Me.Txt_Hora_Chegada.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Hora_Chegada.Location = New System.Drawing.Point(336, 89)
        Me.Txt_Hora_Chegada.Mask = "90:00"
        Me.Txt_Hora_Chegada.Name = "Txt_Hora_Chegada"
        Me.Txt_Hora_Chegada.Size = New System.Drawing.Size(70, 23)
        Me.Txt_Hora_Chegada.TabIndex = 19
        Me.Txt_Hora_Chegada.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Hora_Chegada.ValidatingType = GetType(Date)
        'Btn_Add_Ordem
        Me.Btn_Add_Ordem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_Add_Ordem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Add_Ordem.Image = My.Resources.Resources.add1
        Me.Btn_Add_Ordem.Location = New System.Drawing.Point(576, 322)
        Me.Btn_Add_Ordem.Name = "Btn_Add_Ordem"
        Me.Btn_Add_Ordem.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Add_Ordem.TabIndex = 48
        Me.Btn_Add_Ordem.UseVisualStyleBackColor = True
        'Txt_Km_Saida
        Me.Txt_Km_Saida.AccessibleDescription = "Km na Saída"
        Me.Txt_Km_Saida.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Km_Saida.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Km_Saida.Location = New System.Drawing.Point(540, 61)
        Me.Txt_Km_Saida.Name = "Txt_Km_Saida"
        Me.Txt_Km_Saida.Size = New System.Drawing.Size(83, 23)
        Me.Txt_Km_Saida.TabIndex = 15
        Me.Txt_Km_Saida.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Txt_Munck_Inicio
        Me.Txt_Munck_Inicio.AccessibleDescription = "Hora de Chegada"
        Me.Txt_Munck_Inicio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Munck_Inicio.Location = New System.Drawing.Point(123, 118)
        Me.Txt_Munck_Inicio.Mask = "90:00"
        Me.Txt_Munck_Inicio.Name = "Txt_Munck_Inicio"
        Me.Txt_Munck_Inicio.Size = New System.Drawing.Size(70, 23)
        Me.Txt_Munck_Inicio.TabIndex = 24
        Me.Txt_Munck_Inicio.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Munck_Inicio.ValidatingType = GetType(Date)
        'Txt_Km_Chegada
        Me.Txt_Km_Chegada.AccessibleDescription = "Km na Chegada"
        Me.Txt_Km_Chegada.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Km_Chegada.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Km_Chegada.Location = New System.Drawing.Point(540, 90)
        Me.Txt_Km_Chegada.Name = "Txt_Km_Chegada"
        Me.Txt_Km_Chegada.Size = New System.Drawing.Size(83, 23)
        Me.Txt_Km_Chegada.TabIndex = 22
        Me.Txt_Km_Chegada.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Lbl_Munck_Inicio
        Me.Lbl_Munck_Inicio.AutoSize = True
        Me.Lbl_Munck_Inicio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Munck_Inicio.Location = New System.Drawing.Point(44, 121)
        Me.Lbl_Munck_Inicio.Name = "Lbl_Munck_Inicio"
        Me.Lbl_Munck_Inicio.Size = New System.Drawing.Size(73, 15)
        Me.Lbl_Munck_Inicio.TabIndex = 23
        Me.Lbl_Munck_Inicio.Text = "Munk Início:"
        'Btn_Atualiza_Motivo_Saida
        Me.Btn_Atualiza_Motivo_Saida.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_Atualiza_Motivo_Saida.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Atualiza_Motivo_Saida.Image = My.Resources.Resources._22
        Me.Btn_Atualiza_Motivo_Saida.Location = New System.Drawing.Point(599, 147)
        Me.Btn_Atualiza_Motivo_Saida.Name = "Btn_Atualiza_Motivo_Saida"
        Me.Btn_Atualiza_Motivo_Saida.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Atualiza_Motivo_Saida.TabIndex = 31
        Me.Btn_Atualiza_Motivo_Saida.TabStop = False
        Me.Btn_Atualiza_Motivo_Saida.UseVisualStyleBackColor = True
        'Lbl_Codigo_Veiculo
        Me.Lbl_Codigo_Veiculo.AutoSize = True
        Me.Lbl_Codigo_Veiculo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Codigo_Veiculo.Location = New System.Drawing.Point(8, 36)
        Me.Lbl_Codigo_Veiculo.Name = "Lbl_Codigo_Veiculo"
        Me.Lbl_Codigo_Veiculo.Size = New System.Drawing.Size(107, 15)
        Me.Lbl_Codigo_Veiculo.TabIndex = 2
        Me.Lbl_Codigo_Veiculo.Text = "Cód Veículo/Indic.:"
        'Dtp_Data_Chegada
        Me.Dtp_Data_Chegada.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dtp_Data_Chegada.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Dtp_Data_Chegada.Location = New System.Drawing.Point(123, 89)
        Me.Dtp_Data_Chegada.Name = "Dtp_Data_Chegada"
        Me.Dtp_Data_Chegada.Size = New System.Drawing.Size(95, 23)
        Me.Dtp_Data_Chegada.TabIndex = 17
        'Txt_Codigo_Veiculo
        Me.Txt_Codigo_Veiculo.AccessibleDescription = "Código do Veículo"
        Me.Txt_Codigo_Veiculo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Codigo_Veiculo.Location = New System.Drawing.Point(122, 32)
        Me.Txt_Codigo_Veiculo.Name = "Txt_Codigo_Veiculo"
        Me.Txt_Codigo_Veiculo.Size = New System.Drawing.Size(50, 23)
        Me.Txt_Codigo_Veiculo.TabIndex = 3
        Me.Txt_Codigo_Veiculo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Lbl_Data_Chegada
        Me.Lbl_Data_Chegada.AutoSize = True
        Me.Lbl_Data_Chegada.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Data_Chegada.Location = New System.Drawing.Point(33, 92)
        Me.Lbl_Data_Chegada.Name = "Lbl_Data_Chegada"
        Me.Lbl_Data_Chegada.Size = New System.Drawing.Size(84, 15)
        Me.Lbl_Data_Chegada.TabIndex = 16
        Me.Lbl_Data_Chegada.Text = "Data Chegada:"
        'Btn_Localiza_Veiculo
        Me.Btn_Localiza_Veiculo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Localiza_Veiculo.Image = My.Resources.Resources.search1
        Me.Btn_Localiza_Veiculo.Location = New System.Drawing.Point(250, 32)
        Me.Btn_Localiza_Veiculo.Name = "Btn_Localiza_Veiculo"
        Me.Btn_Localiza_Veiculo.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Localiza_Veiculo.TabIndex = 5
        Me.Btn_Localiza_Veiculo.UseVisualStyleBackColor = True
        'Txt_Tipo_Ordem
        Me.Txt_Tipo_Ordem.Location = New System.Drawing.Point(122, 322)
        Me.Txt_Tipo_Ordem.Name = "Txt_Tipo_Ordem"
        Me.Txt_Tipo_Ordem.ReadOnly = True
        Me.Txt_Tipo_Ordem.Size = New System.Drawing.Size(83, 23)
        Me.Txt_Tipo_Ordem.TabIndex = 45
        Me.Txt_Tipo_Ordem.TabStop = False
        Me.Txt_Tipo_Ordem.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Btn_Limpa_Veiculo
        Me.Btn_Limpa_Veiculo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Limpa_Veiculo.Image = My.Resources.Resources.remove1
        Me.Btn_Limpa_Veiculo.Location = New System.Drawing.Point(273, 32)
        Me.Btn_Limpa_Veiculo.Name = "Btn_Limpa_Veiculo"
        Me.Btn_Limpa_Veiculo.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Limpa_Veiculo.TabIndex = 6
        Me.Btn_Limpa_Veiculo.UseVisualStyleBackColor = True
        'Txt_Indicativo
        Me.Txt_Indicativo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Indicativo.Location = New System.Drawing.Point(178, 32)
        Me.Txt_Indicativo.Name = "Txt_Indicativo"
        Me.Txt_Indicativo.Size = New System.Drawing.Size(68, 23)
        Me.Txt_Indicativo.TabIndex = 4
        'Btn_Limpa_Ordem_Sub_Ordem
        Me.Btn_Limpa_Ordem_Sub_Ordem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Limpa_Ordem_Sub_Ordem.Image = My.Resources.Resources.remove1
        Me.Btn_Limpa_Ordem_Sub_Ordem.Location = New System.Drawing.Point(201, 293)
        Me.Btn_Limpa_Ordem_Sub_Ordem.Name = "Btn_Limpa_Ordem_Sub_Ordem"
        Me.Btn_Limpa_Ordem_Sub_Ordem.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Limpa_Ordem_Sub_Ordem.TabIndex = 30
        Me.Btn_Limpa_Ordem_Sub_Ordem.UseVisualStyleBackColor = True
        'Lbl_Descricao_Ordem
        Me.Lbl_Descricao_Ordem.AutoSize = True
        Me.Lbl_Descricao_Ordem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Descricao_Ordem.Location = New System.Drawing.Point(56, 353)
        Me.Lbl_Descricao_Ordem.Name = "Lbl_Descricao_Ordem"
        Me.Lbl_Descricao_Ordem.Size = New System.Drawing.Size(61, 15)
        Me.Lbl_Descricao_Ordem.TabIndex = 50
        Me.Lbl_Descricao_Ordem.Text = "Descrição:"
        'Txt_Descricao_Veiculo
        Me.Txt_Descricao_Veiculo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Descricao_Veiculo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Descricao_Veiculo.Location = New System.Drawing.Point(302, 32)
        Me.Txt_Descricao_Veiculo.Name = "Txt_Descricao_Veiculo"
        Me.Txt_Descricao_Veiculo.ReadOnly = True
        Me.Txt_Descricao_Veiculo.Size = New System.Drawing.Size(231, 23)
        Me.Txt_Descricao_Veiculo.TabIndex = 7
        Me.Txt_Descricao_Veiculo.TabStop = False
        'Btn_Hora_Chegada
        Me.Btn_Hora_Chegada.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Hora_Chegada.Image = My.Resources.Resources.clock
        Me.Btn_Hora_Chegada.Location = New System.Drawing.Point(413, 89)
        Me.Btn_Hora_Chegada.Name = "Btn_Hora_Chegada"
        Me.Btn_Hora_Chegada.Size = New System.Drawing.Size(24, 25)
        Me.Btn_Hora_Chegada.TabIndex = 20
        Me.Btn_Hora_Chegada.UseVisualStyleBackColor = True
        'Lbl_Tipo_Ordem
        Me.Lbl_Tipo_Ordem.AutoSize = True
        Me.Lbl_Tipo_Ordem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Tipo_Ordem.Location = New System.Drawing.Point(42, 325)
        Me.Lbl_Tipo_Ordem.Name = "Lbl_Tipo_Ordem"
        Me.Lbl_Tipo_Ordem.Size = New System.Drawing.Size(73, 15)
        Me.Lbl_Tipo_Ordem.TabIndex = 44
        Me.Lbl_Tipo_Ordem.Text = "Tipo Ordem:"
        'Txt_Descricao_Ordem
        Me.Txt_Descricao_Ordem.AccessibleDescription = "Descrição da Ordem"
        Me.Txt_Descricao_Ordem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Descricao_Ordem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Descricao_Ordem.Location = New System.Drawing.Point(122, 350)
        Me.Txt_Descricao_Ordem.Multiline = True
        Me.Txt_Descricao_Ordem.Name = "Txt_Descricao_Ordem"
        Me.Txt_Descricao_Ordem.ReadOnly = True
        Me.Txt_Descricao_Ordem.Size = New System.Drawing.Size(500, 40)
        Me.Txt_Descricao_Ordem.TabIndex = 51
        Me.Txt_Descricao_Ordem.TabStop = False
        'Txt_Codigo_Ordem
        Me.Txt_Codigo_Ordem.AccessibleDescription = "Código da Ordem"
        Me.Txt_Codigo_Ordem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Codigo_Ordem.Location = New System.Drawing.Point(122, 293)
        Me.Txt_Codigo_Ordem.Name = "Txt_Codigo_Ordem"
        Me.Txt_Codigo_Ordem.Size = New System.Drawing.Size(50, 23)
        Me.Txt_Codigo_Ordem.TabIndex = 40
        Me.Txt_Codigo_Ordem.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Txt_Placa
        Me.Txt_Placa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Placa.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Placa.Location = New System.Drawing.Point(540, 32)
        Me.Txt_Placa.Name = "Txt_Placa"
        Me.Txt_Placa.ReadOnly = True
        Me.Txt_Placa.Size = New System.Drawing.Size(83, 23)
        Me.Txt_Placa.TabIndex = 8
        Me.Txt_Placa.TabStop = False
        'Lbl_Codigo_Ordem
        Me.Lbl_Codigo_Ordem.AutoSize = True
        Me.Lbl_Codigo_Ordem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Codigo_Ordem.Location = New System.Drawing.Point(9, 296)
        Me.Lbl_Codigo_Ordem.Name = "Lbl_Codigo_Ordem"
        Me.Lbl_Codigo_Ordem.Size = New System.Drawing.Size(107, 15)
        Me.Lbl_Codigo_Ordem.TabIndex = 39
        Me.Lbl_Codigo_Ordem.Text = "Ordem/Subordem:"
        'Btn_Localiza_Ordem_Sub_Ordem
        Me.Btn_Localiza_Ordem_Sub_Ordem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Localiza_Ordem_Sub_Ordem.Image = My.Resources.Resources.search1
        Me.Btn_Localiza_Ordem_Sub_Ordem.Location = New System.Drawing.Point(178, 293)
        Me.Btn_Localiza_Ordem_Sub_Ordem.Name = "Btn_Localiza_Ordem_Sub_Ordem"
        Me.Btn_Localiza_Ordem_Sub_Ordem.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Localiza_Ordem_Sub_Ordem.TabIndex = 41
        Me.Btn_Localiza_Ordem_Sub_Ordem.UseVisualStyleBackColor = True
        'Txt_Descricao
        Me.Txt_Descricao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Descricao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Descricao.Location = New System.Drawing.Point(122, 216)
        Me.Txt_Descricao.Multiline = True
        Me.Txt_Descricao.Name = "Txt_Descricao"
        Me.Txt_Descricao.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Txt_Descricao.Size = New System.Drawing.Size(500, 71)
        Me.Txt_Descricao.TabIndex = 36
        'Lbl_Codigo
        Me.Lbl_Codigo.AutoSize = True
        Me.Lbl_Codigo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Codigo.Location = New System.Drawing.Point(68, 5)
        Me.Lbl_Codigo.Name = "Lbl_Codigo"
        Me.Lbl_Codigo.Size = New System.Drawing.Size(49, 15)
        Me.Lbl_Codigo.TabIndex = 0
        Me.Lbl_Codigo.Text = "Código:"
        'Txt_Ordem
        Me.Txt_Ordem.AccessibleDescription = "Ordem"
        Me.Txt_Ordem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ordem.Location = New System.Drawing.Point(230, 293)
        Me.Txt_Ordem.Name = "Txt_Ordem"
        Me.Txt_Ordem.ReadOnly = True
        Me.Txt_Ordem.Size = New System.Drawing.Size(68, 23)
        Me.Txt_Ordem.TabIndex = 42
        Me.Txt_Ordem.TabStop = False
        'Chk_ODD
        Me.Chk_ODD.AutoSize = True
        Me.Chk_ODD.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_ODD.Location = New System.Drawing.Point(211, 324)
        Me.Chk_ODD.Name = "Chk_ODD"
        Me.Chk_ODD.Size = New System.Drawing.Size(271, 19)
        Me.Chk_ODD.TabIndex = 46
        Me.Chk_ODD.Text = "Essa movimentação de ODI também é de ODD"
        Me.Chk_ODD.UseVisualStyleBackColor = True
        Me.Chk_ODD.Visible = False
        'Lbl_Descricao
        Me.Lbl_Descricao.AutoSize = True
        Me.Lbl_Descricao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Descricao.Location = New System.Drawing.Point(55, 216)
        Me.Lbl_Descricao.Name = "Lbl_Descricao"
        Me.Lbl_Descricao.Size = New System.Drawing.Size(61, 15)
        Me.Lbl_Descricao.TabIndex = 35
        Me.Lbl_Descricao.Text = "Descrição:"
        'Txt_Sub_Ordem
        Me.Txt_Sub_Ordem.AccessibleDescription = "Subordem"
        Me.Txt_Sub_Ordem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Sub_Ordem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Sub_Ordem.Location = New System.Drawing.Point(304, 293)
        Me.Txt_Sub_Ordem.Name = "Txt_Sub_Ordem"
        Me.Txt_Sub_Ordem.ReadOnly = True
        Me.Txt_Sub_Ordem.Size = New System.Drawing.Size(318, 23)
        Me.Txt_Sub_Ordem.TabIndex = 43
        Me.Txt_Sub_Ordem.TabStop = False
        'Lst_Ordem
        Me.Lst_Ordem.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Lst_Ordem_Chr_Codigo, Me.Lst_Ordem_Chr_Ordem, Me.Lst_Ordem_Chr_SubOrdem, Me.Lst_Ordem_Chr_Tipo, Me.Lst_Ordem_Chr_ODD, Me.Lst_Ordem_Chr_Descricao, Me.Lst_Ordem_Chr_Id})
        Me.Lst_Ordem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lst_Ordem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lst_Ordem.FullRowSelect = True
        Me.Lst_Ordem.HideSelection = False
        Me.Lst_Ordem.Location = New System.Drawing.Point(3, 404)
        Me.Lst_Ordem.MultiSelect = False
        Me.Lst_Ordem.Name = "Lst_Ordem"
        Me.Lst_Ordem.Size = New System.Drawing.Size(633, 87)
        Me.Lst_Ordem.TabIndex = 1
        Me.Lst_Ordem.UseCompatibleStateImageBehavior = False
        Me.Lst_Ordem.View = System.Windows.Forms.View.Details
        'Lst_Ordem_Chr_Codigo
        Me.Lst_Ordem_Chr_Codigo.Text = "Código"
        Me.Lst_Ordem_Chr_Codigo.Width = 55
        'Lst_Ordem_Chr_Ordem
        Me.Lst_Ordem_Chr_Ordem.Text = "Ordem"
        Me.Lst_Ordem_Chr_Ordem.Width = 55
        'Lst_Ordem_Chr_SubOrdem
        Me.Lst_Ordem_Chr_SubOrdem.Text = "Subordem"
        Me.Lst_Ordem_Chr_SubOrdem.Width = 135
        'Lst_Ordem_Chr_Tipo
        Me.Lst_Ordem_Chr_Tipo.Text = "Tipo"
        Me.Lst_Ordem_Chr_Tipo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Lst_Ordem_Chr_Tipo.Width = 50
        'Lst_Ordem_Chr_ODD
        Me.Lst_Ordem_Chr_ODD.Text = "ODD"
        Me.Lst_Ordem_Chr_ODD.Width = 40
        'Lst_Ordem_Chr_Descricao
        Me.Lst_Ordem_Chr_Descricao.Text = "Descrição"
        Me.Lst_Ordem_Chr_Descricao.Width = 250
        'Lst_Ordem_Chr_Id
        Me.Lst_Ordem_Chr_Id.Text = "id"
        Me.Lst_Ordem_Chr_Id.Width = 0
        'Txt_Codigo_Movto_OS
        Me.Txt_Codigo_Movto_OS.Enabled = False
        Me.Txt_Codigo_Movto_OS.Location = New System.Drawing.Point(489, 12)
        Me.Txt_Codigo_Movto_OS.Name = "Txt_Codigo_Movto_OS"
        Me.Txt_Codigo_Movto_OS.ReadOnly = True
        Me.Txt_Codigo_Movto_OS.Size = New System.Drawing.Size(50, 23)
        Me.Txt_Codigo_Movto_OS.TabIndex = 43
        Me.Txt_Codigo_Movto_OS.TabStop = False
        Me.Txt_Codigo_Movto_OS.Visible = False
        'Txt_Descricao_OS
        Me.Txt_Descricao_OS.AccessibleDescription = "Subordem"
        Me.Txt_Descricao_OS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Descricao_OS.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Descricao_OS.Location = New System.Drawing.Point(199, 23)
        Me.Txt_Descricao_OS.Name = "Txt_Descricao_OS"
        Me.Txt_Descricao_OS.ReadOnly = True
        Me.Txt_Descricao_OS.Size = New System.Drawing.Size(376, 23)
        Me.Txt_Descricao_OS.TabIndex = 2
        Me.Txt_Descricao_OS.TabStop = False
        'Lst_OS
        Me.Lst_OS.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lst_OS.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Lst_OS_Chr_Id, Me.Lst_OS_Chr_Protocolo, Me.Lst_OS_Chr_Descricao, Me.Lst_OS_Chr_Id_Os_Fatwin})
        Me.Lst_OS.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lst_OS.FullRowSelect = True
        Me.Lst_OS.HideSelection = False
        Me.Lst_OS.Location = New System.Drawing.Point(6, 52)
        Me.Lst_OS.MultiSelect = False
        Me.Lst_OS.Name = "Lst_OS"
        Me.Lst_OS.Size = New System.Drawing.Size(621, 191)
        Me.Lst_OS.TabIndex = 5
        Me.Lst_OS.UseCompatibleStateImageBehavior = False
        Me.Lst_OS.View = System.Windows.Forms.View.Details
        'Lst_OS_Chr_Id
        Me.Lst_OS_Chr_Id.Text = "id"
        Me.Lst_OS_Chr_Id.Width = 0
        'Lst_OS_Chr_Protocolo
        Me.Lst_OS_Chr_Protocolo.Text = "Protocolo"
        Me.Lst_OS_Chr_Protocolo.Width = 110
        'Lst_OS_Chr_Descricao
        Me.Lst_OS_Chr_Descricao.Text = "Descrição"
        Me.Lst_OS_Chr_Descricao.Width = 365
        'Lst_OS_Chr_Id_Os_Fatwin
        Me.Lst_OS_Chr_Id_Os_Fatwin.Text = "id_os_fatwin"
        Me.Lst_OS_Chr_Id_Os_Fatwin.Width = 0
        'Btn_Del_Os
        Me.Btn_Del_Os.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_Del_Os.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Del_Os.Image = My.Resources.Resources.remove1
        Me.Btn_Del_Os.Location = New System.Drawing.Point(604, 22)
        Me.Btn_Del_Os.Name = "Btn_Del_Os"
        Me.Btn_Del_Os.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Del_Os.TabIndex = 4
        Me.Btn_Del_Os.UseVisualStyleBackColor = True
        'Btn_Add_Os
        Me.Btn_Add_Os.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_Add_Os.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Add_Os.Image = My.Resources.Resources.add1
        Me.Btn_Add_Os.Location = New System.Drawing.Point(581, 22)
        Me.Btn_Add_Os.Name = "Btn_Add_Os"
        Me.Btn_Add_Os.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Add_Os.TabIndex = 3
        Me.Btn_Add_Os.UseVisualStyleBackColor = True
        'Txt_Id_Os
        Me.Txt_Id_Os.Enabled = False
        Me.Txt_Id_Os.Location = New System.Drawing.Point(327, 12)
        Me.Txt_Id_Os.Name = "Txt_Id_Os"
        Me.Txt_Id_Os.ReadOnly = True
        Me.Txt_Id_Os.Size = New System.Drawing.Size(100, 23)
        Me.Txt_Id_Os.TabIndex = 46
        Me.Txt_Id_Os.TabStop = False
        Me.Txt_Id_Os.Visible = False
        'Btn_Localiza_OS
        Me.Btn_Localiza_OS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Localiza_OS.Image = My.Resources.Resources.search1
        Me.Btn_Localiza_OS.Location = New System.Drawing.Point(170, 22)
        Me.Btn_Localiza_OS.Name = "Btn_Localiza_OS"
        Me.Btn_Localiza_OS.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Localiza_OS.TabIndex = 1
        Me.Btn_Localiza_OS.UseVisualStyleBackColor = True
        'Txt_Protocolo_OS
        Me.Txt_Protocolo_OS.AccessibleDescription = "Número do Protocolo da OS"
        Me.Txt_Protocolo_OS.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Protocolo_OS.Location = New System.Drawing.Point(40, 22)
        Me.Txt_Protocolo_OS.Name = "Txt_Protocolo_OS"
        Me.Txt_Protocolo_OS.Size = New System.Drawing.Size(124, 23)
        Me.Txt_Protocolo_OS.TabIndex = 0
        'Lbl_Protocolo_OS
        Me.Lbl_Protocolo_OS.AutoSize = True
        Me.Lbl_Protocolo_OS.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Protocolo_OS.Location = New System.Drawing.Point(10, 26)
        Me.Lbl_Protocolo_OS.Name = "Lbl_Protocolo_OS"
        Me.Lbl_Protocolo_OS.Size = New System.Drawing.Size(25, 15)
        Me.Lbl_Protocolo_OS.TabIndex = 44
        Me.Lbl_Protocolo_OS.Text = "OS:"
        'Gbx_Colaborador
        Me.Gbx_Colaborador.Controls.Add(Me.Lst_Colaboradores)
        Me.Gbx_Colaborador.Controls.Add(Me.Btn_Del_Colaborador)
        Me.Gbx_Colaborador.Controls.Add(Me.Btn_Add_Colaborador)
        Me.Gbx_Colaborador.Controls.Add(Me.Txt_Nome_Colaborador)
        Me.Gbx_Colaborador.Controls.Add(Me.Btn_Limpa_Colaborador)
        Me.Gbx_Colaborador.Controls.Add(Me.Btn_Localiza_Colaborador)
        Me.Gbx_Colaborador.Controls.Add(Me.Txt_Codigo_Colaborador)
        Me.Gbx_Colaborador.Controls.Add(Me.Lbl_Codigo_Colaborador)
        Me.Gbx_Colaborador.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Gbx_Colaborador.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gbx_Colaborador.Location = New System.Drawing.Point(3, 258)
        Me.Gbx_Colaborador.MinimumSize = New System.Drawing.Size(633, 249)
        Me.Gbx_Colaborador.Name = "Gbx_Colaborador"
        Me.Gbx_Colaborador.Size = New System.Drawing.Size(633, 249)
        Me.Gbx_Colaborador.TabIndex = 1
        Me.Gbx_Colaborador.TabStop = False
        Me.Gbx_Colaborador.Text = "Colaboradores"
        'Lst_Colaboradores
        Me.Lst_Colaboradores.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lst_Colaboradores.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Lst_Colaboradores_Chr_Codigo, Me.Lst_Colaboradores_Chr_Nome})
        Me.Lst_Colaboradores.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lst_Colaboradores.FullRowSelect = True
        Me.Lst_Colaboradores.HideSelection = False
        Me.Lst_Colaboradores.Location = New System.Drawing.Point(6, 51)
        Me.Lst_Colaboradores.MultiSelect = False
        Me.Lst_Colaboradores.Name = "Lst_Colaboradores"
        Me.Lst_Colaboradores.Size = New System.Drawing.Size(621, 192)
        Me.Lst_Colaboradores.TabIndex = 12
        Me.Lst_Colaboradores.UseCompatibleStateImageBehavior = False
        Me.Lst_Colaboradores.View = System.Windows.Forms.View.Details
        'Lst_Colaboradores_Chr_Codigo
        Me.Lst_Colaboradores_Chr_Codigo.Text = "Código"
        'Lst_Colaboradores_Chr_Nome
        Me.Lst_Colaboradores_Chr_Nome.Text = "Nome"
        Me.Lst_Colaboradores_Chr_Nome.Width = 525
        'Btn_Del_Colaborador
        Me.Btn_Del_Colaborador.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_Del_Colaborador.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Del_Colaborador.Image = My.Resources.Resources.remove1
        Me.Btn_Del_Colaborador.Location = New System.Drawing.Point(603, 21)
        Me.Btn_Del_Colaborador.Name = "Btn_Del_Colaborador"
        Me.Btn_Del_Colaborador.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Del_Colaborador.TabIndex = 11
        Me.Btn_Del_Colaborador.UseVisualStyleBackColor = True
        'Btn_Add_Colaborador
        Me.Btn_Add_Colaborador.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_Add_Colaborador.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Add_Colaborador.Image = My.Resources.Resources.add1
        Me.Btn_Add_Colaborador.Location = New System.Drawing.Point(580, 21)
        Me.Btn_Add_Colaborador.Name = "Btn_Add_Colaborador"
        Me.Btn_Add_Colaborador.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Add_Colaborador.TabIndex = 10
        Me.Btn_Add_Colaborador.UseVisualStyleBackColor = True
        'Txt_Nome_Colaborador
        Me.Txt_Nome_Colaborador.AccessibleDescription = "Nome do Colaborador"
        Me.Txt_Nome_Colaborador.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Nome_Colaborador.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Nome_Colaborador.Location = New System.Drawing.Point(170, 21)
        Me.Txt_Nome_Colaborador.MaxLength = 150
        Me.Txt_Nome_Colaborador.Name = "Txt_Nome_Colaborador"
        Me.Txt_Nome_Colaborador.ReadOnly = True
        Me.Txt_Nome_Colaborador.Size = New System.Drawing.Size(404, 23)
        Me.Txt_Nome_Colaborador.TabIndex = 9
        Me.Txt_Nome_Colaborador.TabStop = False
        'Btn_Limpa_Colaborador
        Me.Btn_Limpa_Colaborador.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Limpa_Colaborador.Image = My.Resources.Resources.remove1
        Me.Btn_Limpa_Colaborador.Location = New System.Drawing.Point(140, 21)
        Me.Btn_Limpa_Colaborador.Name = "Btn_Limpa_Colaborador"
        Me.Btn_Limpa_Colaborador.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Limpa_Colaborador.TabIndex = 8
        Me.Btn_Limpa_Colaborador.UseVisualStyleBackColor = True
        'Btn_Localiza_Colaborador
        Me.Btn_Localiza_Colaborador.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Localiza_Colaborador.Image = My.Resources.Resources.search1
        Me.Btn_Localiza_Colaborador.Location = New System.Drawing.Point(117, 21)
        Me.Btn_Localiza_Colaborador.Name = "Btn_Localiza_Colaborador"
        Me.Btn_Localiza_Colaborador.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Localiza_Colaborador.TabIndex = 7
        Me.Btn_Localiza_Colaborador.UseVisualStyleBackColor = True
        'Txt_Codigo_Colaborador
        Me.Txt_Codigo_Colaborador.AccessibleDescription = "Código do Colaborador"
        Me.Txt_Codigo_Colaborador.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Codigo_Colaborador.Location = New System.Drawing.Point(61, 21)
        Me.Txt_Codigo_Colaborador.Name = "Txt_Codigo_Colaborador"
        Me.Txt_Codigo_Colaborador.Size = New System.Drawing.Size(50, 23)
        Me.Txt_Codigo_Colaborador.TabIndex = 6
        Me.Txt_Codigo_Colaborador.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Lbl_Codigo_Colaborador
        Me.Lbl_Codigo_Colaborador.AutoSize = True
        Me.Lbl_Codigo_Colaborador.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Codigo_Colaborador.Location = New System.Drawing.Point(6, 25)
        Me.Lbl_Codigo_Colaborador.Name = "Lbl_Codigo_Colaborador"
        Me.Lbl_Codigo_Colaborador.Size = New System.Drawing.Size(49, 15)
        Me.Lbl_Codigo_Colaborador.TabIndex = 5
        Me.Lbl_Codigo_Colaborador.Text = "Código:"
        'Txt_Codigo_Principal_Colaborador
        Me.Txt_Codigo_Principal_Colaborador.Enabled = False
        Me.Txt_Codigo_Principal_Colaborador.Location = New System.Drawing.Point(433, 12)
        Me.Txt_Codigo_Principal_Colaborador.Name = "Txt_Codigo_Principal_Colaborador"
        Me.Txt_Codigo_Principal_Colaborador.ReadOnly = True
        Me.Txt_Codigo_Principal_Colaborador.Size = New System.Drawing.Size(50, 23)
        Me.Txt_Codigo_Principal_Colaborador.TabIndex = 13
        Me.Txt_Codigo_Principal_Colaborador.TabStop = False
        Me.Txt_Codigo_Principal_Colaborador.Visible = False
        'Txt_Codigo_Principal
        Me.Txt_Codigo_Principal.Location = New System.Drawing.Point(545, 12)
        Me.Txt_Codigo_Principal.Name = "Txt_Codigo_Principal"
        Me.Txt_Codigo_Principal.ReadOnly = True
        Me.Txt_Codigo_Principal.Size = New System.Drawing.Size(50, 23)
        Me.Txt_Codigo_Principal.TabIndex = 2
        Me.Txt_Codigo_Principal.TabStop = False
        Me.Txt_Codigo_Principal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Codigo_Principal.Visible = False
        'Tcl_Dados
        Me.Tcl_Dados.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tcl_Dados.Controls.Add(Me.Tcl_Dados_Tpg_Geral)
        Me.Tcl_Dados.Controls.Add(Me.Tcl_Dados_Tpg_Info_Complementares)
        Me.Tcl_Dados.Controls.Add(Me.Tcl_Dados_Tpg_Historico)
        Me.Tcl_Dados.Location = New System.Drawing.Point(12, 57)
        Me.Tcl_Dados.MinimumSize = New System.Drawing.Size(653, 544)
        Me.Tcl_Dados.Name = "Tcl_Dados"
        Me.Tcl_Dados.SelectedIndex = 0
        Me.Tcl_Dados.Size = New System.Drawing.Size(653, 544)
        Me.Tcl_Dados.TabIndex = 0
        'Tcl_Dados_Tpg_Geral
        Me.Tcl_Dados_Tpg_Geral.BackColor = System.Drawing.SystemColors.Control
        Me.Tcl_Dados_Tpg_Geral.Controls.Add(Me.Gbx_Lancto)
        Me.Tcl_Dados_Tpg_Geral.Location = New System.Drawing.Point(4, 24)
        Me.Tcl_Dados_Tpg_Geral.Name = "Tcl_Dados_Tpg_Geral"
        Me.Tcl_Dados_Tpg_Geral.Padding = New System.Windows.Forms.Padding(3)
        Me.Tcl_Dados_Tpg_Geral.Size = New System.Drawing.Size(645, 516)
        Me.Tcl_Dados_Tpg_Geral.TabIndex = 0
        Me.Tcl_Dados_Tpg_Geral.Text = "Geral"
        'Tcl_Dados_Tpg_Info_Complementares
        Me.Tcl_Dados_Tpg_Info_Complementares.BackColor = System.Drawing.SystemColors.Control
        Me.Tcl_Dados_Tpg_Info_Complementares.Controls.Add(Me.Tlp_Info_Complementares)
        Me.Tcl_Dados_Tpg_Info_Complementares.Location = New System.Drawing.Point(4, 24)
        Me.Tcl_Dados_Tpg_Info_Complementares.Name = "Tcl_Dados_Tpg_Info_Complementares"
        Me.Tcl_Dados_Tpg_Info_Complementares.Padding = New System.Windows.Forms.Padding(3)
        Me.Tcl_Dados_Tpg_Info_Complementares.Size = New System.Drawing.Size(645, 516)
        Me.Tcl_Dados_Tpg_Info_Complementares.TabIndex = 1
        Me.Tcl_Dados_Tpg_Info_Complementares.Text = "Info. Complementares"
        'Tlp_Info_Complementares
        Me.Tlp_Info_Complementares.ColumnCount = 1
        Me.Tlp_Info_Complementares.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Tlp_Info_Complementares.Controls.Add(Me.Gbx_Colaborador, 0, 1)
        Me.Tlp_Info_Complementares.Controls.Add(Me.Gbx_Ordem_Servico, 0, 0)
        Me.Tlp_Info_Complementares.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tlp_Info_Complementares.Location = New System.Drawing.Point(3, 3)
        Me.Tlp_Info_Complementares.Name = "Tlp_Info_Complementares"
        Me.Tlp_Info_Complementares.RowCount = 2
        Me.Tlp_Info_Complementares.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Tlp_Info_Complementares.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Tlp_Info_Complementares.Size = New System.Drawing.Size(639, 510)
        Me.Tlp_Info_Complementares.TabIndex = 0
        'Gbx_Ordem_Servico
        Me.Gbx_Ordem_Servico.Controls.Add(Me.Txt_Protocolo_OS)
        Me.Gbx_Ordem_Servico.Controls.Add(Me.Btn_Del_Os)
        Me.Gbx_Ordem_Servico.Controls.Add(Me.Txt_Descricao_OS)
        Me.Gbx_Ordem_Servico.Controls.Add(Me.Btn_Add_Os)
        Me.Gbx_Ordem_Servico.Controls.Add(Me.Lst_OS)
        Me.Gbx_Ordem_Servico.Controls.Add(Me.Lbl_Protocolo_OS)
        Me.Gbx_Ordem_Servico.Controls.Add(Me.Btn_Localiza_OS)
        Me.Gbx_Ordem_Servico.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Gbx_Ordem_Servico.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gbx_Ordem_Servico.Location = New System.Drawing.Point(3, 3)
        Me.Gbx_Ordem_Servico.MinimumSize = New System.Drawing.Size(630, 249)
        Me.Gbx_Ordem_Servico.Name = "Gbx_Ordem_Servico"
        Me.Gbx_Ordem_Servico.Size = New System.Drawing.Size(633, 249)
        Me.Gbx_Ordem_Servico.TabIndex = 0
        Me.Gbx_Ordem_Servico.TabStop = False
        Me.Gbx_Ordem_Servico.Text = "Ordem de Serviço"
        'Tcl_Dados_Tpg_Historico
        Me.Tcl_Dados_Tpg_Historico.BackColor = System.Drawing.SystemColors.Control
        Me.Tcl_Dados_Tpg_Historico.Controls.Add(Me.Lst_Historico)
        Me.Tcl_Dados_Tpg_Historico.Location = New System.Drawing.Point(4, 24)
        Me.Tcl_Dados_Tpg_Historico.Name = "Tcl_Dados_Tpg_Historico"
        Me.Tcl_Dados_Tpg_Historico.Padding = New System.Windows.Forms.Padding(6)
        Me.Tcl_Dados_Tpg_Historico.Size = New System.Drawing.Size(645, 516)
        Me.Tcl_Dados_Tpg_Historico.TabIndex = 2
        Me.Tcl_Dados_Tpg_Historico.Text = "Histórico"
        'Lst_Historico
        Me.Lst_Historico.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Lst_Historico_Chr_DataHora, Me.Lst_Historico_Chr_Historico, Me.Lst_Historico_Chr_Usuario})
        Me.Lst_Historico.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lst_Historico.FullRowSelect = True
        Me.Lst_Historico.HideSelection = False
        Me.Lst_Historico.Location = New System.Drawing.Point(6, 6)
        Me.Lst_Historico.MultiSelect = False
        Me.Lst_Historico.Name = "Lst_Historico"
        Me.Lst_Historico.Size = New System.Drawing.Size(633, 504)
        Me.Lst_Historico.TabIndex = 0
        Me.Lst_Historico.UseCompatibleStateImageBehavior = False
        Me.Lst_Historico.View = System.Windows.Forms.View.Details
        'Lst_Historico_Chr_DataHora
        Me.Lst_Historico_Chr_DataHora.Text = "Data/Hora"
        Me.Lst_Historico_Chr_DataHora.Width = 120
        'Lst_Historico_Chr_Historico
        Me.Lst_Historico_Chr_Historico.Text = "Histórico"
        Me.Lst_Historico_Chr_Historico.Width = 330
        'Lst_Historico_Chr_Usuario
        Me.Lst_Historico_Chr_Usuario.Text = "Usuário"
        Me.Lst_Historico_Chr_Usuario.Width = 150
        'Sts_Barra_Situacao
        Me.Sts_Barra_Situacao.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.Sts_Barra_Situacao.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Sts_Barra_Situacao_Tssl_Image_Status, Me.Sts_Barra_Situacao_Tssl_Status})
        Me.Sts_Barra_Situacao.Location = New System.Drawing.Point(0, 605)
        Me.Sts_Barra_Situacao.Name = "Sts_Barra_Situacao"
        Me.Sts_Barra_Situacao.Size = New System.Drawing.Size(675, 22)
        Me.Sts_Barra_Situacao.TabIndex = 3
        Me.Sts_Barra_Situacao.Text = "StatusStrip1"
        'Sts_Barra_Situacao_Tssl_Image_Status
        Me.Sts_Barra_Situacao_Tssl_Image_Status.Name = "Sts_Barra_Situacao_Tssl_Image_Status"
        Me.Sts_Barra_Situacao_Tssl_Image_Status.Size = New System.Drawing.Size(0, 17)
        'Sts_Barra_Situacao_Tssl_Status
        Me.Sts_Barra_Situacao_Tssl_Status.Name = "Sts_Barra_Situacao_Tssl_Status"
        Me.Sts_Barra_Situacao_Tssl_Status.Size = New System.Drawing.Size(0, 17)
        'imgList
        Me.imgList.ImageStream = CType(resources.GetObject("imgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList.TransparentColor = System.Drawing.Color.Transparent
        Me.imgList.Images.SetKeyName(0, "remove.png")
        Me.imgList.Images.SetKeyName(1, "accept.png")
        Me.imgList.Images.SetKeyName(2, "add.png")
        'frmMovtoVeiculo
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(675, 627)
        Me.Controls.Add(Me.Txt_Id_Os)
        Me.Controls.Add(Me.Txt_Codigo_Principal_Colaborador)
        Me.Controls.Add(Me.Txt_Codigo_Movto_OS)
        Me.Controls.Add(Me.Sts_Barra_Situacao)
        Me.Controls.Add(Me.Tcl_Dados)
        Me.Controls.Add(Me.Txt_Codigo_Principal)
        Me.Controls.Add(Me.Tsp_Barra_Opcao)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(691, 666)
        Me.Name = "frmMovtoVeiculo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Movimentação de Veículos"
        Me.Tsp_Barra_Opcao.ResumeLayout(False)
        Me.Tsp_Barra_Opcao.PerformLayout()
        Me.Gbx_Lancto.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Gbx_Colaborador.ResumeLayout(False)
        Me.Gbx_Colaborador.PerformLayout()
        Me.Tcl_Dados.ResumeLayout(False)
        Me.Tcl_Dados_Tpg_Geral.ResumeLayout(False)
        Me.Tcl_Dados_Tpg_Info_Complementares.ResumeLayout(False)
        Me.Tlp_Info_Complementares.ResumeLayout(False)
        Me.Gbx_Ordem_Servico.ResumeLayout(False)
        Me.Gbx_Ordem_Servico.PerformLayout()
        Me.Tcl_Dados_Tpg_Historico.ResumeLayout(False)
        Me.Sts_Barra_Situacao.ResumeLayout(False)
        Me.Sts_Barra_Situacao.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
