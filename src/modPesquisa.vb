' Supplies the column definitions and launch routines for a shared search window,
' frmPesquisaSimples, with one set per kind of record. Each search uses three arrays. p6 gives
' each column a header caption and a one-letter code, p7 gives the SQL expression selected for
' that column, and p8 gives the expression the filters run against. Each Pesquisar routine builds
' a new window, hands it the source form, a method name, a table, an optional criterion, a sort
' clause and the three arrays, sets p9 to True, and shows it owned by the source form.
Imports Apoio.UI

Module modPesquisa

    ''' <summary>
    ''' Header captions for the other-costs search. The p6, p7 and p8 arrays of each search have the
    ''' same length and the same order, so index 5 here, "Valor da NF", pairs with the formatted
    ''' valor_nf expression at index 5 of p7 and p8. Add or remove a column in all three arrays
    ''' together.
    ''' </summary>
    Private p6CustosOutros(,) As String = {{"Código", "D"}, {"Data", "C"}, {"Tipo de Custo", "E"}, {"Veículo", "E"}, {"Fornecedor", "E"}, {"Valor da NF", "D"}}
    ''' <summary>
    ''' The last expression turns MySQL FORMAT output into comma-decimal text by swapping separators
    ''' through a placeholder: 1234.5 gives "1,234.50", then "1,234|50", then "1.234|50", and
    ''' finally "1.234,50". The pipe is needed because replacing dots with commas directly would
    ''' leave the two kinds of separator indistinguishable.
    ''' </summary>
    Private p7CustosOutros() As String = {"id", "data", "descricao_tipo_custo", "descricao_veiculo", "descricao_fornecedor", "REPLACE(REPLACE(REPLACE(FORMAT(`valor_nf`, 2), '.', '|'), ',', '.'), '|', ',')"}
    ''' <summary>
    ''' Repeats the formatted valor_nf expression from p7, so the filter runs on the same
    ''' comma-decimal text the list shows.
    ''' </summary>
    Private p8CustosOutros() As String = {"id", "data", "descricao_tipo_custo", "descricao_veiculo", "descricao_fornecedor", "REPLACE(REPLACE(REPLACE(FORMAT(`valor_nf`, 2), '.', '|'), ',', '.'), '|', ',')"}

    ''' <summary>
    ''' Private, so in this module only PesquisarMovtoColaborador uses this set; its eleven captions
    ''' line up with the eleven expressions of p7 and p8 below.
    ''' </summary>
    Private p6MovtoColaborador(,) As String = {{"Código", "D"}, {"Cód Colaborador", "E"}, {"Colaborador", "E"}, {"Data", "C"},
                     {"Cód. Ordem", "D"}, {"Tipo Ordem", "C"}, {"Ordem", "E"}, {"Sub-Ordem", "E"}, {"Descrição Ordem", "E"},
                     {"Evento", "E"}, {"Qtde. Horas", "D"}}
    ''' <summary>
    ''' The backticks around id_colaborador and nome_colaborador only quote the MySQL identifiers
    ''' and do not change the column read; the list and filter arrays are identical.
    ''' </summary>
    Private p7MovtoColaborador() As String = {"id", "`id_colaborador`", "`nome_colaborador`", "data", "id_ordem", "tipo_ordem",
                                          "ordem", "subordem", "descricao_ordem", "descricao_evento", "quantidade_horas"}
    Private p8MovtoColaborador() As String = {"id", "`id_colaborador`", "`nome_colaborador`", "data", "id_ordem", "tipo_ordem",
                                          "ordem", "subordem", "descricao_ordem", "descricao_evento", "quantidade_horas"}

    ''' <summary>
    ''' The sets from here on are Public, so code outside this module can read them as well as the
    ''' routines below.
    ''' </summary>
    Public p6PerfilU(,) As String = {{"Código", "D"}, {"Descrição", "E"}}
    Public p7PerfilU() As String = {"id_permissao", "descricao"}
    Public p8PerfilU() As String = {"id_permissao", "descricao"}

    Public p6Equipe(,) As String = {{"Código", "D"}, {"Descrição", "E"}}
    Public p7Equipe() As String = {"id", "descricao"}
    Public p8Equipe() As String = {"id", "descricao"}

    Public p6OrdemMovto(,) As String = {{"Código", "D"}, {"Ordem", "E"}, {"Subordem", "E"}, {"Descrição", "E"}}
    Public p7OrdemMovto() As String = {"id_ordem", "ordem", "subordem", "descricao"}
    Public p8OrdemMovto() As String = {"id_ordem", "ordem", "subordem", "descricao"}

    Public p6OrdemRequisicaoComb(,) As String = {{"Código", "D"}, {"Data", "E"}, {"Indicativo", "E"}, {"Placa", "E"}, {"Veículo", "E"}, {"Requisitante", "E"}, {"Motorista", "E"}}
    Public p7OrdemRequisicaoComb() As String = {"id", "data", "indicativo", "placa", "descricao_veiculo", "descricao_requisitante", "descricao_motorista"}
    Public p8OrdemRequisicaoComb() As String = {"id", "data", "indicativo", "placa", "descricao_veiculo", "descricao_requisitante", "descricao_motorista"}

    Public p6Marca(,) As String = {{"Código", "D"}, {"Descrição", "E"}}
    Public p7Marca() As String = {"id", "descricao"}
    Public p8Marca() As String = {"id", "descricao"}

    Public p6Tipo_movto(,) As String = {{"Código", "D"}, {"Descrição", "E"}}
    Public p7Tipo_movto() As String = {"id", "descricao"}
    Public p8Tipo_movto() As String = {"id", "descricao"}

    Public p6HP_trabalho(,) As String = {{"Código", "D"}, {"Posição", "E"}, {"Descrição", "E"}}
    Public p7HP_trabalho() As String = {"id", "codigo", "descricao"}
    Public p8HP_trabalho() As String = {"id", "codigo", "descricao"}

    ''' <summary>
    ''' This set leads with registro, while PesquisaImob sorts by id; the captions Registro, Código
    ''' and Seq map to registro, id and sequencia in that order.
    ''' </summary>
    Public p6Imob(,) As String = {{"Registro", "D"}, {"Código", "D"}, {"Seq", "D"}, {"Descrição", "E"}, {"Unidade", "E"}, {"I/M", "C"},
                                  {"Num. Patrimonial", "E"}}
    Public p7Imob() As String = {"registro", "id", "sequencia", "descricao_uar", "unidade", "forma_imobil", "num_patrimonial"}
    Public p8Imob() As String = {"registro", "id", "sequencia", "descricao_uar", "unidade", "forma_imobil", "num_patrimonial"}

    Public p6Fornec(,) As String = {{"Código", "D"}, {"Nome/Razão Social", "E"}, {"CNPJ", "E"}, {"Telefone", "E"}}
    Public p7Fornec() As String = {"id", "descricao", "cnpj", "telefone"}
    Public p8Fornec() As String = {"id", "descricao", "cnpj", "telefone"}

    Public p6Tipo_agenda(,) As String = {{"Código", "D"}, {"Descrição", "E"}}
    Public p7Tipo_agenda() As String = {"id", "descricao"}
    Public p8Tipo_agenda() As String = {"id", "descricao"}

    ''' <summary>
    ''' The Status caption pairs with the IF expression in p7, which turns the ativo flag into the
    ''' word Ativo or Inativo.
    ''' </summary>
    Public p6motivo_saida(,) As String = {{"Código", "D"}, {"Descrição", "E"}, {"Status", "C"}}
    ''' <summary>
    ''' LPAD pads the id to three characters, so 7 is listed as 007. CONVERT ... USING utf8 returns
    ''' the padded value as utf8 text, and each computed column is aliased back to its plain name.
    ''' </summary>
    Public p7motivo_saida() As String = {"CONVERT(LPAD(`id`, 3, '0') USING utf8) AS `id`", "`descricao`", "IF(`ativo`, 'Ativo', 'Inativo') AS `ativo`"}
    ''' <summary>
    ''' The filters run on the same computed expressions, written without aliases, so the status
    ''' filters on the words shown.
    ''' </summary>
    Public p8motivo_saida() As String = {"CONVERT(LPAD(`id`, 3, '0') USING utf8)", "`descricao`", "IF(`ativo`, 'Ativo', 'Inativo')"}

    Public p6Veiculo(,) As String = {{"Código", "D"}, {"Descrição", "E"}, {"Placa", "E"}, {"Marca", "E"},
                                     {"Ano", "E"}, {"Modelo", "E"}, {"Indicativo", "E"}}
    Public p7Veiculo() As String = {"id", "descricao", "placa", "descricao_marca", "ano", "modelo", "indicativo"}
    Public p8Veiculo() As String = {"id", "descricao", "placa", "descricao_marca", "ano", "modelo", "indicativo"}

    ''' <summary>
    ''' Eight captions: the "C" entries sit on the three date columns and the "D" entries on the
    ''' code and kilometre columns. They match the eight expressions of p8 and p7 below.
    ''' </summary>
    Public p6ManutencaoVeiculo(,) As String = {{"Código", "D"}, {"Veículo", "E"}, {"Data.Ult.Manut.", "C"}, {"Km.Ult.Manut.", "D"},
                                     {"Data.Prox.Manut.", "C"}, {"Km.Prox.Manut.", "D"}, {"Observações", "E"}, {"Data.Manut.Concl.", "C"}}
    ''' <summary>
    ''' Declared before p7. Module field initialisers here are independent of one another, so the
    ''' order does not matter, and both arrays list the same eight columns.
    ''' </summary>
    Public p8ManutencaoVeiculo() As String = {"id", "descricao_veiculo", "data_manutencao_periodica", "km_manutencao_periodica",
                                         "data_proxima_manutencao_periodica", "km_proxima_manutencao_periodica",
                                         "observacao_manutencao_periodica", "data_manutencao_concluida"}
    Public p7ManutencaoVeiculo() As String = {"id", "descricao_veiculo", "data_manutencao_periodica", "km_manutencao_periodica",
                                         "data_proxima_manutencao_periodica", "km_proxima_manutencao_periodica",
                                         "observacao_manutencao_periodica", "data_manutencao_concluida"}

    Public p6Colaborador(,) As String = {{"Código", "D"}, {"Código Empresa", "D"}, {"Nome", "E"}, {"CPF", "E"}, {"RG", "E"},
                                         {"Setor", "E"}, {"Profissão", "E"}}
    Public p7Colaborador() As String = {"id", "id_empresa", "nome", "cpf", "rg", "descricao_setor", "profissao"}
    Public p8Colaborador() As String = {"id", "id_empresa", "nome", "cpf", "rg", "descricao_setor", "profissao"}

    Public p6Evento(,) As String = {{"Código", "D"}, {"Descrição", "E"}, {"Cód Integração", "D"}}
    Public p7Evento() As String = {"id", "descricao", "id_integracao"}
    Public p8Evento() As String = {"id", "descricao", "id_integracao"}

    ''' <summary>
    ''' Column set for PesquisarOrdem, which reads cad_ordem from another database. ACOC pairs with
    ''' acoc_dt_emissao and Cód. Orçamento pairs with id_orcamento_string.
    ''' </summary>
    Public p6OrdemVida(,) As String = {{"Código", "D"}, {"Ordem", "E"}, {"Subordem", "E"}, {"Modelo", "C"}, {"Descrição", "E"},
                                       {"Motivo", "E"}, {"Beneficiado", "E"}, {"ACOC", "C"}, {"Cód. Orçamento", "E"}}
    Public p7OrdemVida() As String = {"id_ordem", "cod_ordem", "sub_ordem", "modelo_ordem", "descricao", "motivo", "beneficiado",
                                      "acoc_dt_emissao", "id_orcamento_string"}
    Public p8OrdemVida() As String = {"id_ordem", "cod_ordem", "sub_ordem", "modelo_ordem", "descricao", "motivo", "beneficiado",
                                      "acoc_dt_emissao", "id_orcamento_string"}

    Public p6HHTransp(,) As String = {{"Código", "D"}, {"Ordem", "E"}, {"Subordem", "E"}, {"Descricação", "E"}}
    Public p7HHTransp() As String = {"id", "ordem", "subordem", "descricao"}
    Public p8HHTransp() As String = {"id", "ordem", "subordem", "descricao"}

    Public p6MovVeiculo(,) As String = {{"Código", "D"}, {"Ordem", "E"}, {"Subordem", "E"}, {"Descricação", "E"}, {"Tipo", "E"},
                                        {"Cód Veículo", "D"}, {"Descrição", "E"}, {"Indicativo", "E"}, {"Placa", "E"}, {"Data", "E"}}
    Public p7MovVeiculo() As String = {"id", "ordem", "subordem", "descricao_ordem", "tipo", "id_veiculo", "descricao_veiculo",
                                       "indicativo", "placa", "data"}
    Public p8MovVeiculo() As String = {"id", "ordem", "subordem", "descricao_ordem", "tipo", "id_veiculo", "descricao_veiculo",
                                       "indicativo", "placa", "data"}

    Public p6MovHora(,) As String = {{"Código", "D"}, {"Ordem", "E"}, {"Subordem", "E"}, {"Descricação", "E"}, {"Tipo", "E"},
                                        {"Cód Colaborador", "D"}, {"Nome", "E"}, {"Minutos", "E"}}
    Public p7MovHora() As String = {"id", "ordem", "subordem", "descricao_ordem", "tipo", "id_colaborador", "nome_colaborador",
                                    "quantidade_minuto"}
    Public p8MovHora() As String = {"id", "ordem", "subordem", "descricao_ordem", "tipo", "id_colaborador", "nome_colaborador",
                                    "quantidade_minuto"}

    Public p6Usuario(,) As String = {{"Código", "D"}, {"Nome", "E"}}
    Public p7Usuario() As String = {"id", "nome"}
    Public p8Usuario() As String = {"id", "nome"}

    Public p6Produto(,) As String = {{"Código", "D"}, {"Descrição", "E"}, {"Unidade", "C"}}
    Public p7Produto() As String = {"id", "descricao", "unidade"}
    Public p8Produto() As String = {"id", "descricao", "unidade"}

    Public p6OS(,) As String = {{"Código", "D"}, {"Protocolo", "E"}, {"Data", "C"}, {"Zona/Livro/Conta", "E"}, {"Solicitante", "E"},
                                {"Descrição", "E"}, {"P", "C"}}
    ''' <summary>
    ''' data_soli is selected as day/month/year text through DATE_FORMAT with %d/%m/%Y, converted to
    ''' utf8 and aliased back to data. The other six entries are plain columns.
    ''' </summary>
    Public p7OS() As String = {"cod", "protocolo", "CONVERT(DATE_FORMAT(data_soli,'%d/%m/%Y') USING utf8) as data", "zlc", "nomesol",
                                "descr_serv", "prioridade"}
    ''' <summary>
    ''' Unlike p7, the filter uses the raw data_soli column, so a date filter compares against the
    ''' stored date rather than the day/month/year text shown in the list.
    ''' </summary>
    Public p8OS() As String = {"cod", "protocolo", "data_soli", "zlc", "nomesol", "descr_serv", "prioridade"}

    Public p6OS_lc(,) As String = {{"Protocolo", "D"}, {"Sub", "D"}, {"Cod. AC", "D"}, {"Atendimento", "E"}, {"Data", "C"}, {"Dt Agenda", "C"},
                                {"Consumidor", "E"}, {"UC", "E"}, {"Nome", "E"}, {"Motivo", "E"}, {"Histórico", "E"}}
    ''' <summary>
    ''' Both dates are formatted as day/month/year and aliased to their own column names, in the
    ''' same pattern as p7OS.
    ''' </summary>
    Public p7OS_lc() As String = {"id", "id_sub", "id_class_comercial", "descr_class_comercial",
                                "CONVERT(DATE_FORMAT(data,'%d/%m/%Y') USING utf8) as data",
                                "CONVERT(DATE_FORMAT(data_agendamento,'%d/%m/%Y') USING utf8) as data_agendamento", "id_consumidor",
                                "id_uc", "nome", "descricao_motivo", "historico"}
    ''' <summary>
    ''' The filters use the unformatted data and data_agendamento columns, while the other nine
    ''' entries match p7OS_lc.
    ''' </summary>
    Public p8OS_lc() As String = {"id", "id_sub", "id_class_comercial", "descr_class_comercial",
                                "data", "data_agendamento", "id_consumidor", "id_uc", "nome", "descricao_motivo", "historico"}

    Public p6Fornecedor(,) As String = {{"Código", "D"}, {"Nome/Razão Social", "E"}, {"CNPJ", "E"}, {"Endereço", "E"},
                                        {"Cidade", "E"}, {"UF", "E"}, {"Telefone", "E"}}
    Public p7Fornecedor() As String = {"id", "nome", "cnpj", "endereco", "municipio", "uf", "telefone"}
    Public p8Fornecedor() As String = {"id", "nome", "cnpj", "endereco", "municipio", "uf", "telefone"}

    Public p6Contato(,) As String = {{"Código", "D"}, {"Nome", "E"}, {"Endereço", "E"}, {"Cidade", "E"},
                                        {"UF", "E"}, {"Email", "E"}, {"Telefone", "E"}, {"Celular", "E"}}
    Public p7Contato() As String = {"id", "nome", "endereco", "cidade", "uf", "email", "telefone", "celular"}
    Public p8Contato() As String = {"id", "nome", "endereco", "cidade", "uf", "email", "telefone", "celular"}

    Public p6CustoOrdem(,) As String = {{"Código", "D"}, {"Ordem", "E"}, {"Subordem", "E"}}
    Public p7CustoOrdem() As String = {"id_ordem", "ordem", "subordem"}
    Public p8CustoOrdem() As String = {"id_ordem", "ordem", "subordem"}

    ''' <summary>
    ''' The selected columns are vehicle fields (id_veiculo, descricao_veiculo, placa and
    ''' indicativo), matched to captions in that order.
    ''' </summary>
    Public p6MotivoCusto(,) As String = {{"Código", "D"}, {"Descrição", "E"}, {"Placa", "E"}, {"Indicativo", "E"}}
    Public p7MotivoCusto() As String = {"id_veiculo", "descricao_veiculo", "placa", "indicativo"}
    Public p8MotivoCusto() As String = {"id_veiculo", "descricao_veiculo", "placa", "indicativo"}

    ''' <summary>
    ''' Opens the search over movto_hora sorted by id. pCriterioOpcional defaults to empty and is
    ''' passed on unchanged. ByRef has no visible effect because pFormOrigem is never reassigned.
    ''' </summary>
    Public Sub PesquisarMovtoHora(ByRef pFormOrigem As Form, pMetodoOrigem As String,
                             Optional pCriterioOpcional As String = "")

        ' A fresh window is created on each call and configured through its p1 to p9 properties
        ' before Show.
        Dim pesquisa As New frmPesquisaSimples
        pesquisa.p1FormOrigem = pFormOrigem
        pesquisa.p2MetodoOrigem = pMetodoOrigem
        pesquisa.p3Tabela = "movto_hora"
        pesquisa.p4CriterioOpcional = pCriterioOpcional
        pesquisa.p5OrdemListagem = "id"
        ' Arrays are reference types, so the window receives this module's own array, not a copy.
        ' Any change it made to an element would show in later searches using the same set.
        pesquisa.p6Colunas = p6MovHora
        pesquisa.p7ColunasLista = p7MovHora
        pesquisa.p8ColunasFiltro = p8MovHora
        pesquisa.p9RetornarResultado = True
        ' Show with an owner opens the window modeless. The call returns at once, and the window
        ' stays above pFormOrigem and closes when pFormOrigem closes.
        pesquisa.Show(pFormOrigem)

    End Sub
    ''' <summary>
    ''' Colaborador search sorted by id, built the same way as PesquisarMovtoHora.
    ''' </summary>
    Public Sub PesquisarColaborador(ByRef pFormOrigem As Form, pMetodoOrigem As String,
                             Optional pCriterioOpcional As String = "")

        Dim pesquisa As New frmPesquisaSimples
        pesquisa.p1FormOrigem = pFormOrigem
        pesquisa.p2MetodoOrigem = pMetodoOrigem
        pesquisa.p3Tabela = "colaborador"
        pesquisa.p4CriterioOpcional = pCriterioOpcional
        pesquisa.p5OrdemListagem = "id"
        pesquisa.p6Colunas = p6Colaborador
        pesquisa.p7ColunasLista = p7Colaborador
        pesquisa.p8ColunasFiltro = p8Colaborador
        pesquisa.p9RetornarResultado = True
        pesquisa.Show(pFormOrigem)

    End Sub
    ''' <summary>
    ''' The only routine here that uses the private CustosOutros arrays, so the formatted valor_nf
    ''' column reaches the window only through this search.
    ''' </summary>
    Public Sub PesquisarCusto(ByRef pFormOrigem As Form, pMetodoOrigem As String,
                             Optional pCriterioOpcional As String = "")

        Dim pesquisa As New frmPesquisaSimples
        pesquisa.p1FormOrigem = pFormOrigem
        pesquisa.p2MetodoOrigem = pMetodoOrigem
        pesquisa.p3Tabela = "custo_outros"
        pesquisa.p4CriterioOpcional = pCriterioOpcional
        pesquisa.p5OrdemListagem = "id"
        pesquisa.p6Colunas = p6CustosOutros
        pesquisa.p7ColunasLista = p7CustosOutros
        pesquisa.p8ColunasFiltro = p8CustosOutros
        pesquisa.p9RetornarResultado = True
        pesquisa.Show(pFormOrigem)

    End Sub
    ''' <summary>
    ''' Motivo_saida search, the one set whose list and filter arrays use computed, differently
    ''' written expressions.
    ''' </summary>
    Public Sub PesquisarMotivoSaida(ByRef pFormOrigem As Form, pMetodoOrigem As String,
                             Optional pCriterioOpcional As String = "")

        Dim pesquisa As New frmPesquisaSimples
        pesquisa.p1FormOrigem = pFormOrigem
        pesquisa.p2MetodoOrigem = pMetodoOrigem
        pesquisa.p3Tabela = "motivo_saida"
        pesquisa.p4CriterioOpcional = pCriterioOpcional
        ' Sorted by descricao rather than id, so reasons appear in description order instead of
        ' code order.
        pesquisa.p5OrdemListagem = "descricao"
        pesquisa.p6Colunas = p6motivo_saida
        pesquisa.p7ColunasLista = p7motivo_saida
        pesquisa.p8ColunasFiltro = p8motivo_saida
        pesquisa.p9RetornarResultado = True
        pesquisa.Show(pFormOrigem)

    End Sub
    ''' <summary>
    ''' Movto_colaborador search using the private MovtoColaborador arrays.
    ''' </summary>
    Public Sub PesquisarMovtoColaborador(ByRef pFormOrigem As Form, pMetodoOrigem As String,
                             Optional pCriterioOpcional As String = "")

        Dim pesquisa As New frmPesquisaSimples
        pesquisa.p1FormOrigem = pFormOrigem
        pesquisa.p2MetodoOrigem = pMetodoOrigem
        pesquisa.p3Tabela = "movto_colaborador"
        pesquisa.p4CriterioOpcional = pCriterioOpcional
        ' The sort clause is a comma list. Rows sort by date first and by collaborator id within
        ' each date, so two rows on the same day come out in ascending id_colaborador.
        pesquisa.p5OrdemListagem = "data, id_colaborador"
        pesquisa.p6Colunas = p6MovtoColaborador
        pesquisa.p7ColunasLista = p7MovtoColaborador
        pesquisa.p8ColunasFiltro = p8MovtoColaborador
        pesquisa.p9RetornarResultado = True
        pesquisa.Show(pFormOrigem)

    End Sub
    ''' <summary>
    ''' pBdVida is required and names the database that holds cad_ordem, so the caller chooses which
    ''' database is searched.
    ''' </summary>
    Public Sub PesquisarOrdem(ByRef pFormOrigem As Form, pMetodoOrigem As String, pBdVida As String,
                             Optional pCriterioOpcional As String = "")

        Dim pesquisa As New frmPesquisaSimples
        pesquisa.p1FormOrigem = pFormOrigem
        pesquisa.p2MetodoOrigem = pMetodoOrigem
        ' + joins the strings here. A pBdVida of "x" gives the table "x.cad_ordem", and a Nothing
        ' value is treated as empty, leaving ".cad_ordem".
        pesquisa.p3Tabela = pBdVida + ".cad_ordem"
        pesquisa.p4CriterioOpcional = pCriterioOpcional
        pesquisa.p5OrdemListagem = "id_ordem"
        pesquisa.p6Colunas = p6OrdemVida
        pesquisa.p7ColunasLista = p7OrdemVida
        pesquisa.p8ColunasFiltro = p8OrdemVida
        pesquisa.p9RetornarResultado = True
        pesquisa.Show(pFormOrigem)

    End Sub
    ''' <summary>
    ''' Veiculo search sorted by id, using the seven-column vehicle set.
    ''' </summary>
    Public Sub PesquisarVeiculo(ByRef pFormOrigem As Form, pMetodoOrigem As String,
                             Optional pCriterioOpcional As String = "")

        Dim pesquisa As New frmPesquisaSimples
        pesquisa.p1FormOrigem = pFormOrigem
        pesquisa.p2MetodoOrigem = pMetodoOrigem
        pesquisa.p3Tabela = "veiculo"
        pesquisa.p4CriterioOpcional = pCriterioOpcional
        pesquisa.p5OrdemListagem = "id"
        pesquisa.p6Colunas = p6Veiculo
        pesquisa.p7ColunasLista = p7Veiculo
        pesquisa.p8ColunasFiltro = p8Veiculo
        pesquisa.p9RetornarResultado = True
        pesquisa.Show(pFormOrigem)

    End Sub
    ''' <summary>
    ''' Movto_veiculo search sorted by id. Its ten columns combine order fields with vehicle fields.
    ''' </summary>
    Public Sub PesquisarMovtoVeiculo(ByRef pFormOrigem As Form, pMetodoOrigem As String,
                             Optional pCriterioOpcional As String = "")

        Dim pesquisa As New frmPesquisaSimples
        pesquisa.p1FormOrigem = pFormOrigem
        pesquisa.p2MetodoOrigem = pMetodoOrigem
        pesquisa.p3Tabela = "movto_veiculo"
        pesquisa.p4CriterioOpcional = pCriterioOpcional
        pesquisa.p5OrdemListagem = "id"
        pesquisa.p6Colunas = p6MovVeiculo
        pesquisa.p7ColunasLista = p7MovVeiculo
        pesquisa.p8ColunasFiltro = p8MovVeiculo
        pesquisa.p9RetornarResultado = True
        pesquisa.Show(pFormOrigem)

    End Sub

    ''' <summary>
    ''' Manutencao_periodica search sorted by id, with the three date columns and two kilometre
    ''' columns of the maintenance set.
    ''' </summary>
    Public Sub PesquisarManutencaoVeiculo(ByRef pFormOrigem As Form, pMetodoOrigem As String,
                             Optional pCriterioOpcional As String = "")

        Dim pesquisa As New frmPesquisaSimples
        pesquisa.p1FormOrigem = pFormOrigem
        pesquisa.p2MetodoOrigem = pMetodoOrigem
        pesquisa.p3Tabela = "manutencao_periodica"
        pesquisa.p4CriterioOpcional = pCriterioOpcional
        pesquisa.p5OrdemListagem = "id"
        pesquisa.p6Colunas = p6ManutencaoVeiculo
        pesquisa.p7ColunasLista = p7ManutencaoVeiculo
        pesquisa.p8ColunasFiltro = p8ManutencaoVeiculo
        pesquisa.p9RetornarResultado = True
        pesquisa.Show(pFormOrigem)

    End Sub

    ''' <summary>
    ''' Produto search sorted by id, with code, description and unit columns.
    ''' </summary>
    Public Sub PesquisarProduto(ByRef pFormOrigem As Form, pMetodoOrigem As String,
                             Optional pCriterioOpcional As String = "")

        Dim pesquisa As New frmPesquisaSimples
        pesquisa.p1FormOrigem = pFormOrigem
        pesquisa.p2MetodoOrigem = pMetodoOrigem
        pesquisa.p3Tabela = "produto"
        pesquisa.p4CriterioOpcional = pCriterioOpcional
        pesquisa.p5OrdemListagem = "id"
        pesquisa.p6Colunas = p6Produto
        pesquisa.p7ColunasLista = p7Produto
        pesquisa.p8ColunasFiltro = p8Produto
        pesquisa.p9RetornarResultado = True
        pesquisa.Show(pFormOrigem)

    End Sub
    ''' <summary>
    ''' Unlike the routines above, this one also takes pOrdemListagem, which defaults to id, so
    ''' callers can choose the sort clause. The fornecedor table is read from the database named by
    ''' pBdAlmox.
    ''' </summary>
    Public Sub PesquisarFornecedor(ByRef pFormOrigem As Form, pMetodoOrigem As String, pBdAlmox As String,
                             Optional pCriterioOpcional As String = "", Optional pOrdemListagem As String = "id")

        Dim pesquisa As New frmPesquisaSimples
        pesquisa.p1FormOrigem = pFormOrigem
        pesquisa.p2MetodoOrigem = pMetodoOrigem
        ' Joined with &, so a pBdAlmox of Nothing yields ".fornecedor".
        pesquisa.p3Tabela = pBdAlmox & ".fornecedor"
        pesquisa.p4CriterioOpcional = pCriterioOpcional
        ' The caller's sort text is passed through unchanged, so it must be a clause the window
        ' can use as it does the fixed values elsewhere.
        pesquisa.p5OrdemListagem = pOrdemListagem
        pesquisa.p6Colunas = p6Fornecedor
        pesquisa.p7ColunasLista = p7Fornecedor
        pesquisa.p8ColunasFiltro = p8Fornecedor
        pesquisa.p9RetornarResultado = True
        pesquisa.Show(pFormOrigem)

    End Sub

    ''' <summary>
    ''' Contact search over fornecedor_contato in the same database as PesquisarFornecedor, always
    ''' sorted by id.
    ''' </summary>
    Public Sub PesquisarContato(ByRef pFormOrigem As Form, pMetodoOrigem As String, pBdAlmox As String,
                             Optional pCriterioOpcional As String = "")

        Dim pesquisa As New frmPesquisaSimples
        pesquisa.p1FormOrigem = pFormOrigem
        pesquisa.p2MetodoOrigem = pMetodoOrigem
        pesquisa.p3Tabela = pBdAlmox & ".fornecedor_contato"
        pesquisa.p4CriterioOpcional = pCriterioOpcional
        pesquisa.p5OrdemListagem = "id"
        pesquisa.p6Colunas = p6Contato
        pesquisa.p7ColunasLista = p7Contato
        pesquisa.p8ColunasFiltro = p8Contato
        pesquisa.p9RetornarResultado = True
        pesquisa.Show(pFormOrigem)

    End Sub

    ''' <summary>
    ''' Takes the form ByVal, unlike the routines above. For a reference type this changes nothing
    ''' visible to the caller, since none of these routines reassign the parameter.
    ''' </summary>
    Public Sub PesquisaImob(ByVal pFormOrigem As Form, pMetodoOrigem As String, Optional pCriterioOpcional As String = "")
        Dim pesquisa As New frmPesquisaSimples
        pesquisa.p1FormOrigem = pFormOrigem
        pesquisa.p2MetodoOrigem = pMetodoOrigem
        ' The database name comes from the configuration key bd.integracao.imob. Both the database
        ' and table names are wrapped in backticks, so the setting can contain characters that
        ' would otherwise break an unquoted MySQL identifier.
        pesquisa.p3Tabela = "`" & Modulos.classPrincipal.GetConfig("bd.integracao.imob", Nothing, "", "") & "`.`imob`"
        pesquisa.p4CriterioOpcional = pCriterioOpcional
        ' The sort column is backtick-quoted to match the quoted table name; the quoting does not
        ' change the order.
        pesquisa.p5OrdemListagem = "`id`"
        pesquisa.p6Colunas = p6Imob
        pesquisa.p7ColunasLista = p7Imob
        pesquisa.p8ColunasFiltro = p8Imob
        pesquisa.p9RetornarResultado = True
        pesquisa.Show(pFormOrigem)
    End Sub

    ''' <summary>
    ''' Fuel requisition search, taking the form ByVal like PesquisaImob.
    ''' </summary>
    Public Sub PesquisaRequisicaoComb(ByVal pFormOrigem As Form, pMetodoOrigem As String, Optional pCriterioOpcional As String = "")
        Dim pesquisa As New frmPesquisaSimples
        pesquisa.p1FormOrigem = pFormOrigem
        pesquisa.p2MetodoOrigem = pMetodoOrigem
        ' The table name carries no database prefix, so requisicao is read from the connection's
        ' current database.
        pesquisa.p3Tabela = "`requisicao`"
        pesquisa.p4CriterioOpcional = pCriterioOpcional
        pesquisa.p5OrdemListagem = "`id`"
        pesquisa.p6Colunas = p6OrdemRequisicaoComb
        pesquisa.p7ColunasLista = p7OrdemRequisicaoComb
        pesquisa.p8ColunasFiltro = p8OrdemRequisicaoComb
        pesquisa.p9RetornarResultado = True
        pesquisa.Show(pFormOrigem)
    End Sub

End Module
