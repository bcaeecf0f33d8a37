Imports Apoio.UI
Imports Modulos

''' <summary>
''' The reports that several forms print: the vehicle movements, the month's cost statements and the
''' man-hour and R$/km calculations. Each is shown like the other reports (frmAguarde, the .rpt
''' layout, the header subreport, frmRelatorio). pLote marks the batch run of frmRelatoriosGerenciais,
''' which goes on to its next report without stopping at an empty one.
''' </summary>
Module modImpressao

    ''' <summary>
    ''' The trips of one movement (pTipo 0, pIdMovto) or of a period (pTipo 1: not cancelled, of one
    ''' order/sub-order when given), one row per order of each trip, with its staff and km run.
    ''' </summary>
    Public Sub ImprimirMovimentoVeiculos(ByVal pForm As Form, ByVal pTipo As Integer, ByVal pIdMovto As Integer, ByVal pDataIni As Date, ByVal pDataFim As Date, ByVal pOrdem As String, ByVal pSubOrdem As String)
        Dim sSQL As String = "SELECT `m`.`id`, `m`.`data`, `m`.`id_veiculo`, `m`.`descricao_veiculo`, `m`.`placa`, `m`.`indicativo`, `m`.`descricao_motivo_saida`, " &
            "`m`.`hora_saida`, `m`.`hora_chegada`, `m`.`km_saida`, `m`.`km_chegada`, `m`.`km_chegada` - `m`.`km_saida` AS `km_rodado`, " &
            "`o`.`tipo`, `o`.`ordem`, `o`.`subordem`, `o`.`descricao` AS `descricao_ordem`, `m`.`descricao`, " &
            "(SELECT GROUP_CONCAT(`d`.`nome_colaborador` SEPARATOR ', ') FROM `movto_veiculo_det` `d` WHERE `d`.`id_movto_veiculo` = `m`.`id`) AS `colaboradores` " &
            "FROM `movto_veiculo` `m` LEFT JOIN `movto_veiculo_ordem` `o` ON (`o`.`id_movto_veiculo` = `m`.`id`) "
        Dim sSubTitulo As String
        If pTipo = 0 Then
            sSQL &= "WHERE `m`.`id` = @p0 "
            sSubTitulo = "Movimentação nº " & Format(pIdMovto, "00000")
        Else
            sSQL &= "WHERE `m`.`data` BETWEEN @p1 AND @p2 AND `m`.`data_cancelamento` IS NULL AND (@p3 = '' OR `o`.`ordem` = @p3) AND (@p4 = '' OR `o`.`subordem` = @p4) "
            sSubTitulo = "Período de " & Format(pDataIni, "dd/MM/yyyy") & " a " & Format(pDataFim, "dd/MM/yyyy") & SubTituloOrdem(pOrdem, pSubOrdem)
        End If
        sSQL &= "ORDER BY `m`.`data`, `m`.`id`, `o`.`id`"

        Imprimir(pForm, sSQL, {pIdMovto, pDataIni.Date, pDataFim.Date, pOrdem, pSubOrdem}, "repEspelhoMovtVeic.rpt", "Espelho de Movimentação de Veículos", sSubTitulo, False)
    End Sub

    ''' <summary>
    ''' The month's costs per order: the man-hours of the monthly closing (mensal_colaborador) and,
    ''' with pTransporte, the transport costs of ImprimirDemonstrativoCustosTransporte; pSomenteCapex
    ''' keeps the ODI/ODD orders, pPorTipoOrdem lists them by order type first.
    ''' </summary>
    Public Sub ImprimirDemonstrativoCustos(ByVal pForm As Form, ByVal pMesAno As Date, ByVal pPorTipoOrdem As Boolean, ByVal pOrdem As String, ByVal pSubOrdem As String, ByVal pSomenteCapex As Boolean, ByVal pTransporte As Boolean, ByVal pLote As Boolean)
        Dim sSQL As String = "SELECT `tipo_ordem`, `ordem`, `subordem`, `descricao_ordem`, SUM(`homem_hora`) AS `valor_homem_hora`, SUM(`transporte`) AS `valor_transporte`, " &
            "SUM(`homem_hora` + `transporte`) AS `valor_total` FROM (" &
            "SELECT `tipo_ordem`, `ordem`, `subordem`, `descricao_ordem`, `valor_total` AS `homem_hora`, 0 AS `transporte` FROM `mensal_colaborador` WHERE `ano_mes` = @p0 "
        If pTransporte Then sSQL &= "UNION ALL SELECT `tipo_ordem`, `ordem`, `subordem`, `descricao_ordem`, 0, `valor_total` FROM (" & ConsultaTransporte() & ") `t` "
        sSQL &= ") `c` WHERE (@p3 = '' OR `ordem` = @p3) AND (@p4 = '' OR `subordem` = @p4) "
        If pSomenteCapex Then sSQL &= "AND `tipo_ordem` IN ('ODI', 'ODD') "
        sSQL &= "GROUP BY `tipo_ordem`, `ordem`, `subordem`, `descricao_ordem` ORDER BY " & If(pPorTipoOrdem, "`tipo_ordem`, ", "") & "`ordem`, `subordem`"

        Imprimir(pForm, sSQL, ValoresMes(pMesAno, pOrdem, pSubOrdem), "repDemonstrativoCustos.rpt", "Demonstrativo de Custos", "Mês/Ano: " & Format(pMesAno, "MM/yyyy") & SubTituloOrdem(pOrdem, pSubOrdem), pLote)
    End Sub

    ''' <summary>The month's transport cost per order and vehicle: the km run on the order times the vehicle's R$/km of the month.</summary>
    Public Sub ImprimirDemonstrativoCustosTransporte(ByVal pForm As Form, ByVal pMesAno As Date, ByVal pOrdem As String, ByVal pSubOrdem As String, ByVal pLote As Boolean)
        Dim sSQL As String = "SELECT * FROM (" & ConsultaTransporte() & ") `t` WHERE (@p3 = '' OR `ordem` = @p3) AND (@p4 = '' OR `subordem` = @p4) ORDER BY `ordem`, `subordem`, `id_veiculo`"

        Imprimir(pForm, sSQL, ValoresMes(pMesAno, pOrdem, pSubOrdem), "repDemonstrativoCustosTransporte.rpt", "Demonstrativo de Custos de Transporte", "Mês/Ano: " & Format(pMesAno, "MM/yyyy") & SubTituloOrdem(pOrdem, pSubOrdem), pLote)
    End Sub

    ''' <summary>
    ''' Each collaborator's hours on each order with the month's cost per hour, as the monthly closing
    ''' left them: of one month (pAnoMes yyyyMM, or all with ""), of one order (pCodigoOrdem, its id)
    ''' or all; pOrdemImpressao 1 lists them by order type first, 0 consolidated.
    ''' </summary>
    Public Sub ImprimirMemoriaCalculoHomemHora(ByVal pForm As Form, ByVal pCodigoOrdem As String, ByVal pSubOrdem As String, ByVal pLote As Boolean, ByVal pAnoMes As String, ByVal pOrdemImpressao As String, ByVal pBarra As ProgressBar)
        Dim sSQL As String = "SELECT `ano_mes`, `tipo_ordem`, `id_ordem`, `ordem`, `subordem`, `descricao_ordem`, `id_colaborador`, `nome_colaborador`, `quantidade_horas`, `custo_hora`, `valor_total` " &
            "FROM `mensal_colaborador` WHERE (@p0 = '' OR `ano_mes` = @p0) AND (@p1 = 0 OR `id_ordem` = @p1) " &
            "ORDER BY " & If(pOrdemImpressao = "1", "`tipo_ordem`, ", "") & "`ano_mes`, `ordem`, `subordem`, `nome_colaborador`"
        Dim sSubTitulo As String = If(pAnoMes = "", "Todos os meses", "Mês/Ano: " & Strings.Right(pAnoMes, 2) & "/" & Strings.Left(pAnoMes, 4))
        If pCodigoOrdem <> "" Then sSubTitulo &= " - Ordem: " & pCodigoOrdem & " / " & pSubOrdem

        If pBarra IsNot Nothing Then pBarra.Value = 0
        Imprimir(pForm, sSQL, {pAnoMes, CInt(Val(pCodigoOrdem))}, "repMemoriaCalculoHH.rpt", "Memória de Cálculo - Homem/Hora", sSubTitulo, pLote)
        If pBarra IsNot Nothing Then pBarra.Value = pBarra.Maximum
    End Sub

    ''' <summary>Each vehicle's km run, fuel and other costs in the period and its R$/km; of one vehicle when pCodigoVeiculo is given.</summary>
    Public Sub ImprimirMemoriaCalculoVeiculos(ByVal pForm As Form, ByVal pDataIni As Date, ByVal pDataFim As Date, ByVal pCodigoVeiculo As String, ByVal pDescricaoVeiculo As String, ByVal pPlaca As String, ByVal pLote As Boolean)
        Dim sSQL As String = ConsultaValorKm() & " WHERE (`t`.`km_rodado` > 0 OR `t`.`custo_combustivel` + `t`.`custo_outros` > 0) AND (@p3 = 0 OR `t`.`id_veiculo` = @p3) ORDER BY `t`.`id_veiculo`"
        Dim sSubTitulo As String = "Período de " & Format(pDataIni, "dd/MM/yyyy") & " a " & Format(pDataFim, "dd/MM/yyyy")
        If pCodigoVeiculo <> "" Then sSubTitulo &= " - Veículo: " & pDescricaoVeiculo & " (" & pPlaca & ")"

        Imprimir(pForm, sSQL, {"", pDataIni.Date, pDataFim.Date, CInt(Val(pCodigoVeiculo))}, "repMemoriaCalculoVeiculos.rpt", "Memória de Cálculo - Veículos (R$/Km)", sSubTitulo, pLote)
    End Sub

    ''' <summary>Each vehicle's km run (trips not cancelled), fuel and other costs from @p1 to @p2, and its R$/km.</summary>
    Friend Function ConsultaValorKm() As String
        Return "SELECT `t`.*, `t`.`custo_combustivel` + `t`.`custo_outros` AS `custo_total`, (`t`.`custo_combustivel` + `t`.`custo_outros`) / NULLIF(`t`.`km_rodado`, 0) AS `valor_km` " &
            "FROM (SELECT `v`.`id` AS `id_veiculo`, `v`.`descricao`, `v`.`placa`, `v`.`indicativo`, " &
            "(SELECT COALESCE(SUM(`m`.`km_chegada` - `m`.`km_saida`), 0) FROM `movto_veiculo` `m` WHERE `m`.`id_veiculo` = `v`.`id` AND `m`.`data` BETWEEN @p1 AND @p2 AND `m`.`data_cancelamento` IS NULL) AS `km_rodado`, " &
            "(SELECT COALESCE(SUM(`c`.`valor_total`), 0) FROM `custo_combustivel` `c` WHERE `c`.`id_veiculo` = `v`.`id` AND `c`.`data` BETWEEN @p1 AND @p2) AS `custo_combustivel`, " &
            "(SELECT COALESCE(SUM(`c`.`valor`), 0) FROM `custo_outros` `c` WHERE `c`.`id_veiculo` = `v`.`id` AND `c`.`data` BETWEEN @p1 AND @p2) AS `custo_outros` " &
            "FROM `veiculo` `v`) `t`"
    End Function

    ''' <summary>Per order and vehicle from @p1 to @p2: the km run (a trip's km split evenly over its orders) times the vehicle's R$/km.</summary>
    Private Function ConsultaTransporte() As String
        Return "SELECT `o`.`tipo` AS `tipo_ordem`, `o`.`ordem`, `o`.`subordem`, `o`.`descricao` AS `descricao_ordem`, `k`.`id_veiculo`, `k`.`descricao_veiculo`, `k`.`placa`, " &
            "SUM(`k`.`km` / `k`.`ordens`) AS `km_rodado`, `r`.`valor_km`, COALESCE(SUM(`k`.`km` / `k`.`ordens`) * `r`.`valor_km`, 0) AS `valor_total` " &
            "FROM (SELECT `m`.`id`, `m`.`id_veiculo`, `m`.`descricao_veiculo`, `m`.`placa`, `m`.`km_chegada` - `m`.`km_saida` AS `km`, " &
            "(SELECT COUNT(*) FROM `movto_veiculo_ordem` `x` WHERE `x`.`id_movto_veiculo` = `m`.`id`) AS `ordens` " &
            "FROM `movto_veiculo` `m` WHERE `m`.`data` BETWEEN @p1 AND @p2 AND `m`.`data_cancelamento` IS NULL) `k` " &
            "INNER JOIN `movto_veiculo_ordem` `o` ON (`o`.`id_movto_veiculo` = `k`.`id`) INNER JOIN (" & ConsultaValorKm() & ") `r` ON (`r`.`id_veiculo` = `k`.`id_veiculo`) " &
            "GROUP BY `o`.`tipo`, `o`.`ordem`, `o`.`subordem`, `o`.`descricao`, `k`.`id_veiculo`, `k`.`descricao_veiculo`, `k`.`placa`, `r`.`valor_km`"
    End Function

    ''' <summary>@p0 the month as yyyyMM, @p1 and @p2 its first and last day, @p3 and @p4 the order and sub-order.</summary>
    Private Function ValoresMes(ByVal pMesAno As Date, ByVal pOrdem As String, ByVal pSubOrdem As String) As Object()
        Return {CInt(Format(pMesAno, "yyyyMM")), DateSerial(pMesAno.Year, pMesAno.Month, 1), DateSerial(pMesAno.Year, pMesAno.Month + 1, 0), pOrdem, pSubOrdem}
    End Function

    Private Function SubTituloOrdem(ByVal pOrdem As String, ByVal pSubOrdem As String) As String
        Return If(pOrdem = "", "", " - Ordem: " & pOrdem & " / " & pSubOrdem)
    End Function

    ''' <summary>Runs the query and shows its rows in frmRelatorio, as frmRelVeiculo does.</summary>
    Public Sub Imprimir(ByVal pForm As Form, ByVal sSQL As String, ByVal valores As Object(), ByVal sArquivo As String, ByVal sTitulo As String, ByVal sSubTitulo As String, ByVal pLote As Boolean)
        Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim rs As New ADODB.Recordset
        Dim frmAg As New frmAguarde

        ' Every exit below re-enables the form and closes the wait window.
        pForm.Enabled = False
        frmAg.Show(pForm)

        If classMySQL.Consultar(sSQL, rs, valores) Then
            If rs.RecordCount > 0 Then
                Try
                    rpt.Load(My.Application.Info.DirectoryPath & "\Rpt\" & sArquivo)
                Catch ex As Exception
                    MsgBox("Não foi possível localizar o arquivo `\Rpt\" & sArquivo & "`!", MsgBoxStyle.Critical)
                    pForm.Enabled = True
                    frmAg.Close()
                    Exit Sub
                End Try

                rpt.SetDataSource(rs)
                rpt.Subreports(0).SetDataSource(classPrincipal.GetCabecalhoRelatorio(sTitulo, sSubTitulo, ""))

                Dim frmRel As New frmRelatorio
                frmRel.Text = sTitulo
                frmRel.cryRpt = rpt
                frmRel.Show(pForm)
            ElseIf Not pLote Then
                MsgBox("Sem registros para imprimir!", MsgBoxStyle.Exclamation)
            End If
        Else
            MsgBox("Ocorreu um erro ao exibir o relatório!", MsgBoxStyle.Critical)
        End If

        pForm.Enabled = True
        frmAg.Close()
    End Sub

End Module
