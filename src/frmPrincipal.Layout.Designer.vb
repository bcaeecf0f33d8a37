Partial Class frmPrincipal
    Inherits System.Windows.Forms.Form

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrincipal))
        Me.TimerCheckUpdate = New System.Windows.Forms.Timer(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.labelHost = New System.Windows.Forms.ToolStripStatusLabel()
        Me.labelHostname = New System.Windows.Forms.ToolStripStatusLabel()
        Me.labelSeparador1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.labelUsuario = New System.Windows.Forms.ToolStripStatusLabel()
        Me.labelUsername = New System.Windows.Forms.ToolStripStatusLabel()
        Me.labelSeparador2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.labelEmpresa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.labelNomeEmpresa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.labelSeparador3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.labelMesAberto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.labelMesAbertoValor = New System.Windows.Forms.ToolStripStatusLabel()
        Me.labelSeparador5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.labelVersao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.labelNumeroVersao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripEx1 = New Veiculos.ToolStripEx()
        Me.btCadastroColaborador = New System.Windows.Forms.ToolStripButton()
        Me.btCadastroEquipe = New System.Windows.Forms.ToolStripButton()
        Me.btCadastroVeiculos = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btLanctoCusto = New System.Windows.Forms.ToolStripButton()
        Me.btLanctoCombustivel = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btMovtoColaborador = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.btMovtoVeiculo = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.btEncerramentoMensal = New System.Windows.Forms.ToolStripButton()
        Me.MenuPrincipal = New Veiculos.MenuStripEx()
        Me.CadastrosToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.VeículosToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MarcasToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColaboradoresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EquipesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.TipoDeMovimentaçãoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TipoDeCustoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TipoDeAgendaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MotivoDaSaídaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CadastroHistPadrãoTrabExecutadoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuCadastroFornecedores = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCadastroContatos = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCadastroProdutos = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ConfiguraçãoDeClassContábilVidaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.UsuáriosToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PerfilDeAcessoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.SairToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MovimentaçãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RequisiçãoDeCombustívelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.LançamentoDeCustosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LançamentoDeCustoDeCombustívelToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PesquisaDeCustosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.MovimentaçãoDeColaboradoresToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MovimentaçãoDeVeículosToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PesquisaMovimentaçãoDeOrdemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.AgendaDeVeículosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuMovimentacaoConsultarMovimentacao = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuManutencaoPeriodica = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.EncerramentoMensalToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.IntegraçãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuIntegracaoGeracaoPlanilhaSalarios = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportaçãoDeSaláriosToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelatóriosToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CadastrosToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuRelatoriosCadastrosVeiculos = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuRelatoriosCadastrosCnhVencer = New System.Windows.Forms.ToolStripMenuItem()
        Me.MovimentaçãoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DescriçãoPorObrasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelatorioDeVeiculosPorOSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.CustoDeVeículosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuRelatoriosCustoDeCombustívelAnalitico = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuRelatoriosOutrosCustosAnalitico = New System.Windows.Forms.ToolStripMenuItem()
        Me.MédiaECustoDeVeículosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EspelhoDeMovtoDeVeículosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuRelatoriosDemonstrativoDeCustos = New System.Windows.Forms.ToolStripMenuItem()
        Me.DemonstrativoDeCustosDeTransporteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HomemHoraETransporteToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuRelatoriosMemoriaCalculoVeiculos = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuRelatoriosRelatoriosGerenciais = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.CustoPorOrdemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CustoPorColaboradorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TotalDeHorasPorOrdemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TotalDeHorasMunckToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TotalPorMotivoDeSaídaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.RelatórioMotivoPorCustoTotalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComposiçãoHomemHoraMensalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EspelhoPlanilhaDeSaláriosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.relColabPizza = New System.Windows.Forms.ToolStripMenuItem()
        Me.relColabBarra = New System.Windows.Forms.ToolStripMenuItem()
        Me.FerramentasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfiguraçõesGeraisToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfiguraçõesDeProxyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.TrocarUsuárioToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrocarEmpresaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuRastreamentoDeOperacoes = New System.Windows.Forms.ToolStripMenuItem()
        Me.RastreamentoDeOperaçõesNovoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BancoDeDadosToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CriarBackupToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RestaurarBackupToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.PârametrosDeConfiguraçãoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AjudaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerificarAtualizaçõesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotasDaVersãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuManutencao = New System.Windows.Forms.ToolStripMenuItem()
        Me.GerarupdatedatNaPastaDoExecutávelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TestesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStripEx1.SuspendLayout()
        Me.MenuPrincipal.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.labelHost, Me.labelHostname, Me.labelSeparador1, Me.labelUsuario, Me.labelUsername, Me.labelSeparador2, Me.labelEmpresa, Me.labelNomeEmpresa, Me.labelSeparador3, Me.labelMesAberto, Me.labelMesAbertoValor, Me.labelSeparador5, Me.labelVersao, Me.labelNumeroVersao})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 540)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(784, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'labelHost
        '
        Me.labelHost.Name = "labelHost"
        Me.labelHost.Size = New System.Drawing.Size(94, 17)
        Me.labelHost.Text = "Servidor MySQL:"
        '
        'labelHostname
        '
        Me.labelHostname.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.labelHostname.Name = "labelHostname"
        Me.labelHostname.Size = New System.Drawing.Size(12, 17)
        Me.labelHostname.Text = "-"
        '
        'labelSeparador1
        '
        Me.labelSeparador1.Name = "labelSeparador1"
        Me.labelSeparador1.Size = New System.Drawing.Size(22, 17)
        Me.labelSeparador1.Text = "     "
        '
        'labelUsuario
        '
        Me.labelUsuario.Name = "labelUsuario"
        Me.labelUsuario.Size = New System.Drawing.Size(50, 17)
        Me.labelUsuario.Text = "Usuário:"
        '
        'labelUsername
        '
        Me.labelUsername.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.labelUsername.Name = "labelUsername"
        Me.labelUsername.Size = New System.Drawing.Size(12, 17)
        Me.labelUsername.Text = "-"
        '
        'labelSeparador2
        '
        Me.labelSeparador2.Name = "labelSeparador2"
        Me.labelSeparador2.Size = New System.Drawing.Size(22, 17)
        Me.labelSeparador2.Text = "     "
        '
        'labelEmpresa
        '
        Me.labelEmpresa.Name = "labelEmpresa"
        Me.labelEmpresa.Size = New System.Drawing.Size(55, 17)
        Me.labelEmpresa.Text = "Empresa:"
        '
        'labelNomeEmpresa
        '
        Me.labelNomeEmpresa.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.labelNomeEmpresa.Name = "labelNomeEmpresa"
        Me.labelNomeEmpresa.Size = New System.Drawing.Size(12, 17)
        Me.labelNomeEmpresa.Text = "-"
        '
        'labelSeparador3
        '
        Me.labelSeparador3.Name = "labelSeparador3"
        Me.labelSeparador3.Size = New System.Drawing.Size(22, 17)
        Me.labelSeparador3.Text = "     "
        '
        'labelMesAberto
        '
        Me.labelMesAberto.Name = "labelMesAberto"
        Me.labelMesAberto.Size = New System.Drawing.Size(71, 17)
        Me.labelMesAberto.Text = "Mês Aberto:"
        '
        'labelMesAbertoValor
        '
        Me.labelMesAbertoValor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.labelMesAbertoValor.Name = "labelMesAbertoValor"
        Me.labelMesAbertoValor.Size = New System.Drawing.Size(12, 17)
        Me.labelMesAbertoValor.Text = "-"
        '
        'labelSeparador5
        '
        Me.labelSeparador5.Name = "labelSeparador5"
        Me.labelSeparador5.Size = New System.Drawing.Size(329, 17)
        Me.labelSeparador5.Spring = True
        Me.labelSeparador5.Text = "     "
        '
        'labelVersao
        '
        Me.labelVersao.Name = "labelVersao"
        Me.labelVersao.Size = New System.Drawing.Size(44, 17)
        Me.labelVersao.Text = "Versão:"
        '
        'labelNumeroVersao
        '
        Me.labelNumeroVersao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelNumeroVersao.Name = "labelNumeroVersao"
        Me.labelNumeroVersao.Size = New System.Drawing.Size(12, 17)
        Me.labelNumeroVersao.Text = "-"
        '
        'ToolStripEx1
        '
        Me.ToolStripEx1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStripEx1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btCadastroColaborador, Me.btCadastroEquipe, Me.btCadastroVeiculos, Me.ToolStripSeparator1, Me.btLanctoCusto, Me.btLanctoCombustivel, Me.ToolStripSeparator2, Me.btMovtoColaborador, Me.ToolStripButton1, Me.btMovtoVeiculo, Me.ToolStripSeparator3, Me.btEncerramentoMensal})
        Me.ToolStripEx1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStripEx1.Name = "ToolStripEx1"
        Me.ToolStripEx1.Size = New System.Drawing.Size(784, 55)
        Me.ToolStripEx1.TabIndex = 10
        Me.ToolStripEx1.Text = "ToolStripEx1"
        '
        'btCadastroColaborador
        '
        Me.btCadastroColaborador.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btCadastroColaborador.Image = My.Resources.Resources.user2
        Me.btCadastroColaborador.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btCadastroColaborador.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btCadastroColaborador.Name = "btCadastroColaborador"
        Me.btCadastroColaborador.Size = New System.Drawing.Size(52, 52)
        Me.btCadastroColaborador.ToolTipText = "Cadastro de Colaboradores"
        '
        'btCadastroEquipe
        '
        Me.btCadastroEquipe.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btCadastroEquipe.Image = My.Resources.Resources.users1
        Me.btCadastroEquipe.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btCadastroEquipe.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btCadastroEquipe.Name = "btCadastroEquipe"
        Me.btCadastroEquipe.Size = New System.Drawing.Size(52, 52)
        Me.btCadastroEquipe.ToolTipText = "Cadastro de Equipes"
        '
        'btCadastroVeiculos
        '
        Me.btCadastroVeiculos.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btCadastroVeiculos.Image = My.Resources.Resources.car1
        Me.btCadastroVeiculos.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btCadastroVeiculos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btCadastroVeiculos.Name = "btCadastroVeiculos"
        Me.btCadastroVeiculos.Size = New System.Drawing.Size(52, 52)
        Me.btCadastroVeiculos.ToolTipText = "Cadastro de Veículos"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 55)
        '
        'btLanctoCusto
        '
        Me.btLanctoCusto.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btLanctoCusto.Image = My.Resources.Resources.Car_Repair_Blue_2_icon
        Me.btLanctoCusto.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btLanctoCusto.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btLanctoCusto.Name = "btLanctoCusto"
        Me.btLanctoCusto.Size = New System.Drawing.Size(52, 52)
        Me.btLanctoCusto.ToolTipText = "Lançamento de Custo de Veículos"
        '
        'btLanctoCombustivel
        '
        Me.btLanctoCombustivel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btLanctoCombustivel.Image = My.Resources.Resources.gas_icon
        Me.btLanctoCombustivel.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btLanctoCombustivel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btLanctoCombustivel.Name = "btLanctoCombustivel"
        Me.btLanctoCombustivel.Size = New System.Drawing.Size(52, 52)
        Me.btLanctoCombustivel.Text = "ToolStripButton1"
        Me.btLanctoCombustivel.ToolTipText = "Lançamento de Combustível"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 55)
        '
        'btMovtoColaborador
        '
        Me.btMovtoColaborador.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btMovtoColaborador.Image = My.Resources.Resources.time_icon_colaborador
        Me.btMovtoColaborador.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btMovtoColaborador.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btMovtoColaborador.Name = "btMovtoColaborador"
        Me.btMovtoColaborador.Size = New System.Drawing.Size(52, 52)
        Me.btMovtoColaborador.ToolTipText = "Movimentação de Colaborador"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = My.Resources.Resources.car_entrada_saida
        Me.ToolStripButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(52, 52)
        Me.ToolStripButton1.ToolTipText = "Movimentação de Veículos"
        '
        'btMovtoVeiculo
        '
        Me.btMovtoVeiculo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btMovtoVeiculo.Image = My.Resources.Resources.consulta_movimentação
        Me.btMovtoVeiculo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btMovtoVeiculo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btMovtoVeiculo.Name = "btMovtoVeiculo"
        Me.btMovtoVeiculo.Size = New System.Drawing.Size(52, 52)
        Me.btMovtoVeiculo.ToolTipText = "Movimentação de Veículos"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 55)
        '
        'btEncerramentoMensal
        '
        Me.btEncerramentoMensal.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btEncerramentoMensal.Image = My.Resources.Resources.process3
        Me.btEncerramentoMensal.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btEncerramentoMensal.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btEncerramentoMensal.Name = "btEncerramentoMensal"
        Me.btEncerramentoMensal.Size = New System.Drawing.Size(52, 52)
        Me.btEncerramentoMensal.ToolTipText = "Encerramento Mensal"
        '
        'MenuPrincipal
        '
        Me.MenuPrincipal.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuPrincipal.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CadastrosToolStripMenuItem2, Me.MovimentaçãoToolStripMenuItem, Me.IntegraçãoToolStripMenuItem, Me.RelatóriosToolStripMenuItem1, Me.FerramentasToolStripMenuItem, Me.AjudaToolStripMenuItem1, Me.MenuManutencao})
        Me.MenuPrincipal.Location = New System.Drawing.Point(0, 0)
        Me.MenuPrincipal.Name = "MenuPrincipal"
        Me.MenuPrincipal.Size = New System.Drawing.Size(784, 24)
        Me.MenuPrincipal.TabIndex = 9
        Me.MenuPrincipal.Text = "MenuStripEx1"
        '
        'CadastrosToolStripMenuItem2
        '
        Me.CadastrosToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VeículosToolStripMenuItem2, Me.MarcasToolStripMenuItem1, Me.ColaboradoresToolStripMenuItem, Me.EquipesToolStripMenuItem, Me.ToolStripSeparator10, Me.TipoDeMovimentaçãoToolStripMenuItem1, Me.TipoDeCustoToolStripMenuItem, Me.TipoDeAgendaToolStripMenuItem, Me.MotivoDaSaídaToolStripMenuItem, Me.CadastroHistPadrãoTrabExecutadoToolStripMenuItem, Me.ToolStripSeparator11, Me.MenuCadastroFornecedores, Me.MenuCadastroContatos, Me.MenuCadastroProdutos, Me.ToolStripSeparator5, Me.ConfiguraçãoDeClassContábilVidaToolStripMenuItem, Me.ToolStripSeparator9, Me.UsuáriosToolStripMenuItem1, Me.PerfilDeAcessoToolStripMenuItem, Me.ToolStripSeparator12, Me.SairToolStripMenuItem1})
        Me.CadastrosToolStripMenuItem2.Name = "CadastrosToolStripMenuItem2"
        Me.CadastrosToolStripMenuItem2.Size = New System.Drawing.Size(71, 20)
        Me.CadastrosToolStripMenuItem2.Text = "C&adastros"
        '
        'VeículosToolStripMenuItem2
        '
        Me.VeículosToolStripMenuItem2.Name = "VeículosToolStripMenuItem2"
        Me.VeículosToolStripMenuItem2.Size = New System.Drawing.Size(278, 22)
        Me.VeículosToolStripMenuItem2.Text = "&Veículos..."
        '
        'MarcasToolStripMenuItem1
        '
        Me.MarcasToolStripMenuItem1.Name = "MarcasToolStripMenuItem1"
        Me.MarcasToolStripMenuItem1.Size = New System.Drawing.Size(278, 22)
        Me.MarcasToolStripMenuItem1.Text = "&Marcas..."
        '
        'ColaboradoresToolStripMenuItem
        '
        Me.ColaboradoresToolStripMenuItem.Image = My.Resources.Resources.user
        Me.ColaboradoresToolStripMenuItem.Name = "ColaboradoresToolStripMenuItem"
        Me.ColaboradoresToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.ColaboradoresToolStripMenuItem.Text = "C&olaboradores..."
        '
        'EquipesToolStripMenuItem
        '
        Me.EquipesToolStripMenuItem.Image = CType(resources.GetObject("EquipesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EquipesToolStripMenuItem.Name = "EquipesToolStripMenuItem"
        Me.EquipesToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.EquipesToolStripMenuItem.Text = "&Equipes..."
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(275, 6)
        '
        'TipoDeMovimentaçãoToolStripMenuItem1
        '
        Me.TipoDeMovimentaçãoToolStripMenuItem1.Name = "TipoDeMovimentaçãoToolStripMenuItem1"
        Me.TipoDeMovimentaçãoToolStripMenuItem1.Size = New System.Drawing.Size(278, 22)
        Me.TipoDeMovimentaçãoToolStripMenuItem1.Text = "&Tipo de Movimentação..."
        '
        'TipoDeCustoToolStripMenuItem
        '
        Me.TipoDeCustoToolStripMenuItem.Name = "TipoDeCustoToolStripMenuItem"
        Me.TipoDeCustoToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.TipoDeCustoToolStripMenuItem.Text = "T&ipo de Custo..."
        '
        'TipoDeAgendaToolStripMenuItem
        '
        Me.TipoDeAgendaToolStripMenuItem.Name = "TipoDeAgendaToolStripMenuItem"
        Me.TipoDeAgendaToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.TipoDeAgendaToolStripMenuItem.Text = "Tipo de &Agenda..."
        '
        'MotivoDaSaídaToolStripMenuItem
        '
        Me.MotivoDaSaídaToolStripMenuItem.Name = "MotivoDaSaídaToolStripMenuItem"
        Me.MotivoDaSaídaToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.MotivoDaSaídaToolStripMenuItem.Text = "Motivo da &Saída..."
        '
        'CadastroHistPadrãoTrabExecutadoToolStripMenuItem
        '
        Me.CadastroHistPadrãoTrabExecutadoToolStripMenuItem.Name = "CadastroHistPadrãoTrabExecutadoToolStripMenuItem"
        Me.CadastroHistPadrãoTrabExecutadoToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.CadastroHistPadrãoTrabExecutadoToolStripMenuItem.Text = "Hist. Padrão Trab. Executado"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(275, 6)
        '
        'MenuCadastroFornecedores
        '
        Me.MenuCadastroFornecedores.Name = "MenuCadastroFornecedores"
        Me.MenuCadastroFornecedores.Size = New System.Drawing.Size(278, 22)
        Me.MenuCadastroFornecedores.Text = "Fornecedores..."
        '
        'MenuCadastroContatos
        '
        Me.MenuCadastroContatos.Name = "MenuCadastroContatos"
        Me.MenuCadastroContatos.Size = New System.Drawing.Size(278, 22)
        Me.MenuCadastroContatos.Text = "Contatos..."
        '
        'MenuCadastroProdutos
        '
        Me.MenuCadastroProdutos.Name = "MenuCadastroProdutos"
        Me.MenuCadastroProdutos.Size = New System.Drawing.Size(278, 22)
        Me.MenuCadastroProdutos.Text = "Produtos..."
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(275, 6)
        '
        'ConfiguraçãoDeClassContábilVidaToolStripMenuItem
        '
        Me.ConfiguraçãoDeClassContábilVidaToolStripMenuItem.Name = "ConfiguraçãoDeClassContábilVidaToolStripMenuItem"
        Me.ConfiguraçãoDeClassContábilVidaToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.ConfiguraçãoDeClassContábilVidaToolStripMenuItem.Text = "Configuração de Class. Contábil Vida..."
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(275, 6)
        '
        'UsuáriosToolStripMenuItem1
        '
        Me.UsuáriosToolStripMenuItem1.Name = "UsuáriosToolStripMenuItem1"
        Me.UsuáriosToolStripMenuItem1.Size = New System.Drawing.Size(278, 22)
        Me.UsuáriosToolStripMenuItem1.Text = "&Usuários..."
        '
        'PerfilDeAcessoToolStripMenuItem
        '
        Me.PerfilDeAcessoToolStripMenuItem.Name = "PerfilDeAcessoToolStripMenuItem"
        Me.PerfilDeAcessoToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.PerfilDeAcessoToolStripMenuItem.Text = "&Perfil de Acesso..."
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(275, 6)
        '
        'SairToolStripMenuItem1
        '
        Me.SairToolStripMenuItem1.Image = My.Resources.Resources.home1
        Me.SairToolStripMenuItem1.Name = "SairToolStripMenuItem1"
        Me.SairToolStripMenuItem1.Size = New System.Drawing.Size(278, 22)
        Me.SairToolStripMenuItem1.Text = "Sai&r"
        '
        'MovimentaçãoToolStripMenuItem
        '
        Me.MovimentaçãoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RequisiçãoDeCombustívelToolStripMenuItem, Me.ToolStripSeparator19, Me.LançamentoDeCustosToolStripMenuItem, Me.LançamentoDeCustoDeCombustívelToolStripMenuItem1, Me.PesquisaDeCustosToolStripMenuItem, Me.ToolStripSeparator13, Me.MovimentaçãoDeColaboradoresToolStripMenuItem1, Me.MovimentaçãoDeVeículosToolStripMenuItem1, Me.PesquisaMovimentaçãoDeOrdemToolStripMenuItem, Me.ToolStripSeparator14, Me.AgendaDeVeículosToolStripMenuItem, Me.menuMovimentacaoConsultarMovimentacao, Me.mnuManutencaoPeriodica, Me.ToolStripSeparator4, Me.EncerramentoMensalToolStripMenuItem1})
        Me.MovimentaçãoToolStripMenuItem.Name = "MovimentaçãoToolStripMenuItem"
        Me.MovimentaçãoToolStripMenuItem.Size = New System.Drawing.Size(99, 20)
        Me.MovimentaçãoToolStripMenuItem.Text = "&Movimentação"
        '
        'RequisiçãoDeCombustívelToolStripMenuItem
        '
        Me.RequisiçãoDeCombustívelToolStripMenuItem.Name = "RequisiçãoDeCombustívelToolStripMenuItem"
        Me.RequisiçãoDeCombustívelToolStripMenuItem.Size = New System.Drawing.Size(289, 26)
        Me.RequisiçãoDeCombustívelToolStripMenuItem.Text = "Requisição de Combustível..."
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(286, 6)
        '
        'LançamentoDeCustosToolStripMenuItem
        '
        Me.LançamentoDeCustosToolStripMenuItem.Name = "LançamentoDeCustosToolStripMenuItem"
        Me.LançamentoDeCustosToolStripMenuItem.Size = New System.Drawing.Size(289, 26)
        Me.LançamentoDeCustosToolStripMenuItem.Text = "&Lançamento de Custos..."
        '
        'LançamentoDeCustoDeCombustívelToolStripMenuItem1
        '
        Me.LançamentoDeCustoDeCombustívelToolStripMenuItem1.Name = "LançamentoDeCustoDeCombustívelToolStripMenuItem1"
        Me.LançamentoDeCustoDeCombustívelToolStripMenuItem1.Size = New System.Drawing.Size(289, 26)
        Me.LançamentoDeCustoDeCombustívelToolStripMenuItem1.Text = "Lançamento de Custo de C&ombustível..."
        '
        'PesquisaDeCustosToolStripMenuItem
        '
        Me.PesquisaDeCustosToolStripMenuItem.Name = "PesquisaDeCustosToolStripMenuItem"
        Me.PesquisaDeCustosToolStripMenuItem.Size = New System.Drawing.Size(289, 26)
        Me.PesquisaDeCustosToolStripMenuItem.Text = "&Pesquisa Lançamento de Custos..."
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(286, 6)
        '
        'MovimentaçãoDeColaboradoresToolStripMenuItem1
        '
        Me.MovimentaçãoDeColaboradoresToolStripMenuItem1.Name = "MovimentaçãoDeColaboradoresToolStripMenuItem1"
        Me.MovimentaçãoDeColaboradoresToolStripMenuItem1.Size = New System.Drawing.Size(289, 26)
        Me.MovimentaçãoDeColaboradoresToolStripMenuItem1.Text = "Movimentação de &Colaboradores..."
        '
        'MovimentaçãoDeVeículosToolStripMenuItem1
        '
        Me.MovimentaçãoDeVeículosToolStripMenuItem1.Name = "MovimentaçãoDeVeículosToolStripMenuItem1"
        Me.MovimentaçãoDeVeículosToolStripMenuItem1.Size = New System.Drawing.Size(289, 26)
        Me.MovimentaçãoDeVeículosToolStripMenuItem1.Text = "Movimentação de &Veículos..."
        '
        'PesquisaMovimentaçãoDeOrdemToolStripMenuItem
        '
        Me.PesquisaMovimentaçãoDeOrdemToolStripMenuItem.Name = "PesquisaMovimentaçãoDeOrdemToolStripMenuItem"
        Me.PesquisaMovimentaçãoDeOrdemToolStripMenuItem.Size = New System.Drawing.Size(289, 26)
        Me.PesquisaMovimentaçãoDeOrdemToolStripMenuItem.Text = "Pes&quisa Movimentação de Ordem..."
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(286, 6)
        '
        'AgendaDeVeículosToolStripMenuItem
        '
        Me.AgendaDeVeículosToolStripMenuItem.Name = "AgendaDeVeículosToolStripMenuItem"
        Me.AgendaDeVeículosToolStripMenuItem.Size = New System.Drawing.Size(289, 26)
        Me.AgendaDeVeículosToolStripMenuItem.Text = "&Agenda de Veículos..."
        '
        'menuMovimentacaoConsultarMovimentacao
        '
        Me.menuMovimentacaoConsultarMovimentacao.Name = "menuMovimentacaoConsultarMovimentacao"
        Me.menuMovimentacaoConsultarMovimentacao.Size = New System.Drawing.Size(289, 26)
        Me.menuMovimentacaoConsultarMovimentacao.Text = "Consultar Movimentação..."
        '
        'mnuManutencaoPeriodica
        '
        Me.mnuManutencaoPeriodica.Name = "mnuManutencaoPeriodica"
        Me.mnuManutencaoPeriodica.Size = New System.Drawing.Size(289, 26)
        Me.mnuManutencaoPeriodica.Text = "&Manutenção Periódica..."
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(286, 6)
        '
        'EncerramentoMensalToolStripMenuItem1
        '
        Me.EncerramentoMensalToolStripMenuItem1.Image = My.Resources.Resources.process
        Me.EncerramentoMensalToolStripMenuItem1.Name = "EncerramentoMensalToolStripMenuItem1"
        Me.EncerramentoMensalToolStripMenuItem1.Size = New System.Drawing.Size(289, 26)
        Me.EncerramentoMensalToolStripMenuItem1.Text = "&Encerramento Mensal..."
        '
        'IntegraçãoToolStripMenuItem
        '
        Me.IntegraçãoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuIntegracaoGeracaoPlanilhaSalarios, Me.ImportaçãoDeSaláriosToolStripMenuItem1})
        Me.IntegraçãoToolStripMenuItem.Name = "IntegraçãoToolStripMenuItem"
        Me.IntegraçãoToolStripMenuItem.Size = New System.Drawing.Size(75, 20)
        Me.IntegraçãoToolStripMenuItem.Text = "&Integração"
        '
        'MenuIntegracaoGeracaoPlanilhaSalarios
        '
        Me.MenuIntegracaoGeracaoPlanilhaSalarios.Name = "MenuIntegracaoGeracaoPlanilhaSalarios"
        Me.MenuIntegracaoGeracaoPlanilhaSalarios.Size = New System.Drawing.Size(246, 22)
        Me.MenuIntegracaoGeracaoPlanilhaSalarios.Text = "Geração de Planilha de Salários..."
        '
        'ImportaçãoDeSaláriosToolStripMenuItem1
        '
        Me.ImportaçãoDeSaláriosToolStripMenuItem1.Image = My.Resources.Resources.link_icon_excel_16x16
        Me.ImportaçãoDeSaláriosToolStripMenuItem1.Name = "ImportaçãoDeSaláriosToolStripMenuItem1"
        Me.ImportaçãoDeSaláriosToolStripMenuItem1.Size = New System.Drawing.Size(246, 22)
        Me.ImportaçãoDeSaláriosToolStripMenuItem1.Text = "Importação de Salários..."
        '
        'RelatóriosToolStripMenuItem1
        '
        Me.RelatóriosToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CadastrosToolStripMenuItem3, Me.MovimentaçãoToolStripMenuItem1, Me.ToolStripSeparator6, Me.CustoDeVeículosToolStripMenuItem, Me.MenuRelatoriosCustoDeCombustívelAnalitico, Me.MenuRelatoriosOutrosCustosAnalitico, Me.MédiaECustoDeVeículosToolStripMenuItem, Me.EspelhoDeMovtoDeVeículosToolStripMenuItem, Me.ToolStripSeparator7, Me.MenuRelatoriosDemonstrativoDeCustos, Me.DemonstrativoDeCustosDeTransporteToolStripMenuItem, Me.HomemHoraETransporteToolStripMenuItem1, Me.MenuRelatoriosMemoriaCalculoVeiculos, Me.ToolStripSeparator18, Me.MenuRelatoriosRelatoriosGerenciais, Me.ToolStripSeparator8, Me.CustoPorOrdemToolStripMenuItem, Me.CustoPorColaboradorToolStripMenuItem, Me.TotalDeHorasPorOrdemToolStripMenuItem, Me.TotalDeHorasMunckToolStripMenuItem, Me.TotalPorMotivoDeSaídaToolStripMenuItem, Me.ToolStripSeparator20, Me.RelatórioMotivoPorCustoTotalToolStripMenuItem, Me.ComposiçãoHomemHoraMensalToolStripMenuItem, Me.EspelhoPlanilhaDeSaláriosToolStripMenuItem, Me.ToolStripSeparator21, Me.relColabPizza, Me.relColabBarra})
        Me.RelatóriosToolStripMenuItem1.Name = "RelatóriosToolStripMenuItem1"
        Me.RelatóriosToolStripMenuItem1.Size = New System.Drawing.Size(71, 20)
        Me.RelatóriosToolStripMenuItem1.Text = "&Relatórios"
        '
        'CadastrosToolStripMenuItem3
        '
        Me.CadastrosToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuRelatoriosCadastrosVeiculos, Me.MenuRelatoriosCadastrosCnhVencer})
        Me.CadastrosToolStripMenuItem3.Name = "CadastrosToolStripMenuItem3"
        Me.CadastrosToolStripMenuItem3.Size = New System.Drawing.Size(504, 22)
        Me.CadastrosToolStripMenuItem3.Text = "C&adastros"
        '
        'MenuRelatoriosCadastrosVeiculos
        '
        Me.MenuRelatoriosCadastrosVeiculos.Name = "MenuRelatoriosCadastrosVeiculos"
        Me.MenuRelatoriosCadastrosVeiculos.Size = New System.Drawing.Size(161, 22)
        Me.MenuRelatoriosCadastrosVeiculos.Text = "&Veículos..."
        '
        'MenuRelatoriosCadastrosCnhVencer
        '
        Me.MenuRelatoriosCadastrosCnhVencer.Name = "MenuRelatoriosCadastrosCnhVencer"
        Me.MenuRelatoriosCadastrosCnhVencer.Size = New System.Drawing.Size(161, 22)
        Me.MenuRelatoriosCadastrosCnhVencer.Text = "CNHs a Vencer..."
        '
        'MovimentaçãoToolStripMenuItem1
        '
        Me.MovimentaçãoToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DescriçãoPorObrasToolStripMenuItem, Me.RelatorioDeVeiculosPorOSToolStripMenuItem})
        Me.MovimentaçãoToolStripMenuItem1.Name = "MovimentaçãoToolStripMenuItem1"
        Me.MovimentaçãoToolStripMenuItem1.Size = New System.Drawing.Size(504, 22)
        Me.MovimentaçãoToolStripMenuItem1.Text = "Movimentação"
        '
        'DescriçãoPorObrasToolStripMenuItem
        '
        Me.DescriçãoPorObrasToolStripMenuItem.Name = "DescriçãoPorObrasToolStripMenuItem"
        Me.DescriçãoPorObrasToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.DescriçãoPorObrasToolStripMenuItem.Text = "Relatório de obra..."
        '
        'RelatorioDeVeiculosPorOSToolStripMenuItem
        '
        Me.RelatorioDeVeiculosPorOSToolStripMenuItem.Name = "RelatorioDeVeiculosPorOSToolStripMenuItem"
        Me.RelatorioDeVeiculosPorOSToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.RelatorioDeVeiculosPorOSToolStripMenuItem.Text = "Relatório de veículos por OS"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(501, 6)
        '
        'CustoDeVeículosToolStripMenuItem
        '
        Me.CustoDeVeículosToolStripMenuItem.Name = "CustoDeVeículosToolStripMenuItem"
        Me.CustoDeVeículosToolStripMenuItem.Size = New System.Drawing.Size(504, 22)
        Me.CustoDeVeículosToolStripMenuItem.Text = "C&usto de Veículos..."
        '
        'MenuRelatoriosCustoDeCombustívelAnalitico
        '
        Me.MenuRelatoriosCustoDeCombustívelAnalitico.Name = "MenuRelatoriosCustoDeCombustívelAnalitico"
        Me.MenuRelatoriosCustoDeCombustívelAnalitico.Size = New System.Drawing.Size(504, 22)
        Me.MenuRelatoriosCustoDeCombustívelAnalitico.Text = "Custo de Combustível (Analítico)..."
        '
        'MenuRelatoriosOutrosCustosAnalitico
        '
        Me.MenuRelatoriosOutrosCustosAnalitico.Name = "MenuRelatoriosOutrosCustosAnalitico"
        Me.MenuRelatoriosOutrosCustosAnalitico.Size = New System.Drawing.Size(504, 22)
        Me.MenuRelatoriosOutrosCustosAnalitico.Text = "Outros Custos (Analítico)..."
        '
        'MédiaECustoDeVeículosToolStripMenuItem
        '
        Me.MédiaECustoDeVeículosToolStripMenuItem.Name = "MédiaECustoDeVeículosToolStripMenuItem"
        Me.MédiaECustoDeVeículosToolStripMenuItem.Size = New System.Drawing.Size(504, 22)
        Me.MédiaECustoDeVeículosToolStripMenuItem.Text = "Média e Custo de Veículos..."
        '
        'EspelhoDeMovtoDeVeículosToolStripMenuItem
        '
        Me.EspelhoDeMovtoDeVeículosToolStripMenuItem.Name = "EspelhoDeMovtoDeVeículosToolStripMenuItem"
        Me.EspelhoDeMovtoDeVeículosToolStripMenuItem.Size = New System.Drawing.Size(504, 22)
        Me.EspelhoDeMovtoDeVeículosToolStripMenuItem.Text = "Espelho de Movimentação de Veículos..."
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(501, 6)
        '
        'MenuRelatoriosDemonstrativoDeCustos
        '
        Me.MenuRelatoriosDemonstrativoDeCustos.Name = "MenuRelatoriosDemonstrativoDeCustos"
        Me.MenuRelatoriosDemonstrativoDeCustos.Size = New System.Drawing.Size(504, 22)
        Me.MenuRelatoriosDemonstrativoDeCustos.Text = "Demonstrativo de Custos..."
        '
        'DemonstrativoDeCustosDeTransporteToolStripMenuItem
        '
        Me.DemonstrativoDeCustosDeTransporteToolStripMenuItem.Name = "DemonstrativoDeCustosDeTransporteToolStripMenuItem"
        Me.DemonstrativoDeCustosDeTransporteToolStripMenuItem.Size = New System.Drawing.Size(504, 22)
        Me.DemonstrativoDeCustosDeTransporteToolStripMenuItem.Text = "Demonstrativo de Custos de Transporte..."
        '
        'HomemHoraETransporteToolStripMenuItem1
        '
        Me.HomemHoraETransporteToolStripMenuItem1.Name = "HomemHoraETransporteToolStripMenuItem1"
        Me.HomemHoraETransporteToolStripMenuItem1.Size = New System.Drawing.Size(504, 22)
        Me.HomemHoraETransporteToolStripMenuItem1.Text = "Memória de Cálculo: Homem Hora..."
        '
        'MenuRelatoriosMemoriaCalculoVeiculos
        '
        Me.MenuRelatoriosMemoriaCalculoVeiculos.Name = "MenuRelatoriosMemoriaCalculoVeiculos"
        Me.MenuRelatoriosMemoriaCalculoVeiculos.Size = New System.Drawing.Size(504, 22)
        Me.MenuRelatoriosMemoriaCalculoVeiculos.Text = "Memória de Cálculo: R$/Km..."
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(501, 6)
        '
        'MenuRelatoriosRelatoriosGerenciais
        '
        Me.MenuRelatoriosRelatoriosGerenciais.Name = "MenuRelatoriosRelatoriosGerenciais"
        Me.MenuRelatoriosRelatoriosGerenciais.Size = New System.Drawing.Size(504, 22)
        Me.MenuRelatoriosRelatoriosGerenciais.Text = "Relatórios Gerenciais..."
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(501, 6)
        '
        'CustoPorOrdemToolStripMenuItem
        '
        Me.CustoPorOrdemToolStripMenuItem.Name = "CustoPorOrdemToolStripMenuItem"
        Me.CustoPorOrdemToolStripMenuItem.Size = New System.Drawing.Size(504, 22)
        Me.CustoPorOrdemToolStripMenuItem.Text = "Total de Custos por Ordem..."
        '
        'CustoPorColaboradorToolStripMenuItem
        '
        Me.CustoPorColaboradorToolStripMenuItem.Name = "CustoPorColaboradorToolStripMenuItem"
        Me.CustoPorColaboradorToolStripMenuItem.Size = New System.Drawing.Size(504, 22)
        Me.CustoPorColaboradorToolStripMenuItem.Text = "Total de Custos por Colaborador..."
        '
        'TotalDeHorasPorOrdemToolStripMenuItem
        '
        Me.TotalDeHorasPorOrdemToolStripMenuItem.Name = "TotalDeHorasPorOrdemToolStripMenuItem"
        Me.TotalDeHorasPorOrdemToolStripMenuItem.Size = New System.Drawing.Size(504, 22)
        Me.TotalDeHorasPorOrdemToolStripMenuItem.Text = "Total de Horas por Ordem..."
        '
        'TotalDeHorasMunckToolStripMenuItem
        '
        Me.TotalDeHorasMunckToolStripMenuItem.Name = "TotalDeHorasMunckToolStripMenuItem"
        Me.TotalDeHorasMunckToolStripMenuItem.Size = New System.Drawing.Size(504, 22)
        Me.TotalDeHorasMunckToolStripMenuItem.Text = "Total de Horas Munck..."
        '
        'TotalPorMotivoDeSaídaToolStripMenuItem
        '
        Me.TotalPorMotivoDeSaídaToolStripMenuItem.Name = "TotalPorMotivoDeSaídaToolStripMenuItem"
        Me.TotalPorMotivoDeSaídaToolStripMenuItem.Size = New System.Drawing.Size(504, 22)
        Me.TotalPorMotivoDeSaídaToolStripMenuItem.Text = "Total por Motivo de Saída..."
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(501, 6)
        '
        'RelatórioMotivoPorCustoTotalToolStripMenuItem
        '
        Me.RelatórioMotivoPorCustoTotalToolStripMenuItem.Name = "RelatórioMotivoPorCustoTotalToolStripMenuItem"
        Me.RelatórioMotivoPorCustoTotalToolStripMenuItem.Size = New System.Drawing.Size(504, 22)
        Me.RelatórioMotivoPorCustoTotalToolStripMenuItem.Text = "Motivo por Custo Total"
        '
        'ComposiçãoHomemHoraMensalToolStripMenuItem
        '
        Me.ComposiçãoHomemHoraMensalToolStripMenuItem.Name = "ComposiçãoHomemHoraMensalToolStripMenuItem"
        Me.ComposiçãoHomemHoraMensalToolStripMenuItem.Size = New System.Drawing.Size(504, 22)
        Me.ComposiçãoHomemHoraMensalToolStripMenuItem.Text = "Composição Homem/Hora Mensal..."
        '
        'EspelhoPlanilhaDeSaláriosToolStripMenuItem
        '
        Me.EspelhoPlanilhaDeSaláriosToolStripMenuItem.Name = "EspelhoPlanilhaDeSaláriosToolStripMenuItem"
        Me.EspelhoPlanilhaDeSaláriosToolStripMenuItem.Size = New System.Drawing.Size(504, 22)
        Me.EspelhoPlanilhaDeSaláriosToolStripMenuItem.Text = "Espelho da Planilha de Salários..."
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(501, 6)
        '
        'relColabPizza
        '
        Me.relColabPizza.Name = "relColabPizza"
        Me.relColabPizza.Size = New System.Drawing.Size(504, 22)
        Me.relColabPizza.Text = "Prévia: ALOCAÇÃO DE CUSTOS/HORAS LINHAS E REDES - RELATÓRIO ANALÍTICO"
        '
        'relColabBarra
        '
        Me.relColabBarra.Name = "relColabBarra"
        Me.relColabBarra.Size = New System.Drawing.Size(504, 22)
        Me.relColabBarra.Text = "Prévia: RELATÓRIO DE ALOCAÇÃO DE CUSTOS/HORAS - POR COLABORADOR"
        '
        'FerramentasToolStripMenuItem
        '
        Me.FerramentasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConfiguraçõesGeraisToolStripMenuItem1, Me.ConfiguraçõesDeProxyToolStripMenuItem, Me.ToolStripSeparator15, Me.TrocarUsuárioToolStripMenuItem1, Me.TrocarEmpresaToolStripMenuItem1, Me.ToolStripSeparator16, Me.MenuRastreamentoDeOperacoes, Me.RastreamentoDeOperaçõesNovoToolStripMenuItem, Me.BancoDeDadosToolStripMenuItem1})
        Me.FerramentasToolStripMenuItem.Name = "FerramentasToolStripMenuItem"
        Me.FerramentasToolStripMenuItem.Size = New System.Drawing.Size(84, 20)
        Me.FerramentasToolStripMenuItem.Text = "&Ferramentas"
        '
        'ConfiguraçõesGeraisToolStripMenuItem1
        '
        Me.ConfiguraçõesGeraisToolStripMenuItem1.Image = My.Resources.Resources.process
        Me.ConfiguraçõesGeraisToolStripMenuItem1.Name = "ConfiguraçõesGeraisToolStripMenuItem1"
        Me.ConfiguraçõesGeraisToolStripMenuItem1.Size = New System.Drawing.Size(271, 22)
        Me.ConfiguraçõesGeraisToolStripMenuItem1.Text = "C&onfigurações Gerais..."
        '
        'ConfiguraçõesDeProxyToolStripMenuItem
        '
        Me.ConfiguraçõesDeProxyToolStripMenuItem.Name = "ConfiguraçõesDeProxyToolStripMenuItem"
        Me.ConfiguraçõesDeProxyToolStripMenuItem.Size = New System.Drawing.Size(271, 22)
        Me.ConfiguraçõesDeProxyToolStripMenuItem.Text = "Co&nfigurações de Proxy..."
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(268, 6)
        '
        'TrocarUsuárioToolStripMenuItem1
        '
        Me.TrocarUsuárioToolStripMenuItem1.Image = My.Resources.Resources.users
        Me.TrocarUsuárioToolStripMenuItem1.Name = "TrocarUsuárioToolStripMenuItem1"
        Me.TrocarUsuárioToolStripMenuItem1.Size = New System.Drawing.Size(271, 22)
        Me.TrocarUsuárioToolStripMenuItem1.Text = "&Trocar Usuário..."
        '
        'TrocarEmpresaToolStripMenuItem1
        '
        Me.TrocarEmpresaToolStripMenuItem1.Image = My.Resources.Resources.image_multi
        Me.TrocarEmpresaToolStripMenuItem1.Name = "TrocarEmpresaToolStripMenuItem1"
        Me.TrocarEmpresaToolStripMenuItem1.Size = New System.Drawing.Size(271, 22)
        Me.TrocarEmpresaToolStripMenuItem1.Text = "T&rocar Empresa..."
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(268, 6)
        '
        'MenuRastreamentoDeOperacoes
        '
        Me.MenuRastreamentoDeOperacoes.Image = My.Resources.Resources.search1
        Me.MenuRastreamentoDeOperacoes.Name = "MenuRastreamentoDeOperacoes"
        Me.MenuRastreamentoDeOperacoes.Size = New System.Drawing.Size(271, 22)
        Me.MenuRastreamentoDeOperacoes.Text = "R&astreamento de Operações..."
        '
        'RastreamentoDeOperaçõesNovoToolStripMenuItem
        '
        Me.RastreamentoDeOperaçõesNovoToolStripMenuItem.Image = My.Resources.Resources.search_add
        Me.RastreamentoDeOperaçõesNovoToolStripMenuItem.Name = "RastreamentoDeOperaçõesNovoToolStripMenuItem"
        Me.RastreamentoDeOperaçõesNovoToolStripMenuItem.Size = New System.Drawing.Size(271, 22)
        Me.RastreamentoDeOperaçõesNovoToolStripMenuItem.Text = "&Rastreamento de Operações (Novo)..."
        '
        'BancoDeDadosToolStripMenuItem1
        '
        Me.BancoDeDadosToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CriarBackupToolStripMenuItem1, Me.RestaurarBackupToolStripMenuItem1, Me.ToolStripSeparator17, Me.PârametrosDeConfiguraçãoToolStripMenuItem1})
        Me.BancoDeDadosToolStripMenuItem1.Image = My.Resources.Resources.database
        Me.BancoDeDadosToolStripMenuItem1.Name = "BancoDeDadosToolStripMenuItem1"
        Me.BancoDeDadosToolStripMenuItem1.Size = New System.Drawing.Size(271, 22)
        Me.BancoDeDadosToolStripMenuItem1.Text = "Banco de Dados"
        '
        'CriarBackupToolStripMenuItem1
        '
        Me.CriarBackupToolStripMenuItem1.Image = My.Resources.Resources._next
        Me.CriarBackupToolStripMenuItem1.Name = "CriarBackupToolStripMenuItem1"
        Me.CriarBackupToolStripMenuItem1.Size = New System.Drawing.Size(234, 22)
        Me.CriarBackupToolStripMenuItem1.Text = "C&riar Backup..."
        '
        'RestaurarBackupToolStripMenuItem1
        '
        Me.RestaurarBackupToolStripMenuItem1.Image = My.Resources.Resources.back
        Me.RestaurarBackupToolStripMenuItem1.Name = "RestaurarBackupToolStripMenuItem1"
        Me.RestaurarBackupToolStripMenuItem1.Size = New System.Drawing.Size(234, 22)
        Me.RestaurarBackupToolStripMenuItem1.Text = "R&estaurar Backup..."
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(231, 6)
        '
        'PârametrosDeConfiguraçãoToolStripMenuItem1
        '
        Me.PârametrosDeConfiguraçãoToolStripMenuItem1.Image = My.Resources.Resources.database_lock
        Me.PârametrosDeConfiguraçãoToolStripMenuItem1.Name = "PârametrosDeConfiguraçãoToolStripMenuItem1"
        Me.PârametrosDeConfiguraçãoToolStripMenuItem1.Size = New System.Drawing.Size(234, 22)
        Me.PârametrosDeConfiguraçãoToolStripMenuItem1.Text = "Pârametros de Configuração..."
        '
        'AjudaToolStripMenuItem1
        '
        Me.AjudaToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VerificarAtualizaçõesToolStripMenuItem1, Me.NotasDaVersãoToolStripMenuItem})
        Me.AjudaToolStripMenuItem1.Name = "AjudaToolStripMenuItem1"
        Me.AjudaToolStripMenuItem1.Size = New System.Drawing.Size(50, 20)
        Me.AjudaToolStripMenuItem1.Text = "A&juda"
        '
        'VerificarAtualizaçõesToolStripMenuItem1
        '
        Me.VerificarAtualizaçõesToolStripMenuItem1.Name = "VerificarAtualizaçõesToolStripMenuItem1"
        Me.VerificarAtualizaçõesToolStripMenuItem1.Size = New System.Drawing.Size(183, 22)
        Me.VerificarAtualizaçõesToolStripMenuItem1.Text = "&Verificar atualizações"
        '
        'NotasDaVersãoToolStripMenuItem
        '
        Me.NotasDaVersãoToolStripMenuItem.Name = "NotasDaVersãoToolStripMenuItem"
        Me.NotasDaVersãoToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.NotasDaVersãoToolStripMenuItem.Text = "&Notas da Versão..."
        '
        'MenuManutencao
        '
        Me.MenuManutencao.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GerarupdatedatNaPastaDoExecutávelToolStripMenuItem, Me.TestesToolStripMenuItem})
        Me.MenuManutencao.Name = "MenuManutencao"
        Me.MenuManutencao.Size = New System.Drawing.Size(109, 20)
        Me.MenuManutencao.Text = "[MANUTENÇÃO]"
        '
        'GerarupdatedatNaPastaDoExecutávelToolStripMenuItem
        '
        Me.GerarupdatedatNaPastaDoExecutávelToolStripMenuItem.Name = "GerarupdatedatNaPastaDoExecutávelToolStripMenuItem"
        Me.GerarupdatedatNaPastaDoExecutávelToolStripMenuItem.Size = New System.Drawing.Size(295, 22)
        Me.GerarupdatedatNaPastaDoExecutávelToolStripMenuItem.Text = "Gerar ""update.dat"" na pasta do executável"
        '
        'TestesToolStripMenuItem
        '
        Me.TestesToolStripMenuItem.Name = "TestesToolStripMenuItem"
        Me.TestesToolStripMenuItem.Size = New System.Drawing.Size(295, 22)
        Me.TestesToolStripMenuItem.Text = "Testes..."
        '
        'frmPrincipal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStripEx1)
        Me.Controls.Add(Me.MenuPrincipal)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPrincipal"
        Me.Text = "Veículos.NET - Módulo de Apontamento de Horas e Controle de Veículos"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStripEx1.ResumeLayout(False)
        Me.ToolStripEx1.PerformLayout()
        Me.MenuPrincipal.ResumeLayout(False)
        Me.MenuPrincipal.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
