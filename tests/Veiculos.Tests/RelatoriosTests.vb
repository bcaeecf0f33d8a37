Imports Veiculos

''' <summary>
''' The report forms and modImpressao, each printed from its form over
''' two seeded vehicles or staff members in November 2026 (a closed month), and over an empty period;
''' and a search window of modPesquisa handing its row back.
''' </summary>
Public Class RelatoriosTests
    Implements IClassFixture(Of Banco)

    ''' <summary>
    ''' Nov is the first day of the closed month that the month pickers are set to; Jan is a month
    ''' with no seeded rows.
    ''' </summary>
    Private Shared ReadOnly Nov As New Date(2026, 11, 1), Jan As New Date(2025, 1, 1)

    Public Sub New(banco As Banco)
        ' Only while veiculo is empty are the rows inserted, because the class is built again for
        ' each test.
        If CLng(Banco.Valor("SELECT COUNT(*) FROM veiculo")) > 0 Then Exit Sub
        For Each comando In {
            "INSERT INTO veiculo (id, descricao, placa) VALUES (1, 'MUNCK', 'AAA1111'), (2, 'PICAPE', 'BBB2222')",
            "INSERT INTO colaborador (id, id_empresa, nome) VALUES (1, 501, 'ANA'), (2, 502, 'BRUNO')",
            "INSERT INTO colaborador_salario (ano_mes, id_colaborador, salario_vantagens, ferias, um_terco, decimo_terceiro, inss, fgts, conv_medico, conv_odonto, seguro_vida, vale_alimentacao, custo_hora) VALUES " &
            "(202611, 1, 3000, 100, 0, 0, 0, 0, 0, 0, 0, 0, 20), (202611, 2, 2000, 0, 0, 0, 0, 0, 0, 0, 0, 50, 30)",
            "INSERT INTO movto_veiculo (id, data, id_veiculo, descricao_veiculo, placa, km_saida, km_chegada) VALUES (1, '2026-11-10', 1, 'MUNCK', 'AAA1111', 1000, 1100), (2, '2026-11-20', 2, 'PICAPE', 'BBB2222', 500, 540)",
            "INSERT INTO movto_veiculo_ordem (id_movto_veiculo, ordem, subordem, descricao, tipo) VALUES (1, 'O1', '01', 'REDE A', 'ODI'), (1, 'O2', '01', 'REDE B', 'ODS'), (2, 'O1', '01', 'REDE A', 'ODI')",
            "INSERT INTO movto_veiculo_det (id_movto_veiculo, id_colaborador, nome_colaborador) VALUES (1, 1, 'ANA'), (1, 2, 'BRUNO')",
            "INSERT INTO custo_combustivel (data, id_veiculo, valor_total) VALUES ('2026-11-05', 1, 300), ('2026-11-06', 2, 80)",
            "INSERT INTO custo_outros (data, id_veiculo, descricao_tipo_custo, valor) VALUES ('2026-11-07', 1, 'PNEU', 200), ('2026-11-08', 2, 'LAVAGEM', 40)",
            "INSERT INTO mensal_colaborador (ano_mes, id_colaborador, nome_colaborador, id_ordem, tipo_ordem, ordem, subordem, descricao_ordem, quantidade_horas, custo_hora, valor_total) VALUES " &
            "(202611, 1, 'ANA', 11, 'ODI', 'O1', '01', 'REDE A', 10, 20, 200), (202611, 2, 'BRUNO', 12, 'ODS', 'O2', '01', 'REDE B', 5, 30, 150)",
            "INSERT INTO mensal (ano_mes, tipo, modelo_ordem, valor_total) VALUES (202611, 'HOMEMHORA', 'ODI', 200), (202611, 'HOMEMHORA', 'ODS', 150)"}
            Banco.Executar(comando)
        Next
    End Sub


    ''' <summary>Shows the form, lets preparar fill it, presses Imprimir and returns the columns asked for of the rows that frmRelatorio shows.</summary>
    Friend Shared Function Imprimir(f As Form, preparar As Action(Of Form), ParamArray colunas() As String) As List(Of String)
        ' The rows are gathered on the UI thread, and the list is returned only after Run's Invoke
        ' has come back.
        Dim linhas As New List(Of String)
        Ui.Run(Sub()
                   ' A visible owner window is made first so that f opens as an owned window, the
                   ' way the main menu opens it.
                   Dim dono As New Form
                   dono.Show()
                   f.Show(dono)
                   preparar(f)
                   ' The click runs the print handler at once; any message box it shows runs a
                   ' nested loop that Ui's timer answers, and the frmRelatorio windows it opens
                   ' are read right after.
                   f.Controls.OfType(Of ToolStrip)().First().Items("btImprimir").PerformClick()
                   ' OpenForms is copied with ToList because closing each report inside the loop
                   ' changes the collection.
                   For Each r In Application.OpenForms.OfType(Of Apoio.UI.frmRelatorio)().ToList()
                       Assert.True(Screen.PrimaryScreen.Bounds.Contains(r.Bounds), "frmRelatorio fora da tela")
                       ' The DataTable bound to the grid is read, not the grid's cells, so the
                       ' column names asked for are the table's names.
                       For Each l As DataRow In CType(r.Controls.OfType(Of DataGridView)().First().DataSource, DataTable).Rows
                           ' Strings and DBNull are kept as text, with DBNull giving an empty
                           ' string; any other value goes through Double with "0.##" in invariant
                           ' culture, so 3.333 gives "3.33", 300.0 gives "300", and the decimal
                           ' point is a dot on any machine.
                           linhas.Add(String.Join(" ", colunas.Select(Function(c) If(TypeOf l(c) Is String OrElse IsDBNull(l(c)), l(c).ToString(), CDbl(l(c)).ToString("0.##", Globalization.CultureInfo.InvariantCulture)))))
                       Next
                       ' Every window is closed, the report windows before f and then its owner,
                       ' so the next test finds no leftover report in OpenForms.
                       r.Close()
                   Next
                   f.Close()
                   dono.Close()
               End Sub)
        Return linhas
    End Function

    Private Shared Sub Mes(f As Form, d As Date)
        ' Campo looks up a member of the form's class first and falls back to a search of the
        ' control tree.
        CType(Campo(f, "dtpMesAno"), DateTimePicker).Value = d
    End Sub

    Private Shared Sub SemRegistros(linhas As List(Of String))
        Assert.Empty(linhas)
        ' The one message must be the empty-report notice, since Run cleared the list when the
        ' print began.
        Assert.Equal({"Sem registros para imprimir!"}, Ui.Mensagens)
    End Sub

    <Fact>
    Public Sub Veiculos()
        ' Nothing is filled in, so the default order lists vehicles by ascending id; the next line
        ' checks that the descending option reverses it.
        Assert.Equal({"1 MUNCK", "2 PICAPE"}, Imprimir(New frmRelVeiculo, Sub(f) Return, "id", "descricao"))
        Assert.Equal({"2 PICAPE", "1 MUNCK"}, Imprimir(New frmRelVeiculo, Sub(f) CType(Campo(f, "rbOrdemDecrescente"), RadioButton).Checked = True, "id", "descricao"))
    End Sub

    <Fact>
    Public Sub CustosAnaliticosDoMes()
        Assert.Equal({"AAA1111 300", "BBB2222 80"}, Imprimir(New frmRelCustoCombustivelAnalitico, Sub(f) Mes(f, Nov), "placa", "valor_total"))
        Assert.Equal({"AAA1111 PNEU 200", "BBB2222 LAVAGEM 40"}, Imprimir(New frmRelOutrosCustosAnalitico, Sub(f) Mes(f, Nov), "placa", "descricao_tipo_custo", "valor"))
        SemRegistros(Imprimir(New frmRelOutrosCustosAnalitico, Sub(f) Mes(f, Jan), "placa"))
    End Sub

    <Fact>
    Public Sub SalariosDoMes()
        ' In the next assertion the ten cost columns add to 3000 + 100 = 3100 for ANA and 2000 +
        ' 50 = 2050 for BRUNO.
        Assert.Equal({"ANA 3000", "BRUNO 2000"}, Imprimir(New frmRelSalario, Sub(f) Mes(f, Nov), "nome", "salario_vantagens"))
        ' Espelho da planilha: pis holds the sum of the ten cost columns.
        Assert.Equal({"ANA 501 3100", "BRUNO 502 2050"}, Imprimir(New frmRelPlanilhaCalculoHH, Sub(f) Mes(f, Nov), "nome", "id_colaborador_pd", "pis"))
        SemRegistros(Imprimir(New frmRelSalario, Sub(f) Mes(f, Jan), "nome"))
    End Sub

    <Fact>
    Public Sub GraficoPizza()
        ' Salaries 5000, man-hours 350 of which ODI 200 and ODS 150.
        Assert.Equal({"CAPEX 200", "ODS 150", "Sem Movimentação 4650"}, Imprimir(New frmRelColabPizza, Sub(f) Mes(f, Nov), "tipo", "valor"))
        ' December 2026 is refused: no report window opens and only the closed-period message is
        ' shown.
        Assert.Empty(Imprimir(New frmRelColabPizza, Sub(f) Mes(f, New Date(2026, 12, 1)), "tipo"))
        Assert.Equal({"O período selecionado precisa estar encerrado!"}, Ui.Mensagens)
    End Sub

    <Fact>
    Public Sub GraficoBarra()
        ' The pie's allocation, from the bar form's own button.
        Assert.Equal({"CAPEX 200", "ODS 150", "Sem Movimentação 4650"}, Imprimir(New frmRelColabBarra, Sub(f) Mes(f, Nov), "tipo", "valor"))
        ' The bar form refuses the same open month in the same way as the pie.
        Assert.Empty(Imprimir(New frmRelColabBarra, Sub(f) Mes(f, New Date(2026, 12, 1)), "tipo"))
        Assert.Equal({"O período selecionado precisa estar encerrado!"}, Ui.Mensagens)
    End Sub

    <Fact>
    Public Sub EspelhoMovimentoVeiculos()
        ' txtData1 and txtData2 are date pickers despite their names; the period runs from Nov 1
        ' to Nov 1 + 29 = Nov 30, and the order goes into the text filter.
        Dim periodo = Sub(f As Form, ordem As String)
                          CType(Campo(f, "txtData1"), DateTimePicker).Value = Nov
                          CType(Campo(f, "txtData2"), DateTimePicker).Value = Nov.AddDays(29)
                          Campo(f, "txtOrdem").Text = ordem
                      End Sub
        ' O1 sits on trip 1 (MUNCK, 100 km, crew ANA and BRUNO) and on trip 2 (PICAPE, 40 km, no
        ' crew). Trim drops the trailing space that the empty colaboradores value leaves after the
        ' join.
        Assert.Equal({"1 O1 100 ANA, BRUNO", "2 O1 40"}, Imprimir(New frmRelEspelhoMovtVeic, Sub(f) periodo(f, "O1"), "id", "ordem", "km_rodado", "colaboradores").Select(Function(l) l.Trim()).ToList())
        SemRegistros(Imprimir(New frmRelEspelhoMovtVeic, Sub(f) periodo(f, "O9"), "id"))
    End Sub

    ''' <summary>
    ''' Trip 1's 100 km shared between O1 and O2 gives 50 km each, and 50 × 5 = 250; trip 2 keeps
    ''' its 40 km, and 40 × 3 = 120.
    ''' </summary>
    <Fact>
    Public Sub DemonstrativoTransporte()
        ' R$/km: MUNCK (300 + 200) / 100 km = 5; PICAPE (80 + 40) / 40 km = 3. Trip 1 is split over two orders.
        Assert.Equal({"O1 1 50 250", "O1 2 40 120", "O2 1 50 250"}, Imprimir(New frmRelDemonstrativoTranporte, Sub(f) Return, "ordem", "id_veiculo", "km_rodado", "valor_total"))
        SemRegistros(Imprimir(New frmRelDemonstrativoTranporte, Sub(f) Campo(f, "txtOrdem").Text = "O9", "ordem"))
    End Sub

    <Fact>
    Public Sub MemoriaCalculoHomemHora()
        Assert.Equal({"ANA O1 10 20 200", "BRUNO O2 5 30 150"}, Imprimir(New frmRelatorioMemoriaCalculoHH, Sub(f) CType(Campo(f, "cmbMesAno"), ComboBox).SelectedIndex = 1,
                                                                         "nome_colaborador", "ordem", "quantidade_horas", "custo_hora", "valor_total"))
        Assert.Empty(Imprimir(New frmRelatorioMemoriaCalculoHH, Sub(f) CType(Campo(f, "cmbMesAno"), ComboBox).SelectedIndex = 0, "ordem"))
        Assert.Equal({"Ao selecionar o mês/Ano ""TODOS"", deve-se informar a Ordem/Subordem."}, Ui.Mensagens)
        SemRegistros(Imprimir(New frmRelatorioMemoriaCalculoHH, Sub(f)
                                                                    CType(Campo(f, "cmbMesAno"), ComboBox).SelectedIndex = 0
                                                                    Campo(f, "txtCodigoOrdem").Text = "99"
                                                                End Sub, "ordem"))
    End Sub

    <Fact>
    Public Sub MemoriaCalculoVeiculosComPesquisa()
        Dim periodo = Sub(f As Form, d As Date)
                          ' The end is the last day of d's month: Nov 1 gives AddMonths(1) = Dec
                          ' 1, then AddDays(-1) = Nov 30.
                          CType(Campo(f, "dtpPeriodoFim"), DateTimePicker).Value = d.AddMonths(1).AddDays(-1)
                          CType(Campo(f, "dtpPeriodoInicio"), DateTimePicker).Value = d
                      End Sub
        ' Vehicle 1 has 300 fuel + 200 other = 500 over 100 km, which is 5 per km; vehicle 2 has
        ' 80 + 40 = 120 over 40 km, which is 3 per km.
        Assert.Equal({"1 100 500 5", "2 40 120 3"}, Imprimir(New frmRelatorioMemoriaCalculoVeiculos, Sub(f) periodo(f, Nov), "id_veiculo", "km_rodado", "custo_total", "valor_km"))
        ' The vehicle chosen in the search window of modPesquisa.PesquisarVeiculo comes back to LocalizarVeiculo.
        Assert.Equal({"2 3"}, Imprimir(New frmRelatorioMemoriaCalculoVeiculos, Sub(f)
                                                                                   periodo(f, Nov)
                                                                                   ' The click returns with the search window still
                                                                                   ' open, so the test drives that window directly;
                                                                                   ' Single demands exactly one such window.
                                                                                   CType(Campo(f, "btLocalizarVeiculo"), Button).PerformClick()
                                                                                   Dim p = Application.OpenForms.OfType(Of Apoio.UI.frmPesquisaSimples)().Single()
                                                                                   ' Focus must start in the search text box.
                                                                                   Assert.Same(p.Controls.OfType(Of TextBox)().First(), p.ActiveControl)
                                                                                   p.Controls.OfType(Of TextBox)().First().Text = "PICAPE"
                                                                                   ' Typing PICAPE filters the grid down to a single
                                                                                   ' row.
                                                                                   Assert.Equal(1, p.Controls.OfType(Of DataGridView)().First().Rows.Count)
                                                                                   p.Controls.OfType(Of Button)().First().PerformClick()
                                                                                   ' The chosen vehicle's id comes back padded to five
                                                                                   ' digits, and its plate is filled in as well; the
                                                                                   ' search window must be gone.
                                                                                   Assert.Equal("00002 BBB2222", Campo(f, "txtCodigoVeiculo").Text & " " & Campo(f, "txtPlacaVeiculo").Text)
                                                                                   Assert.Empty(Application.OpenForms.OfType(Of Apoio.UI.frmPesquisaSimples)())
                                                                               End Sub, "id_veiculo", "valor_km"))
        SemRegistros(Imprimir(New frmRelatorioMemoriaCalculoVeiculos, Sub(f) periodo(f, Jan), "id_veiculo"))
    End Sub

    <Fact>
    Public Sub RelatoriosGerenciaisEmLote()
        ' nenhum leaves every option as the form opens it, with all four reports checked.
        Dim nenhum = Sub(f As Form) Return
        ' The batch reads its month from configuracoes.ano_mes; Finally puts back 202612 even when
        ' an assertion fails, and the empty-month check below depends on that.
        Banco.Executar("UPDATE configuracoes SET valor = '202611' WHERE nome = 'ano_mes'")
        Try
            ' All four are checked: 2 + 3 + 2 + 2 rows.
            Assert.Equal(9, Imprimir(New frmRelatoriosGerenciais, nenhum).Count)
            Assert.Equal({"Concluído!"}, Ui.Mensagens)
            ' Demonstrativo de custos: O1 man-hours 200 + transport 250 + 120; O2 150 + 250.
            Assert.Equal({"O1 570", "O2 400"}, Imprimir(New frmRelatoriosGerenciais, Sub(f)
                                                                                        ' Unchecking the other three leaves only the cost
                                                                                        ' summary, whose rows are checked next.
                                                                                        For Each c In {"chkDemonstrativoCustosTransporte", "chkMemoriaCalculoHomemHora", "chkMemoriaCalculoRsKm"}
                                                                                            CType(Campo(f, c), CheckBox).Checked = False
                                                                                        Next
                                                                                    End Sub, "ordem", "valor_total"))
        Finally
            Banco.Executar("UPDATE configuracoes SET valor = '202612' WHERE nome = 'ano_mes'")
        End Try
        ' An empty month in the batch: no report and no stop, only the closing message.
        Assert.Empty(Imprimir(New frmRelatoriosGerenciais, nenhum))
        Assert.Equal({"Concluído!"}, Ui.Mensagens)
    End Sub
End Class
