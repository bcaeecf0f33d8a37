Imports System.Reflection

''' <summary>Vehicle movements: frmMovtoVeiculo and the forms around it.</summary>
Public Class MovtoVeiculoTests
    Implements IClassFixture(Of Banco)

    ''' <summary>
    ''' Name of the integration database that holds the order table, read from configuracoes and
    ''' used as a prefix in the queries below.
    ''' </summary>
    Private ReadOnly vida As String

    ''' <summary>
    ''' xUnit builds a new instance for each test, so these inserts run before every test; INSERT
    ''' IGNORE skips rows already present and keeps the ids fixed. Vehicle 1 is a munck truck at
    ''' 1000 km, vehicle 2 a pickup at 500 km; order 10 is ODI, and orders 12 and 14 are ODD.
    ''' </summary>
    Public Sub New()
        vida = Banco.Valor("SELECT valor FROM configuracoes WHERE nome = 'bd.integracao.vida'")
        Banco.Executar("INSERT IGNORE INTO veiculo (id, descricao, indicativo, placa, ativo, munck, km) VALUES (1, 'MUNCK', 'V01', 'AAA1111', 1, 1, 1000), (2, 'PICAPE', 'V02', 'BBB2222', 1, 0, 500)")
        Banco.Executar("INSERT IGNORE INTO motivo_saida (id, descricao, ativo) VALUES (1, 'SERVIÇO', 1)")
        Banco.Executar("INSERT IGNORE INTO colaborador (id, nome, ativo) VALUES (1, 'ANA', 1), (2, 'BRUNO', 1)")
        Banco.Executar("INSERT IGNORE INTO " & vida & ".cad_ordem (id_ordem, cod_ordem, sub_ordem, descricao, modelo_ordem) VALUES (10, 'O10', '01', 'REDE', 'ODI'), (12, 'O12', '02', 'POSTE', 'ODD'), (14, 'O14', '01', 'PODA', 'ODD')")
    End Sub


    ''' <summary>A trip of the given date, vehicle, times (hh:mm), km and order type, with its crew.</summary>
    Private Shared Sub Viagem(id As Integer, data As String, veiculo As Integer, saida As String, chegada As String, kmSaida As Integer, kmChegada As Integer,
                              tipo As String, Optional ordem As Integer = 12, Optional munck As String = Nothing, Optional cancelada As Boolean = False, Optional equipe As Integer() = Nothing)
        ' Parameters map as @p0 id, @p1 date, @p2 vehicle, @p3/@p4 departure/arrival time, @p5
        ' munck end, @p6/@p7 km, @p8 type, @p9 order, @p10 cancelled. Times are joined to the
        ' date, the munck start is the departure, and the order is stored only when a type is
        ' given.
        Banco.Executar("INSERT INTO movto_veiculo (id, data, id_veiculo, descricao_veiculo, hora_saida, hora_chegada, munck_inicio, munck_fim, km_saida, km_chegada, tipo, odd, id_ordem, data_cancelamento) " &
                       "VALUES (@p0, @p1, @p2, IF(@p2 = 1, 'MUNCK', 'PICAPE'), CONCAT(@p1, ' ', @p3), CONCAT(@p1, ' ', @p4), CONCAT(@p1, ' ', @p3), IF(@p5 IS NULL, NULL, CONCAT(@p1, ' ', @p5)), @p6, @p7, @p8, 0, IF(@p8 IS NULL, NULL, @p9), IF(@p10, NOW(), NULL))",
                       id, data, veiculo, saida, chegada, munck, kmSaida, kmChegada, tipo, ordem, cancelada)
        ' The link to an order is added only when a type is given, so a trip with no type counts
        ' as having no order.
        If tipo IsNot Nothing Then Banco.Executar("INSERT INTO movto_veiculo_ordem (id_movto_veiculo, id_ordem, tipo) VALUES (@p0, @p1, @p2)", id, ordem, tipo)
        ' A missing crew adds no members; each member's name is copied from colaborador by id.
        For Each colaborador In If(equipe, {})
            Banco.Executar("INSERT INTO movto_veiculo_det (id_movto_veiculo, id_colaborador, nome_colaborador) SELECT @p0, id, nome FROM colaborador WHERE id = @p1", id, colaborador)
        Next
    End Sub

    <Fact>
    Public Sub Viagem_SalvaComEquipeEOrdem_LocalizaEInutiliza()
        ' A second trip in the same month makes the search below return two rows, only one of them
        ' the trip saved here.
        Viagem(900, "2026-12-02", 2, "07:00", "08:00", 500, 510, Nothing)
        Dim linkcenter = Banco.Valor("SELECT valor FROM configuracoes WHERE nome = 'bd.integracao.linkcenter'")
        ' An occurrence with protocol 500 in the database named by bd.integracao.linkcenter.
        ' Attaching it makes the save write its protocol into the trip description and add a
        ' history row there.
        Banco.Executar("INSERT INTO " & linkcenter & ".os (id, id_sub, id_uc, id_consumidor, nome) VALUES (500, 1, 7, 8, 'FALTA DE ENERGIA')")
        Dim id As Integer = 0
        Ui.Run(Sub()
                   Dim localizar = Ui.Abrir(Of frmLocalizarMovtoVeiculo)()
                   Campo(localizar, "btNovo").PerformClick()
                   Dim f = Application.OpenForms.OfType(Of frmMovtoVeiculo)().Last()
                   f.LocalizarVeiculoID(1)
                   Campo(f, "Dtp_Data_Saida").Value = New Date(2026, 12, 5)
                   Campo(f, "Dtp_Data_Chegada").Value = New Date(2026, 12, 5)
                   Campo(f, "Txt_Hora_Saida").Text = "08:00"
                   Campo(f, "Txt_Hora_Chegada").Text = "12:30"
                   Campo(f, "Txt_Km_Saida").Text = "1000"
                   ' Going from 1000 to 1120 km gives the 120 km run that the report checks later.
                   Campo(f, "Txt_Km_Chegada").Text = "1120"
                   ' Index 0 is the only active exit reason the constructor seeds.
                   Campo(f, "Cmb_Motivo_Saida").SelectedIndex = 0
                   ' The first save assigns the code shown in Txt_Codigo_Principal; the order,
                   ' crew and occurrence are added afterwards and stored by the second save.
                   Campo(f, "Tsp_Barra_Opcao_Tsb_Salvar").PerformClick()
                   id = CInt(Campo(f, "Txt_Codigo_Principal").Text)
                   f.LocalizarOrdem(10)
                   Campo(f, "Btn_Add_Ordem").PerformClick()
                   ' The crew buttons are on the complementary-information tab, which must be
                   ' selected first.
                   Campo(f, "Tcl_Dados").SelectedTab = Campo(f, "Tcl_Dados_Tpg_Info_Complementares")
                   For Each colaborador In {1, 2}
                       f.LocalizarColaborador(colaborador)
                       Campo(f, "Btn_Add_Colaborador").PerformClick()
                   Next
                   f.LocalizarOSLinkCenter(500, 1)
                   Campo(f, "Btn_Add_Os").PerformClick()
                   Campo(f, "Tsp_Barra_Opcao_Tsb_Salvar").PerformClick()
                   f.Close()
                   Campo(localizar, "dtpDataInicio").Value = New Date(2026, 12, 1)
                   Campo(localizar, "dtpDataFim").Value = New Date(2026, 12, 31)
                   Campo(localizar, "btPesquisar").PerformClick()
                   Dim lista As ListView = Campo(localizar, "lvMovimentos")
                   Assert.Equal(2, lista.Items.Count)
                   ' Val reads the leading digits of the zero-padded code, so it can be compared
                   ' with the numeric id.
                   lista.Items.Cast(Of ListViewItem)().Single(Function(i) Val(i.Text) = id).Selected = True
                   ' Opening leaves the trip's form open; the second Ui.Run finds that form and
                   ' checks what it loaded.
                   Campo(localizar, "btAbrir").PerformClick()
               End Sub)
        Assert.Contains("Registro salvo com sucesso.", Ui.Mensagens)
        Assert.Equal(1120.0, CDbl(Banco.Valor("SELECT km_chegada FROM movto_veiculo WHERE id = @p0", id)))
        Assert.Equal("SERVIÇO", Banco.Valor("SELECT descricao_motivo_saida FROM movto_veiculo WHERE id = @p0", id))
        ' Only the time of day is compared, since hora_chegada stores the date joined to the time.
        Assert.Equal("12:30", CDate(Banco.Valor("SELECT hora_chegada FROM movto_veiculo WHERE id = @p0", id)).ToString("HH:mm"))
        Assert.Contains("PROTOCOLO: 500 - FALTA DE ENERGIA", Banco.Valor("SELECT descricao FROM movto_veiculo WHERE id = @p0", id))
        ' The history row is keyed by occurrence and sub-occurrence, and its text carries the trip
        ' code padded to five digits (42 becomes "00042"). Its id_uc must be the occurrence's
        ' unit, 7.
        Assert.Equal(7, Banco.Valor("SELECT id_uc FROM " & linkcenter & ".os_historico WHERE id_atendimento = 500 AND id_sub = 1 AND historico = @p0", "MOVTO DE VEÍCULO " & Format(id, "00000") & " ALTERADA/ATUALIZADA"))
        Ui.Run(Sub()
                   Dim f = Application.OpenForms.OfType(Of frmMovtoVeiculo)().Last()
                   Assert.Equal(id, CInt(Campo(f, "Txt_Codigo_Principal").Text))
                   Assert.Equal("V01", Campo(f, "Txt_Indicativo").Text)
                   Assert.Equal({"ANA", "BRUNO"}, CType(Campo(f, "Lst_Colaboradores"), ListView).Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text))
                   Assert.Equal("O10", CType(Campo(f, "Lst_Ordem"), ListView).Items.Cast(Of ListViewItem)().Single().SubItems(1).Text)
                   Assert.Equal("ODI", Campo(f, "Txt_Tipo_Ordem_Cabec").Text)
                   Campo(f, "Tsp_Barra_Opcao_Tsb_Imprimir").PerformClick()
                   Dim relatorio = Application.OpenForms.OfType(Of Apoio.UI.frmRelatorio)().Single()
                   ' The report grid is bound to a DataTable with one row for this trip, holding
                   ' the crew names joined by commas and the km run, 1120 − 1000 = 120.
                   Dim linha = CType(relatorio.Controls.OfType(Of DataGridView)().First().DataSource, DataTable).Rows.Cast(Of DataRow)().Single()
                   Assert.Equal("ANA, BRUNO", linha("colaboradores"))
                   Assert.Equal(120.0, CDbl(linha("km_rodado")))
                   relatorio.Close()
                   ' Polls every 100 ms until the void dialog is visible, then types the reason
                   ' and confirms; the Inutilizar click below is what opens that dialog.
                   Dim dialogo As New Timer With {.Interval = 100, .Enabled = True}
                   AddHandler dialogo.Tick, Sub()
                                                Dim d = Application.OpenForms.OfType(Of frmInutilizacao)().FirstOrDefault()
                                                If d IsNot Nothing AndAlso d.Visible Then
                                                    dialogo.Stop()
                                                    Campo(d, "txtMotivo").Text = "Lançada em duplicidade"
                                                    Campo(d, "btConfirmar").PerformClick()
                                                End If
                                            End Sub
                   ' The queued Yes answers the confirmation asked before voiding.
                   Ui.Respostas.Enqueue(DialogResult.Yes)
                   Campo(f, "Tsp_Barra_Opcao_Tsb_Inutilizar").PerformClick()
                   ' Reloading the trip shows its new status and the history rows written by each
                   ' step.
                   f.Localizar(id)
                   Assert.Equal("Inutilizado", Campo(f, "Sts_Barra_Situacao_Tssl_Status").Text)
                   ' History texts are sorted ordinally, so the check does not depend on the order
                   ' in which the rows are listed.
                   Assert.Equal({"ALTERAÇÃO/ATUALIZAÇÃO", "INCLUSÃO", "INCLUSÃO DE COLABORADOR (ANA)", "INCLUSÃO DE COLABORADOR (BRUNO)", "INCLUSÃO DE ODI (ORDEM: O10 / SUB-ORDEM: 01)", "INUTILIZADO/CANCELADO"},
                                CType(Campo(f, "Lst_Historico"), ListView).Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text).OrderBy(Function(t) t, StringComparer.Ordinal))
                   f.Close()
               End Sub)
        ' Voiding stamps data_cancelamento on the trip.
        Assert.NotNull(Banco.Valor("SELECT data_cancelamento FROM movto_veiculo WHERE id = @p0", id))

        ' Clearing the vehicle clears only its fields; an order is removed from the trip shown,
        ' whatever was typed in the code box.
        Viagem(950, "2026-12-03", 2, "07:00", "08:00", 510, 520, "ODI", 10)
        Viagem(951, "2026-12-04", 2, "07:00", "08:00", 520, 530, "ODI", 10)
        Ui.Run(Sub()
                   Dim f = Ui.Abrir(Of frmMovtoVeiculo)()
                   f.Localizar(951)
                   ' Clearing the vehicle empties its fields but keeps the trip code and its order
                   ' list.
                   Campo(f, "Btn_Limpa_Veiculo").PerformClick()
                   Assert.Equal("", Campo(f, "Txt_Placa").Text)
                   Assert.Equal("00951", Campo(f, "Txt_Codigo_Principal").Text)
                   Assert.Equal(1, Campo(f, "Lst_Ordem").Items.Count)
                   ' Typing another trip's code does not change which trip the delete acts on.
                   Campo(f, "Txt_Codigo").Text = "950"
                   Campo(f, "Lst_Ordem").Items(0).Selected = True
                   Campo(f, "Btn_Del_Ordem").PerformClick()
                   f.Close()
               End Sub)
        ' The order was removed from trip 951, the one loaded, while trip 950 keeps its own.
        Assert.Equal(0L, CLng(Banco.Valor("SELECT COUNT(*) FROM movto_veiculo_ordem WHERE id_movto_veiculo = 951")))
        Assert.Equal(1L, CLng(Banco.Valor("SELECT COUNT(*) FROM movto_veiculo_ordem WHERE id_movto_veiculo = 950")))
    End Sub

    <Fact>
    Public Sub Viagem_RecusaChegadaAntesDaSaidaEOrdemComACOCEmitido()
        ' Order 16 already has its ACOC issued, so picking it must be refused.
        Banco.Executar("INSERT IGNORE INTO " & vida & ".cad_ordem (id_ordem, cod_ordem, sub_ordem, modelo_ordem, acoc_dt_emissao) VALUES (16, 'O16', '01', 'ODI', '2026-10-15')")
        Ui.Run(Sub()
                   Dim f = Ui.Abrir(Of frmMovtoVeiculo)()
                   f.LocalizarVeiculoID(2)
                   Campo(f, "Dtp_Data_Saida").Value = New Date(2026, 12, 5)
                   Campo(f, "Dtp_Data_Chegada").Value = New Date(2026, 12, 5)
                   Campo(f, "Txt_Hora_Saida").Text = "10:00"
                   Campo(f, "Txt_Hora_Chegada").Text = "09:00"
                   Campo(f, "Cmb_Motivo_Saida").SelectedIndex = 0
                   ' An arrival before the departure on the same day is refused and nothing is
                   ' saved, so the code box stays empty.
                   Campo(f, "Tsp_Barra_Opcao_Tsb_Salvar").PerformClick()
                   Assert.Equal("", Campo(f, "Txt_Codigo_Principal").Text)
                   ' Good times on dates of the closed month 11/2026.
                   Campo(f, "Dtp_Data_Saida").Value = New Date(2026, 11, 20)
                   Campo(f, "Dtp_Data_Chegada").Value = New Date(2026, 11, 20)
                   Campo(f, "Txt_Hora_Chegada").Text = "11:00"
                   ' The times are valid now, but the closed month refuses the save.
                   Campo(f, "Tsp_Barra_Opcao_Tsb_Salvar").PerformClick()
                   Assert.Equal("", Campo(f, "Txt_Codigo_Principal").Text)
                   ' Picking the order whose ACOC was issued leaves the order code box empty.
                   f.LocalizarOrdem(16)
                   Assert.Equal("", Campo(f, "Txt_Codigo_Ordem").Text)
                   f.Close()
               End Sub)
        Assert.Contains("A hora de chegada não pode ser anterior a hora de saída!", Ui.Mensagens)
        Assert.Contains("A data de saída do veículo pertence ao mês 11/2026, o qual está fechado!", Ui.Mensagens)
        Assert.Contains("Esta ordem não pode ser utilizada pois o ACOC já foi emitido!", Ui.Mensagens)
        ' No trip was stored on the closed-month date.
        Assert.Null(Banco.Valor("SELECT id FROM movto_veiculo WHERE data = '2026-11-20'"))
    End Sub

    <Fact>
    Public Sub ConsultaMovimentacao_ListaKmHorasETotaisDoPeriodo()
        ' Trip 101 is vehicle 1 going from 2000 to 2150 km (150 km) between 08:00 and 10:00 with
        ' two crew, with the munck running 08:00 to 09:30 (1.5 h). It is ODI on the default order
        ' 12, and the next insert adds order 10 as well.
        Viagem(101, "2026-11-03", 1, "08:00", "10:00", 2000, 2150, "ODI", munck:="09:30", equipe:={1, 2})
        Banco.Executar("INSERT INTO movto_veiculo_ordem (id_movto_veiculo, id_ordem, tipo) VALUES (101, 10, 'ODI')")
        ' Trip 102 is vehicle 2 going from 500 to 540 km (40 km) over 1.5 hours, with one crew
        ' member and no order.
        Viagem(102, "2026-11-04", 2, "13:00", "14:30", 500, 540, Nothing, equipe:={1})
        ' Trip 103 is cancelled and must be left out of every total.
        Viagem(103, "2026-11-05", 1, "08:00", "09:00", 2150, 2250, "ODD", cancelada:=True, equipe:={2})
        Ui.Run(Sub()
                   Dim f = Ui.Abrir(Of frmConsultaMovimentacao)()
                   Campo(f, "dtpDataInicio").Value = New Date(2026, 11, 1)
                   Campo(f, "dtpDataFim").Value = New Date(2026, 11, 30)
                   Campo(f, "btListar").PerformClick()
                   ' Column 4 holds the order code, "00000" for a trip without one; trip 101's two
                   ' orders give it two rows.
                   Assert.Equal({"00000", "00010", "00012"}, CType(Campo(f, "lvVeiculos"), ListView).Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(4).Text).OrderBy(Function(t) t))
                   ' Total km is 150 + 40 = 190; the cancelled trip 103 adds nothing.
                   Assert.Equal(Format(190, "#,##0.00"), Campo(f, "txtTotalKm").Text)
                   Assert.Equal("00101", Campo(f, "lvVeiculosOdi").Items(0).Text)
                   Assert.Equal(Format(150, "#,##0.00"), Campo(f, "txtTotalKmOdi").Text)
                   Assert.Equal(Format(40, "#,##0.00"), Campo(f, "txtTotalKmSemOrdem").Text)
                   Assert.Equal(0, Campo(f, "lvVeiculosOdd").Items.Count)
                   ' Munck hours come only from trip 101: 09:30 − 08:00 = 1.5.
                   Assert.Equal(Format(1.5, "#,##0.00"), Campo(f, "txtTotalMunckHoraOdi").Text)
                   ' Man-hours are trip hours times crew size: 2 × 2 = 4 for trip 101 and 1.5 × 1
                   ' for trip 102, 5.5 in all, of which 4 are ODI.
                   Assert.Equal(Format(5.5, "#,##0.00"), Campo(f, "txtTotalHomemHora").Text)
                   Assert.Equal(Format(4, "#,##0.00"), Campo(f, "txtTotalHomemHoraOdi").Text)
                   ' The first collaborator's row from column 1 on: 2 ODI hours from trip 101, 0
                   ' and 0 in the next two columns, 1.5 hours without order from trip 102, and 3.5
                   ' in total.
                   Assert.Equal({"ANA", Format(2, "#,##0.00"), Format(0, "#,##0.00"), Format(0, "#,##0.00"), Format(1.5, "#,##0.00"), Format(3.5, "#,##0.00")},
                                CType(Campo(f, "lvColaboradores"), ListView).Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem)().Skip(1).Select(Function(i) i.Text))
                   ' Selecting vehicle 2's row narrows the detail lists to that vehicle: no ODI
                   ' trip, and its 40 km without order.
                   CType(Campo(f, "lvVeiculos"), ListView).Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = "00002").Selected = True
                   Assert.Equal(0, Campo(f, "lvVeiculosOdi").Items.Count)
                   Assert.Equal(Format(40, "#,##0.00"), Campo(f, "txtTotalKmSemOrdem").Text)
                   ' Filtering by order 10 keeps only trip 101. Its 150 km become 75, half,
                   ' because the trip carries two orders.
                   f.LocalizarOrdem(10)
                   Campo(f, "btListar").PerformClick()
                   Assert.Equal("00010", CType(Campo(f, "lvVeiculos"), ListView).Items.Cast(Of ListViewItem)().Single().SubItems(4).Text)
                   Assert.Equal(Format(75, "#,##0.00"), Campo(f, "txtTotalKm").Text)
                   Campo(f, "btLimparOrdem").PerformClick()
                   ' Index 2 picks a collaborator whose only counted trip is 101, so the man-hours
                   ' are that trip's 2 hours.
                   Campo(f, "cbColaborador").SelectedIndex = 2
                   Assert.Equal(Format(2, "#,##0.00"), Campo(f, "txtTotalHomemHora").Text)
                   ' A period with no trips empties both lists and zeroes the totals.
                   Campo(f, "dtpDataInicio").Value = New Date(2026, 10, 1)
                   Campo(f, "dtpDataFim").Value = New Date(2026, 10, 31)
                   Campo(f, "btListar").PerformClick()
                   Assert.Equal(0, Campo(f, "lvVeiculos").Items.Count)
                   Assert.Equal(0, Campo(f, "lvColaboradores").Items.Count)
                   Assert.Equal(Format(0, "#,##0.00"), Campo(f, "txtTotalKm").Text)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub PesquisaOrdem_ListaVeiculosEColaboradoresDaOrdem()
        ' Both trips carry order 14 as ODD, and the hour rows below tie each collaborator to that
        ' order too.
        Viagem(201, "2026-10-03", 1, "08:00", "09:00", 100, 130, "ODD", 14)
        Viagem(202, "2026-10-04", 2, "08:00", "09:00", 200, 210, "ODD", 14)
        Banco.Executar("INSERT INTO movto_colaborador (id_colaborador, nome_colaborador, data, id_ordem, descricao_evento, quantidade_horas) VALUES (1, 'ANA', '2026-10-03', 14, 'NORMAL', 3), (2, 'BRUNO', '2026-10-04', 14, 'EXTRA', 2)")
        Ui.Run(Sub()
                   Dim f = Ui.Abrir(Of frmPesquisaOrdem)()
                   f.LocalizarOrdem(14)
                   Assert.Equal("O14", Campo(f, "txtOrdem").Text)
                   ' Vehicle rows are listed by trip code, in id order.
                   Assert.Equal({"00201", "00202"}, CType(Campo(f, "lvVeiculos"), ListView).Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
                   Assert.Equal({"ANA", "BRUNO"}, CType(Campo(f, "lvColaboradores"), ListView).Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text))
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub AgendaVeiculo_AdicionaERemoveAgendamentos()
        Banco.Executar("INSERT INTO tipo_agenda (id, descricao) VALUES (1, 'REVISÃO'), (2, 'VIAGEM')")
        Ui.Run(Sub()
                   Dim f = Ui.Abrir(Of frmAgendaVeiculo)()
                   Campo(f, "dtpData").Value = New Date(2026, 12, 10)
                   ' Adding with no vehicle or type chosen gives exactly one message and adds
                   ' nothing.
                   Campo(f, "btAdicionar").PerformClick()
                   Assert.Single(Ui.Mensagens)
                   For n = 0 To 1
                       ' Index n picks the n-th vehicle and the n-th type, so the second entry is
                       ' vehicle 2 with type 2.
                       Campo(f, "cbVeiculo").SelectedIndex = n
                       Campo(f, "cbTipoAgenda").SelectedIndex = n
                       Campo(f, "txtDescricao").Text = "Agendamento " & n
                       Campo(f, "btAdicionar").PerformClick()
                   Next
                   Dim lista As ListView = Campo(f, "lvAgenda")
                   Assert.Equal({"REVISÃO", "VIAGEM"}, lista.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(3).Text))
                   lista.Items(0).Selected = True
                   ' The queued Yes confirms removal of the selected first entry.
                   Ui.Respostas.Enqueue(DialogResult.Yes)
                   Campo(f, "btRemover").PerformClick()
                   Assert.Equal("Agendamento 1", lista.Items.Cast(Of ListViewItem)().Single().SubItems(4).Text)
                   ' Changing the date reloads the list for that day, which has no entries.
                   Campo(f, "dtpData").Value = New Date(2026, 12, 11)
                   Assert.Equal(0, lista.Items.Count)
                   f.Close()
               End Sub)
        ' Only the second entry remains stored, with its vehicle and type.
        Assert.Equal(1L, CLng(Banco.Valor("SELECT COUNT(*) FROM agenda_veiculo WHERE data = '2026-12-10' AND id_veiculo = 2 AND id_tipo_agenda = 2")))
    End Sub

End Class
