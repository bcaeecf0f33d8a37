Imports Veiculos

''' <summary>
''' The other reports of the Relatórios menu, each printed from its form over
''' two seeded rows of its subject in November 2026, and over an empty period.
''' </summary>
Public Class RelatoriosMenuTests
    Implements IClassFixture(Of Banco)

    ''' <summary>
    ''' Nov1 to Nov30 spans every seeded movement and cost, while Jan1 to Jan1 is a one-day period
    ''' before any seeded date and serves as the empty case.
    ''' </summary>
    Private Shared ReadOnly Nov1 As New Date(2026, 11, 1), Nov30 As New Date(2026, 11, 30), Jan1 As New Date(2025, 1, 1)

    Public Sub New(banco As Banco)
        ' xUnit builds the class again for each test, so the rows are inserted only while veiculo
        ' is still empty, and a second run doesn't meet duplicate ids.
        If CLng(Banco.Valor("SELECT COUNT(*) FROM veiculo")) > 0 Then Exit Sub
        ' The statements run in order, so veiculo, colaborador and movto_veiculo exist before the
        ' rows that point at their ids.
        For Each comando In {
            "INSERT INTO veiculo (id, descricao, placa, indicativo) VALUES (1, 'MUNCK', 'AAA1111', 'V1'), (2, 'PICAPE', 'BBB2222', 'V2')",
            "INSERT INTO colaborador (id, nome, data_validade) VALUES (1, 'ANA', CURRENT_DATE + INTERVAL 5 DAY), (2, 'BRUNO', CURRENT_DATE + INTERVAL 20 DAY), (3, 'CAIO', CURRENT_DATE + INTERVAL 90 DAY)",
            "INSERT INTO colaborador_salario (id_colaborador, ano_mes, custo_hora, salario_vantagens) VALUES (1, 202611, 10, 1000), (2, 202611, 25, 2000)",
            "INSERT INTO movto_veiculo (id, data, id_veiculo, descricao_veiculo, indicativo, placa, km_saida, km_chegada, munck_inicio, munck_fim, id_motivo_saida, descricao_motivo_saida, descricao) VALUES " &
            "(1, '2026-11-10', 1, 'MUNCK', 'V1', 'AAA1111', 1000, 1100, '2026-11-10 09:00', '2026-11-10 10:30', 1, 'SERVICO', 'TROCA DE POSTE'), " &
            "(2, '2026-11-20', 2, 'PICAPE', 'V2', 'BBB2222', 500, 540, '2026-11-20 14:00', '2026-11-20 14:30', 2, 'ENTREGA', 'PODA')",
            "INSERT INTO movto_veiculo_ordem (id_movto_veiculo, id_ordem, ordem, subordem, descricao, tipo) VALUES (1, 11, 'O1', '01', 'REDE A', 'ODI'), (2, 12, 'O2', '01', 'REDE B', 'ODS')",
            "INSERT INTO movto_veiculo_os (id_movto_veiculo, id_os, protocolo, descricao) VALUES (1, 5, 111, 'OS A'), (2, 6, 222, 'OS B')",
            "INSERT INTO movto_colaborador (id_colaborador, nome_colaborador, data, id_ordem, ordem, subordem, descricao_ordem, quantidade_horas) VALUES (1, 'ANA', '2026-11-12', 11, 'O1', '01', 'REDE A', 3), (2, 'BRUNO', '2026-11-13', 12, 'O2', '01', 'REDE B', 2)",
            "INSERT INTO custo_combustivel (data, id_veiculo, km_rodado, quantidade, valor_total) VALUES ('2026-11-05', 1, 300, 30, 180), ('2026-11-06', 2, 200, 25, 150)",
            "INSERT INTO custo_outros (data, id_veiculo, valor) VALUES ('2026-11-07', 1, 120)",
            "INSERT INTO mensal_colaborador (ano_mes, tipo_ordem, id_ordem, ordem, subordem, descricao_ordem, id_colaborador, nome_colaborador, quantidade_horas, custo_hora, valor_total) VALUES " &
            "(202611, 'ODI', 11, 'O1', '01', 'REDE A', 1, 'ANA', 4, 10, 40), (202611, 'ODS', 12, 'O2', '01', 'REDE B', 1, 'ANA', 2, 10, 20), (202611, 'ODD', 13, 'O3', '01', 'REDE C', 2, 'BRUNO', 4, 25, 100)"}
            Banco.Executar(comando)
        Next
    End Sub

    ''' <summary>Prints the period from the report's form, through the helper of RelatoriosTests.</summary>
    Private Shared Function Imprimir(Of T As {Form, New})(de As Date, ate As Date, ParamArray colunas() As String) As List(Of String)
        ' A new T is built on each call, so no state from an earlier print carries over; the
        ' lambda sets both date pickers, searched anywhere in the form's control tree, before the
        ' shared helper presses Imprimir.
        Return RelatoriosTests.Imprimir(New T, Sub(f)
                                                 CType(f.Controls.Find("dtpDataInicial", True)(0), DateTimePicker).Value = de
                                                 CType(f.Controls.Find("dtpDataFinal", True)(0), DateTimePicker).Value = ate
                                             End Sub, colunas)
    End Function

    ''' <summary>The rows over November, and the message over an empty period.</summary>
    Private Shared Sub Conferir(Of T As {Form, New})(esperado() As String, ParamArray colunas() As String)
        ' The November rows must match exactly and in the order the report's table holds them.
        Assert.Equal(esperado, Imprimir(Of T)(Nov1, Nov30, colunas))
        Assert.Empty(Imprimir(Of T)(Jan1, Jan1, colunas))
        ' Ui.Run clears Mensagens as it starts, so only the message of the empty print is left
        ' here.
        Assert.Equal({"Sem registros para imprimir!"}, Ui.Mensagens)
    End Sub

    <Fact>
    Public Sub CnhVencer()
        ' The validity dates are seeded relative to today: ANA in 5 days, BRUNO in 20 and CAIO in
        ' 90, so a window from today to today + 30 holds only the first two.
        Assert.Equal({"ANA", "BRUNO"}, Imprimir(Of frmRelCnhVencer)(Today, Today.AddDays(30), "nome"))
        Assert.Empty(Imprimir(Of frmRelCnhVencer)(Jan1, Jan1, "nome"))
        Assert.Equal({"Sem registros para imprimir!"}, Ui.Mensagens)
    End Sub

    <Fact>
    Public Sub DescricaoObra()
        Conferir(Of frmRelDescricaoObra)({"O1 TROCA DE POSTE", "O2 PODA"}, "ordem", "descricao")
    End Sub

    <Fact>
    Public Sub VeiculosPorOS()
        Conferir(Of frmRelVeiculosPorOS)({"111 MUNCK", "222 PICAPE"}, "protocolo", "descricao_veiculo")
    End Sub

    <Fact>
    Public Sub CustoVeiculos()
        ' MUNCK has fuel 180 plus other costs 120 for a total of 300; PICAPE has fuel 150 and no
        ' other cost, shown as 0, for a total of 150.
        Conferir(Of frmRelCustoVeiculos)({"MUNCK 180 120 300", "PICAPE 150 0 150"}, "descricao", "custo_combustivel", "custo_outros", "custo_total")
    End Sub

    <Fact>
    Public Sub MediaVeiculos()
        ' The km come from movto_veiculo, 1100 − 1000 = 100 and 540 − 500 = 40, not from
        ' custo_combustivel. MUNCK gives 100 / 30 l = 3.33 km/l and 300 / 100 = 3 per km; PICAPE
        ' gives 40 / 25 = 1.6 and 150 / 40 = 3.75.
        Conferir(Of frmRelatioMediaVeic)({"MUNCK 100 3.33 3", "PICAPE 40 1.6 3.75"}, "descricao", "km_rodado", "media_km_litro", "valor_km")
    End Sub

    <Fact>
    Public Sub CustoOrdem()
        ' O1 gives ANA's 3 h × 10 = 30, plus MUNCK's 300, for 330; O2 gives BRUNO's 2 h × 25 = 50,
        ' plus PICAPE's 150, for 200.
        Conferir(Of frmRelCustoOrdem)({"O1 30 300 330", "O2 50 150 200"}, "ordem", "valor_homem_hora", "valor_transporte", "valor_total")
    End Sub

    <Fact>
    Public Sub CustoColaborador()
        ' Hours come from movto_colaborador and rates from the 202611 salaries: 3 × 10 = 30 and 2
        ' × 25 = 50.
        Conferir(Of frmRelCustoColaborador)({"ANA 3 30", "BRUNO 2 50"}, "nome_colaborador", "horas", "valor_total")
    End Sub

    <Fact>
    Public Sub MotivoCustoTotal()
        ' The totals equal the vehicle costs of each trip's motive; SERVICO comes before ENTREGA
        ' here, the reverse of CustoMotivoSaida.
        Conferir(Of frmRelMotivoCustoTotal)({"SERVICO 300", "ENTREGA 150"}, "descricao_motivo_saida", "valor_total")
    End Sub

    <Fact>
    Public Sub CustoMotivoSaida()
        Conferir(Of frmRelCustoMotivoSaida)({"ENTREGA 150", "SERVICO 300"}, "descricao_motivo_saida", "valor_total")
    End Sub

    <Fact>
    Public Sub TotalHoras()
        Conferir(Of frmRelTotalHoras)({"O1 3", "O2 2"}, "ordem", "horas")
    End Sub

    <Fact>
    Public Sub TotalMunck()
        ' MUNCK runs its crane from 09:00 to 10:30, which is 1.5 h; PICAPE runs from 14:00 to
        ' 14:30, which is 0.5 h.
        Conferir(Of frmRelTotalMunck)({"MUNCK 1.5", "PICAPE 0.5"}, "descricao_veiculo", "horas_munck")
    End Sub

    <Fact>
    Public Sub ComposicaoHomemHoraMensal()
        Conferir(Of frmRelComposicaoHomemHoraMensal)({"ANA ODI 4 40", "ANA ODS 2 20", "BRUNO ODD 4 100"}, "nome_colaborador", "tipo_ordem", "quantidade_horas", "valor_total")
    End Sub

    <Fact>
    Public Sub DemonstrativoCustos()
        ' No period is set, and preparar only checks that the month combo already shows 11/2026.
        ' O1 is 40 man-hours plus 300 transport = 340, O2 is 20 + 150 = 170, and O3 has only its
        ' 100 man-hours.
        Assert.Equal({"O1 340", "O2 170", "O3 100"}, RelatoriosTests.Imprimir(New frmRelDemonstrativoCustos, Sub(f) Assert.Equal("11/2026", f.Controls.Find("cmbMesAno", True)(0).Text), "ordem", "valor_total"))
    End Sub
End Class
