''' <summary>
''' The query that the cost and hour reports share, each with its own grouping.
''' </summary>
Public Module modRelatorio
    ''' <summary>
    ''' The costs of the period (@p1 to @p2) summed over Grupo, of the rows where Filtro holds: the hours
    ''' that frmMovtoColaborador booked, at the collaborator's custo_hora of the month
    ''' (colaborador_salario), as the monthly closing values them; and the transport of the vehicle
    ''' movements, their km (split evenly over the trip's orders) at the vehicle's R$/km of the period
    ''' (modImpressao.ConsultaValorKm), with the trip's exit reason.
    ''' </summary>
    Public Function ConsultaCusto(ByVal Grupo As String, ByVal Filtro As String, ByVal Ordem As String) As String
        Return "SELECT " & Grupo & ", SUM(`c`.`horas`) AS `horas`, SUM(`c`.`homem_hora`) AS `valor_homem_hora`, SUM(`c`.`transporte`) AS `valor_transporte`, " &
            "SUM(`c`.`homem_hora` + `c`.`transporte`) AS `valor_total` FROM (" &
            "SELECT `m`.`id_ordem`, `m`.`ordem`, `m`.`subordem`, `m`.`descricao_ordem`, `m`.`id_colaborador`, `m`.`nome_colaborador`, NULL AS `id_motivo_saida`, NULL AS `descricao_motivo_saida`, " &
            "`m`.`quantidade_horas` AS `horas`, `m`.`quantidade_horas` * COALESCE(`s`.`custo_hora`, 0) AS `homem_hora`, 0 AS `transporte` " &
            "FROM `movto_colaborador` `m` LEFT JOIN `colaborador_salario` `s` ON (`s`.`id_colaborador` = `m`.`id_colaborador` AND `s`.`ano_mes` = DATE_FORMAT(`m`.`data`, '%Y%m')) " &
            "WHERE `m`.`data` BETWEEN @p1 AND @p2 " &
            "UNION ALL SELECT `o`.`id_ordem`, `o`.`ordem`, `o`.`subordem`, `o`.`descricao`, NULL, NULL, `m`.`id_motivo_saida`, `m`.`descricao_motivo_saida`, 0, 0, " &
            "COALESCE((`m`.`km_chegada` - `m`.`km_saida`) / GREATEST((SELECT COUNT(*) FROM `movto_veiculo_ordem` `x` WHERE `x`.`id_movto_veiculo` = `m`.`id`), 1) * `r`.`valor_km`, 0) " &
            "FROM `movto_veiculo` `m` LEFT JOIN `movto_veiculo_ordem` `o` ON (`o`.`id_movto_veiculo` = `m`.`id`) INNER JOIN (" & ConsultaValorKm() & ") `r` ON (`r`.`id_veiculo` = `m`.`id_veiculo`) " &
            "WHERE `m`.`data` BETWEEN @p1 AND @p2 AND `m`.`data_cancelamento` IS NULL) `c` " &
            "WHERE " & Filtro & " GROUP BY " & Grupo & " ORDER BY " & Ordem
    End Function
End Module
