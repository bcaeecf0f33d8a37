Imports System.IO
Imports System.Reflection
Imports Veiculos

''' <summary>
''' Custos, requisições de combustível, movimentação de colaboradores, salários e o encerramento
''' mensal, pelas telas que o menu abre.
''' </summary>
Public Class CustosTests
    Implements IClassFixture(Of Banco)

    ''' <summary>
    ''' The month is computed once per run from the clock, in the same six-digit year-then-month
    ''' form as the ano_mes setting, like the '202611' used below.
    ''' </summary>
    Private Shared ReadOnly MesAtual As String = Format(Now, "yyyyMM")

    ''' <summary>
    ''' xUnit builds a new instance for every test, so this constructor resets the data before each
    ''' one, while the Banco fixture is shared by all tests of the class.
    ''' </summary>
    Public Sub New()
        ' The open month is set to the current one, so entries dated today are accepted.
        ' MesFechado_RecusaLancamentos relies on the month before it being closed.
        Banco.Executar("UPDATE configuracoes SET valor = @p0 WHERE nome = 'ano_mes'", MesAtual)
        For Each tabela In {"veiculo", "colaborador", "tipo_custo", "almox.fornecedor", "produto", "custo_outros", "custo_outros_det", "manutencao_periodica",
                            "custo_combustivel", "requisicao", "movto_colaborador", "colaborador_salario", "mensal_colaborador", "mensal"}
            ' Foreign key checks are turned off so TRUNCATE can empty tables that others
            ' reference. TRUNCATE also restarts AUTO_INCREMENT, so the first row a test saves gets
            ' the lowest id.
            Banco.Executar("SET FOREIGN_KEY_CHECKS = 0; TRUNCATE TABLE " & tabela)
        Next
        ' The fixed ids and odometer readings (1000 for vehicle 1, 5800 for vehicle 2) are what
        ' later expectations such as km_rodado and the maintenance list are worked out from.
        Banco.Executar("INSERT INTO veiculo (id, descricao, placa, indicativo, km, ativo) VALUES (1, 'Caminhão Munck', 'ABC1234', 'V01', 1000, 1), (2, 'Picape', 'XYZ9876', 'V02', 5800, 1)")
        Banco.Executar("INSERT INTO colaborador (id, nome, ativo) VALUES (1, 'Ana', 1), (2, 'Bruno', 1)")
        Banco.Executar("INSERT INTO tipo_custo (id, descricao) VALUES (1, 'Troca de óleo'), (2, 'Pneus')")
        Banco.Executar("INSERT INTO almox.fornecedor (id, nome, ativo) VALUES (1, 'Posto Azul', 1)")
        Banco.Executar("INSERT INTO produto (id, descricao, unidade) VALUES (1, 'Óleo', 'L')")
        ' The shared user in Modulos.classPrincipal is filled in before any form of the test
        ' opens.
        Modulos.classPrincipal.usuario.id = 1
        Modulos.classPrincipal.usuario.login = "admin"
        Modulos.classPrincipal.usuario.nome = "Administrador"
    End Sub



    ''' <summary>
    ''' The value becomes a Double. A result of Nothing becomes 0 before CDbl, so it reads as 0.0
    ''' instead of failing.
    ''' </summary>
    Private Shared Function N(sql As String, ParamArray valores() As Object) As Double
        Return CDbl(If(Banco.Valor(sql, valores), 0))
    End Function

    <Fact>
    Public Sub LancamentoCusto_SalvaLocalizaEExclui()
        Ui.Run(Sub()
                   ' The first cost is for vehicle 1 with the first cost type, value 150 and
                   ' supplier 1. It carries a periodic maintenance installed today at 1000 km,
                   ' next due in 90 days or at 6000 km.
                   Dim f = Abrir(Of frmLancamentoCusto)()
                   f.LocalizarVeiculo(1)
                   Campo(f, "Cmb_Tipo_Custo").SelectedIndex = 0
                   Campo(f, "Txt_Valor_Custo").Text = "150"
                   f.LocalizarFornecedor(1)
                   Campo(f, "Dtp_Data_Instalacao_MP").Value = Today
                   Campo(f, "Dtp_Data_Instalacao_MP").Checked = True
                   Campo(f, "Dtp_Data_Proxima_Instalacao_MP").Value = Today.AddDays(90)
                   Campo(f, "Dtp_Data_Proxima_Instalacao_MP").Checked = True
                   Campo(f, "Txt_Km_Instalacao_MP").Text = "1000"
                   Campo(f, "Txt_Km_Proxima_Instalacao_MP").Text = "6000"
                   ' Saving with the maintenance fields filled yields one message that joins the
                   ' cost and maintenance confirmations with a line break.
                   Campo(f, "Tsp_Barra_Opcao_Tsb_Salvar").PerformClick()
                   ' Tab index 1 holds the products. A product line is added to the cost just
                   ' saved: quantity 2 for a total of 100.
                   Campo(f, "Tcl_Dados").SelectedIndex = 1
                   Campo(f, "Txt_Codigo_Produto").Focus()
                   f.LocalizarProduto(1)
                   Campo(f, "Txt_Quantidade_Produto").Text = "2"
                   Campo(f, "Txt_Valor_Total_Produto").Text = "100"
                   Campo(f, "Btn_Adicionar_Produto").PerformClick()

                   ' The second cost, for vehicle 2 with the second type and value 80, has no
                   ' maintenance and gives only the plain save message.
                   Campo(f, "Tsp_Barra_Opcao_Tsb_Novo").PerformClick()
                   f.LocalizarVeiculo(2)
                   Campo(f, "Cmb_Tipo_Custo").SelectedIndex = 1
                   Campo(f, "Txt_Valor_Custo").Text = "80"
                   Campo(f, "Tsp_Barra_Opcao_Tsb_Salvar").PerformClick()
               End Sub)
        Assert.Equal({"Custo gravado com sucesso!" & vbNewLine & "Manutenção Periódica gravada com sucesso!", "Custo gravado com sucesso!"}, Ui.Mensagens)
        ' Because the tables were truncated, the smallest id is the first cost: the one with the
        ' supplier, the maintenance and the product.
        Dim id = N("SELECT MIN(id) FROM custo_outros")
        Assert.Equal(2.0, N("SELECT COUNT(*) FROM custo_outros"))
        Assert.Equal("Posto Azul", Banco.Valor("SELECT descricao_fornecedor FROM custo_outros WHERE id = @p0", id))
        ' The cost keeps a copy of the type's description. Index 0 of Cmb_Tipo_Custo is expected
        ' to be the first type by id.
        Assert.Equal(Banco.Valor("SELECT descricao FROM tipo_custo ORDER BY id LIMIT 1"), Banco.Valor("SELECT descricao_tipo_custo FROM custo_outros WHERE id = @p0", id))
        Assert.Equal(6000.0, N("SELECT km_proxima_manutencao_periodica FROM manutencao_periodica WHERE id_custo_outros = @p0 AND id_veiculo = 1", id))
        ' 100 / 2 = 50 is the unit value stored for the product line.
        Assert.Equal(50.0, N("SELECT valor_unitario_produto FROM custo_outros_det WHERE id_custo = @p0 AND id_produto = 1", id))

        Ui.Run(Sub()
                   Dim f = Abrir(Of frmLancamentoCusto)()
                   f.LocalizarCusto(id)
                   ' The value is shown in the current culture's "Standard" number format, so the
                   ' expected text is built with the same Format call.
                   Assert.Equal(Format(150, "Standard"), Campo(f, "Txt_Valor_Custo").Text)
                   Assert.Equal("6000", Campo(f, "Txt_Km_Proxima_Instalacao_MP").Text)
                   Assert.Equal(1, Campo(f, "Lst_Produtos").Items.Count)
                   ' Deleting the first cost must also remove its product line and its maintenance
                   ' row.
                   Campo(f, "Tsp_Barra_Opcao_Tsb_Excluir").PerformClick()
               End Sub)
        ' The one cost left is the second one, worth 80.
        Assert.Equal(1.0, N("SELECT COUNT(*) FROM custo_outros"))
        Assert.Equal(0.0, N("SELECT COUNT(*) FROM custo_outros_det") + N("SELECT COUNT(*) FROM manutencao_periodica"))
        Assert.Contains("Custo excluído com sucesso!", Ui.Mensagens)

        ' A product added to a cost not yet saved: the cost is saved first, then the product is
        ' checked as on a saved cost. Text that is not a number, left in a box, is taken as none.
        Ui.Run(Sub()
                   Dim f = Abrir(Of frmLancamentoCusto)()
                   f.LocalizarVeiculo(2)
                   Campo(f, "Cmb_Tipo_Custo").SelectedIndex = 0
                   Campo(f, "Txt_Valor_Custo").Text = "30"
                   Campo(f, "Tcl_Dados").SelectedIndex = 1
                   f.LocalizarProduto(1)
                   Campo(f, "Txt_Valor_Total_Produto").Text = "100"
                   Campo(f, "Btn_Adicionar_Produto").PerformClick()
                   ' deixar focuses a box, types the text, then moves focus to
                   ' Txt_Valor_Total_Produto, so the box is left holding that text, as when a user
                   ' tabs out.
                   Dim deixar = Sub(caixa As String, texto As String)
                                    Campo(f, caixa).Focus()
                                    Campo(f, caixa).Text = texto
                                    Campo(f, "Txt_Valor_Total_Produto").Focus()
                                End Sub
                   ' The five messages asserted below come in this order: the save prompt, the
                   ' save, the zero quantity, then the unknown product and the unknown supplier
                   ' from the "abc" codes.
                   deixar("Txt_Quantidade_Produto", ",")
                   Assert.Equal("0,00", Campo(f, "Txt_Quantidade_Produto").Text)
                   deixar("Txt_Codigo_Produto", "abc")
                   deixar("Txt_Codigo_Fornecedor", "abc")
                   Assert.Equal("", Campo(f, "Txt_Descricao_Produto").Text)
               End Sub)
        Assert.Equal({"Você precisa salvar o custo antes de adicionar os produtos!" & vbNewLine & vbNewLine & "Deseja salvá-lo agora?", "Custo gravado com sucesso!",
                      "A quantidade não pode ser zero!", "O produto informado não está cadastrado!", "O fornecedor não cadastrado ou desativado!"}, Ui.Mensagens)
        ' Two costs remain: the one kept from the delete above and the one saved from the prompt.
        ' No product line was stored.
        Assert.Equal(2.0, N("SELECT COUNT(*) FROM custo_outros"))
        Assert.Equal(0.0, N("SELECT COUNT(*) FROM custo_outros_det"))
    End Sub

    <Fact>
    Public Sub MesFechado_RecusaLancamentos()
        ' This is the month before today. With ano_mes set to the current month by the
        ' constructor, that month is expected to be closed.
        Dim anterior As Date = Today.AddMonths(-1)
        ' This is the expected text for a new entry dated in the closed month. It is counted three
        ' times below, once for each form that refuses such an entry.
        Dim recusa As String = "O mês " & Format(anterior, "MM/yyyy") & " está fechado e não pode receber novos lançamentos!"
        ' Cost 90 and fuel entry 91 are inserted directly, so they exist in the closed month
        ' despite the closure.
        Banco.Executar("INSERT INTO custo_outros (id, data, id_tipo_custo, valor, id_veiculo) VALUES (90, @p0, 1, 10, 1)", anterior)
        Banco.Executar("INSERT INTO custo_combustivel (id, data, id_veiculo, km, quantidade, valor_unitario, valor_total) VALUES (91, @p0, 1, 900, 10, 5, 50)", anterior)
        Ui.Run(Sub()
                   Dim f = Abrir(Of frmLancamentoCusto)()
                   f.LocalizarCusto(90)
                   ' A cost loaded from the closed month cannot be saved again.
                   Assert.False(Campo(f, "Tsp_Barra_Opcao_Tsb_Salvar").Enabled)
                   Campo(f, "Tsp_Barra_Opcao_Tsb_Novo").PerformClick()
                   f.LocalizarVeiculo(1)
                   Campo(f, "Txt_Valor_Custo").Text = "10"
                   ' A new cost dated in the closed month is refused on save.
                   Campo(f, "Dtp_Data_Lancamento").Value = anterior
                   Campo(f, "Tsp_Barra_Opcao_Tsb_Salvar").PerformClick()

                   Dim g = Abrir(Of frmCustoCombustivel)()
                   g.LocalizarVeiculo(1)
                   Campo(g, "Txt_Data").Value = anterior
                   ' A fuel entry dated in the closed month is refused when added, and the entry
                   ' listed first cannot be deleted.
                   Campo(g, "Btn_Add_Lancto").PerformClick()
                   Campo(g, "Lst_Lancto").Items(0).Selected = True
                   Campo(g, "Btn_Del_Lancto").PerformClick()

                   Dim h = Abrir(Of frmMovtoColaborador)()
                   Campo(h, "dtpDataLancamento").Value = anterior
                   ' The collaborator movement form gives the third refusal for the closed month.
                   Campo(h, "btSalvar").PerformClick()
               End Sub)
        Assert.Contains("Este custo não pode sofrer alterações, pois o mês " & Format(anterior, "MM/yyyy") & " está fechado!", Ui.Mensagens)
        Assert.Equal(3, Ui.Mensagens.Where(Function(m) m = recusa).Count())
        Assert.Contains("O mês " & Format(anterior, "MM/yyyy") & " está fechado e o lançamento não pode ser excluído!", Ui.Mensagens)
        ' Only the inserted rows remain: cost 90 and fuel entry 91, with no collaborator movement.
        Assert.Equal(1.0, N("SELECT COUNT(*) FROM custo_outros"))
        Assert.Equal(1.0, N("SELECT COUNT(*) FROM custo_combustivel") + N("SELECT COUNT(*) FROM movto_colaborador"))
    End Sub

    <Fact>
    Public Sub CustoCombustivel_DaRequisicaoEDoVeiculo()
        ' Requisition 7 is for vehicle 1, whose km is 1000. It is dated today, so its month is
        ' open.
        Banco.Executar("INSERT INTO requisicao (id, data, id_veiculo, descricao_veiculo, descricao_requisitante, descricao_motorista) VALUES (7, CURRENT_DATE(), 1, 'Caminhão Munck', 'Ana', 'Bruno')")
        Ui.Run(Sub()
                   Dim f = Abrir(Of frmCustoCombustivel)()
                   f.LocalizarRequisicao(7)
                   ' Loading the requisition fills the current km from its vehicle.
                   Assert.Equal("1000", Campo(f, "Txt_KmAtual").Text)
                   ' First entry: 1300 km and 40 L at 5. That gives 300 km driven, a total of 200
                   ' and 300 / 40 = 7.5 km per litre, and the entry is tied to requisition 7.
                   Lancar(f, "1300", "40", "5")
                   ' After the first entry the requisition box is empty, so the next entry carries
                   ' no requisition.
                   Assert.Equal("", Campo(f, "Txt_Codigo_Requisicao").Text)
                   ' Second entry: 1500 km and 20 L at 5, so 200 km driven from 1300.
                   Lancar(f, "1500", "20", "5")
                   Assert.Equal(2, Campo(f, "Lst_Lancto").Items.Count)
                   ' The entry just added, chosen in the list and changed, keeps its one row.
                   Campo(f, "Lst_Lancto").Items(1).Selected = True
                   ' Changing the quantity to 25 and adding again must update that entry in place.
                   ' Its total becomes 25 × 5 = 125.
                   Campo(f, "Txt_Quantidade").Text = "25"
                   Campo(f, "Txt_Valor_Unitario").Focus()
                   Campo(f, "Txt_Codigo_Veiculo").Focus()
                   Campo(f, "Btn_Add_Lancto").PerformClick()
                   Assert.Equal(2, Campo(f, "Lst_Lancto").Items.Count)
                   ' The cleared editor's unit price, left as it is, is refused.
                   Lancar(f, "1600", "10", Campo(f, "Txt_Valor_Unitario").Text)
               End Sub)
        ' The entry with the empty unit price is refused, so only two entries are stored.
        Assert.Contains("Valor unitário (R$) deve ser preenchido!", Ui.Mensagens)
        Assert.Equal(125.0, N("SELECT valor_total FROM custo_combustivel WHERE km = 1500"))
        Assert.Equal(2.0, N("SELECT COUNT(*) FROM custo_combustivel"))
        Assert.Equal(7.5, N("SELECT media_km_litro FROM custo_combustivel WHERE id_requisicao = 7 AND km_rodado = 300 AND valor_total = 200"))
        ' The second entry has no requisition, and 1500 − 1300 = 200 km driven.
        Assert.Equal(1.0, N("SELECT COUNT(*) FROM custo_combustivel WHERE id_requisicao IS NULL AND km_rodado = 200"))
        ' Using the requisition for an entry sets its data_baixa.
        Assert.NotNull(Banco.Valor("SELECT data_baixa FROM requisicao WHERE id = 7"))
    End Sub

    ''' <summary>Types an odometer reading, litres and unit price, leaving each box, and adds the entry.</summary>
    Private Shared Sub Lancar(f As Form, km As String, litros As String, preco As String)
        ' Each typed value is paired with its box by position: km, litres, then unit price.
        Dim valores = {km, litros, preco}
        Dim caixas = {"Txt_KmOdometro", "Txt_Quantidade", "Txt_Valor_Unitario"}
        For i = 0 To 2
            ' Each box is focused, filled, then left by focusing the vehicle code box. This way
            ' the form's handling on leaving runs for that box before the next one.
            Campo(f, caixas(i)).Focus()
            Campo(f, caixas(i)).Text = valores(i)
            Campo(f, "Txt_Codigo_Veiculo").Focus()
        Next
        Campo(f, "Btn_Add_Lancto").PerformClick()
    End Sub

    <Fact>
    Public Sub RequisicaoCombustivel_SalvaECancela()
        Ui.Run(Sub()
                   Dim f = Abrir(Of frmRequisicaoCombustivel)()
                   ' Two requisitions are saved, for vehicles 1 and 2, with the same requester and
                   ' driver.
                   For Each veiculo In {1, 2}
                       Campo(f, "btNovo").PerformClick()
                       f.LocalizarVeiculo(veiculo)
                       Campo(f, "cmbRequisitante").Text = "Ana"
                       Campo(f, "cmbMotorista").Text = "Bruno"
                       Campo(f, "btSalvar").PerformClick()
                   Next
                   ' The cancel acts on the requisition still loaded, the last one saved, for
                   ' vehicle 2. Once cancelled, it can no longer be saved.
                   Campo(f, "btCancelar").PerformClick()
                   Assert.StartsWith("Cancelada em", Campo(f, "lblSituacao").Text)
                   Assert.False(Campo(f, "btSalvar").Enabled)
               End Sub)
        Assert.Equal(2.0, N("SELECT COUNT(*) FROM requisicao WHERE descricao_motorista = 'Bruno'"))
        ' The one cancelled row therefore carries vehicle 2's plate.
        Assert.Equal("XYZ9876", Banco.Valor("SELECT placa FROM requisicao WHERE data_cancelamento IS NOT NULL"))
    End Sub

    <Fact>
    Public Sub PesquisaCusto_AbreOCustoEscolhido()
        Banco.Executar("INSERT INTO custo_outros (id, data, id_tipo_custo, descricao_tipo_custo, valor, id_veiculo, descricao_veiculo) VALUES " &
                       "(31, CURRENT_DATE(), 1, 'Troca de óleo', 10, 1, 'Caminhão Munck'), (32, CURRENT_DATE(), 2, 'Pneus', 20, 2, 'Picape')")
        Ui.Run(Sub()
                   Dim f = Abrir(Of frmPesquisaCusto)()
                   ' With no filter, both inserted costs are listed.
                   Campo(f, "btPesquisar").PerformClick()
                   Assert.Equal(2, Campo(f, "lvCustos").Items.Count)
                   ' Filtering by the vehicle text leaves cost 32 as the first row.
                   Campo(f, "txtVeiculo").Text = "Picape"
                   Campo(f, "btPesquisar").PerformClick()
                   Campo(f, "lvCustos").Items(0).Selected = True
                   Campo(f, "btAbrir").PerformClick()
                   ' Last is the cost form opened by btAbrir. Its code is padded to five digits,
                   ' so 32 shows as "00032".
                   Dim custo = Application.OpenForms.OfType(Of frmLancamentoCusto)().Last()
                   Assert.Equal("00032", Campo(custo, "Txt_Codigo_Custo").Text)
                   Assert.Equal("Picape", Campo(custo, "Txt_Descricao_Veiculo").Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ManutencaoPeriodica_ListaVencidasEConclui()
        ' Maintenance 1 is due in 10 days at 20000 km for vehicle 1 (km 1000). Maintenance 2 is
        ' due in 100 days at 6000 km for vehicle 2 (km 5800). Maintenance 3 is due in 100 days at
        ' 20000 km for vehicle 1.
        Banco.Executar("INSERT INTO manutencao_periodica (id, id_veiculo, descricao_veiculo, id_tipo_custo, data_proxima_manutencao_periodica, km_proxima_manutencao_periodica) VALUES " &
                       "(1, 1, 'Caminhão Munck', 1, CURRENT_DATE() + INTERVAL 10 DAY, 20000), (2, 2, 'Picape', 2, CURRENT_DATE() + INTERVAL 100 DAY, 6000), " &
                       "(3, 1, 'Caminhão Munck', 2, CURRENT_DATE() + INTERVAL 100 DAY, 20000)")
        Ui.Run(Sub()
                   Dim f = Abrir(Of frmManutencaoPeriodica)()
                   ' Only 1 (soon by date) and 2 (200 km below its mark) are expected; 3 is near
                   ' on neither. The texts are sorted, so list order does not matter.
                   Assert.Equal({"00001", "00002"}, CType(Campo(f, "lvManutencao"), ListView).Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).OrderBy(Function(s) s).ToArray())
                   ' Concluding maintenance 2 removes it from the list and stamps
                   ' data_manutencao_concluida.
                   f.Localizar(2)
                   Campo(f, "btConcluir").PerformClick()
                   Assert.Equal(1, Campo(f, "lvManutencao").Items.Count)
               End Sub)
        Assert.NotNull(Banco.Valor("SELECT data_manutencao_concluida FROM manutencao_periodica WHERE id = 2"))
    End Sub

    <Fact>
    Public Sub MovtoColaborador_SalvaLocalizaExcluiEChecaACOC()
        Banco.Executar("DELETE FROM vida.cad_ordem; DELETE FROM tipo_movto")
        Banco.Executar("INSERT INTO tipo_movto (id, descricao) VALUES (1, 'Hora normal')")
        ' Order 1 has no ACOC emission date; order 2 has one, so it must be refused.
        Banco.Executar("INSERT INTO vida.cad_ordem (id_ordem, cod_ordem, sub_ordem, descricao, modelo_ordem, acoc_dt_emissao) VALUES " &
                       "(1, 'O1', 'S1', 'Rede nova', 'ODI', NULL), (2, 'O2', 'S2', 'Poste', 'ODI', '2000-01-01')")
        Ui.Run(Sub()
                   Dim f = Abrir(Of frmMovtoColaborador)()
                   For Each colaborador In {1, 2}
                       Campo(f, "btNovo").PerformClick()
                       ' ODI matches the modelo_ordem of both orders and is chosen before each
                       ' order lookup.
                       Campo(f, "cmbTipoOrdem").SelectedItem = "ODI"
                       Campo(f, "cmbTipoMovto").SelectedIndex = 0
                       f.LocalizarOrdem(1)
                       f.LocalizarColaborador(colaborador)
                       Campo(f, "txtQuantidadeHoras").Text = "8"
                       Campo(f, "btSalvar").PerformClick()
                   Next
                   ' The smallest id is Ana's movement, which was saved first after the
                   ' truncation.
                   f.LocalizarMovimento(N("SELECT MIN(id) FROM movto_colaborador"))
                   Assert.Equal("Ana", Campo(f, "txtDescricaoColaborador").Text)
                   Campo(f, "btExcluir").PerformClick()
                   Campo(f, "cmbTipoOrdem").SelectedItem = "ODI"
                   ' Order 2 is refused for its emitted ACOC, and its code is not taken into the
                   ' form.
                   f.LocalizarOrdem(2)
                   Assert.Equal("", Campo(f, "txtCodigoOrdemPrincipal").Text)
               End Sub)
        ' Only Bruno's movement is left, with 8 hours on order O1.
        Assert.Equal(1.0, N("SELECT COUNT(*) FROM movto_colaborador WHERE quantidade_horas = 8 AND ordem = 'O1'"))
        Assert.Equal("Bruno", Banco.Valor("SELECT nome_colaborador FROM movto_colaborador"))
        Assert.Contains("Esta ordem não pode ser utilizada pois o ACOC já foi emitido!", Ui.Mensagens)

        ' Zero hours, as the box shows them once left, are refused; a shift that ends after
        ' midnight counts the hours to the next day.
        Ui.Run(Sub()
                   Dim f = Abrir(Of frmMovtoColaborador)()
                   Campo(f, "cmbTipoOrdem").SelectedItem = "ODI"
                   Campo(f, "cmbTipoMovto").SelectedIndex = 0
                   f.LocalizarOrdem(1)
                   f.LocalizarColaborador(1)
                   Campo(f, "txtQuantidadeHoras").Focus()
                   Campo(f, "txtQuantidadeHoras").Text = "0"
                   Campo(f, "txtCodigoColaborador").Focus()
                   Campo(f, "btSalvar").PerformClick()
                   ' The shift crosses midnight: 2 hours before it plus 6 after gives 8, which is
                   ' then saved for Ana.
                   Campo(f, "txtHoraInicio").Text = "22:00"
                   Campo(f, "txtHoraFim").Text = "06:00"
                   Campo(f, "btAtualizaQtdeHoras").PerformClick()
                   Campo(f, "btSalvar").PerformClick()
               End Sub)
        ' Only the zero refusal and one successful save appear. Ana's earlier movement was
        ' deleted, so her only row holds 8 hours.
        Assert.Equal({"A quantidade de horas trabalhadas não pode ser zero!", "Movimentação gravada com sucesso!"}, Ui.Mensagens)
        Assert.Equal(8.0, N("SELECT quantidade_horas FROM movto_colaborador WHERE nome_colaborador = 'Ana'"))
    End Sub

    <Fact>
    Public Sub MovimentoSalario_SalvaLocalizaEExclui()
        Ui.Run(Sub()
                   Dim f = Abrir(Of frmMovimentoSalario)()
                   ' Each collaborator gets salary 2000, INSS 200 and 220 hours in the current
                   ' month.
                   For Each colaborador In {1, 2}
                       Campo(f, "btNovo").PerformClick()
                       f.LocalizarColaborador(colaborador)
                       Campo(f, "txtSalarioVantagens").Text = "2000"
                       Campo(f, "txtInss").Text = "200"
                       Campo(f, "txtHorasMes").Text = "220"
                       Campo(f, "btSalvar").PerformClick()
                   Next
                   ' Ana's salary row is loaded by its id and then deleted.
                   f.Localizar(N("SELECT id FROM colaborador_salario WHERE id_colaborador = 1"))
                   Assert.Equal("Ana", Campo(f, "txtNomeColaborador").Text)
                   Campo(f, "btExcluir").PerformClick()
               End Sub)
        ' Bruno's hourly cost of 10 equals (2000 + 200) / 220. importado = 0 marks a row typed on
        ' the form.
        Assert.Equal(10.0, N("SELECT custo_hora FROM colaborador_salario WHERE id_colaborador = 2 AND ano_mes = @p0 AND importado = 0", MesAtual))
        Assert.Equal(1.0, N("SELECT COUNT(*) FROM colaborador_salario"))
    End Sub

    <Fact>
    Public Sub EncerramentoMensal_FechaOMesEPreencheOsRelatorios()
        ' The open month is fixed at 202611, so the closing does not depend on today's date.
        Banco.Executar("UPDATE configuracoes SET valor = '202611' WHERE nome = 'ano_mes'")
        Banco.Executar("INSERT INTO colaborador_salario (ano_mes, id_colaborador, custo_hora) VALUES (202611, 1, 25)")
        ' In 202611 Ana has 8 and 4 hours and Bruno has 6. Bruno's row dated in December falls
        ' outside the month being closed.
        Banco.Executar("INSERT INTO movto_colaborador (id_colaborador, nome_colaborador, data, id_ordem, tipo_ordem, ordem, quantidade_horas) VALUES " &
                       "(1, 'Ana', '2026-11-03', 1, 'ODI', 'O1', 8), (1, 'Ana', '2026-11-04', 1, 'ODI', 'O1', 4), (2, 'Bruno', '2026-11-05', 1, 'ODI', 'O1', 6), " &
                       "(2, 'Bruno', '2026-12-01', 1, 'ODI', 'O1', 6)")
        Ui.Run(Sub()
                   Dim f = Abrir(Of frmEncerramentoMensal)()
                   Assert.Equal("11/2026", Campo(f, "lblMes").Text)
                   ' The justification window opened by the closing gets this text, and
                   ' vida_justificativa must hold it afterwards.
                   Ui.AoAbrir("frmJustificativa") = Sub(j)
                                                        Campo(j, "txtJustificativa").Text = "Fechamento de novembro"
                                                        Campo(j, "btSalvar").PerformClick()
                                                        Campo(j, "btFechar").PerformClick()
                                                    End Sub
                   Campo(f, "btEncerrar").PerformClick()
                   Assert.Equal("12/2026", Campo(f, "lblMes").Text)
                   Dim r = Abrir(Of frmRelatorioMemoriaCalculoHH)()
                   Assert.Equal({"TODOS", "11/2026"}, CType(Campo(r, "cmbMesAno"), ComboBox).Items.Cast(Of String)().ToArray())
               End Sub)
        Assert.Equal("202612", Banco.Valor("SELECT valor FROM configuracoes WHERE nome = 'ano_mes'"))
        Assert.Equal("Fechamento de novembro", Banco.Valor("SELECT justificativa FROM vida_justificativa WHERE ano_mes = 202611"))
        ' Ana: 8 + 4 = 12 hours at 25 per hour gives 300.
        Assert.Equal(300.0, N("SELECT valor_total FROM mensal_colaborador WHERE ano_mes = 202611 AND id_colaborador = 1 AND quantidade_horas = 12"))
        ' Bruno's November total is 6, with the December row left out.
        Assert.Equal(6.0, N("SELECT SUM(quantidade_horas) FROM mensal_colaborador WHERE ano_mes = 202611 AND id_colaborador = 2"))
        ' The ODI man-hour total of 300 equals Ana's value alone; Bruno has no salary row for
        ' 202611.
        Assert.Equal(300.0, N("SELECT valor_total FROM mensal WHERE ano_mes = 202611 AND tipo = 'HOMEMHORA' AND modelo_ordem = 'ODI'"))
    End Sub

    <Fact>
    Public Sub PlanilhaDeSalarios_GeraEImporta()
        ' A fixed file in the temp folder is written by the generator and read back by the
        ' importer.
        Dim arquivo = Path.Combine(Path.GetTempPath(), "salarios_teste.csv")
        Ui.Run(Sub()
                   Dim f = Abrir(Of frmGeracaoPlanilhaSalarios)()
                   Campo(f, "txtArquivo").Text = arquivo
                   Campo(f, "btGerar").PerformClick()
               End Sub)
        Dim linhas = File.ReadAllLines(arquivo)
        ' The file holds a header line plus one line per collaborator, Ana and Bruno.
        Assert.Equal(3, linhas.Length)
        ' The sheet filled in: salário 2000, INSS 200 and 220 hours for each collaborator.
        For i = 1 To 2
            ' Splitting and joining on ';' keeps every other column as generated.
            Dim campos = linhas(i).Split(";"c)
            campos(3) = "2000" : campos(7) = "200" : campos(13) = "220"
            linhas(i) = String.Join(";", campos)
        Next
        ' The edited sheet is written back before the import reads it.
        File.WriteAllLines(arquivo, linhas)
        Ui.Run(Sub()
                   Dim f = Abrir(Of frmImportacaoSalario)()
                   Campo(f, "txtArquivo").Text = arquivo
                   Campo(f, "btImportar").PerformClick()
                   Assert.Equal(2, Campo(f, "lvSalarios").Items.Count)
                   ' A double click opens the row's Movimentação Salarial as a dialog; a timer reads and closes it.
                   Dim nome As String = ""
                   ' A modal dialog blocks the handler until closed, so the dialog is read from
                   ' this Forms timer, whose Tick runs on the UI thread during the dialog's
                   ' message loop. Stop makes it fire only once.
                   Dim t As New Timer With {.Interval = 100, .Enabled = True}
                   AddHandler t.Tick, Sub()
                                          t.Stop()
                                          Dim m = Application.OpenForms.OfType(Of frmMovimentoSalario)().Single()
                                          nome = Campo(m, "txtNomeColaborador").Text & " " & Campo(m, "txtHorasMes").Text
                                          m.Close()
                                      End Sub
                   ' Row 1 is Bruno's, the second collaborator.
                   Campo(f, "lvSalarios").Items(1).Selected = True
                   ' The private handler is invoked by reflection with no sender, as a double
                   ' click would call it.
                   f.GetType().GetMethod("lvSalarios_DoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, {Nothing, EventArgs.Empty})
                   ' nome was set by the timer before the handler returned. The hours appear as
                   ' 220 in the current culture's "Standard" format.
                   Assert.Equal("Bruno " & Format(220, "Standard"), nome)
               End Sub)
        Assert.Equal({"2 salários importados."}, Ui.Mensagens)
        ' Both imported rows have importado = 1 and the hourly cost 10, from the edited salário,
        ' INSS and hours.
        Assert.Equal(2.0, N("SELECT COUNT(*) FROM colaborador_salario WHERE ano_mes = @p0 AND importado = 1 AND custo_hora = 10", MesAtual))
    End Sub

End Class
