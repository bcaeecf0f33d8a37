''' <summary>
''' Each vehicle's costs in the period: fuel (custo_combustivel) and other costs (custo_outros), with
''' the km run, litres, km per litre and cost per km that frmRelatioMediaVeic prints from the same query.
''' </summary>
Public Class frmRelCustoVeiculos
    Friend Const ConsultaCustoVeiculos As String =
        "SELECT `v`.`id`, `v`.`descricao`, `v`.`indicativo`, `v`.`placa`, COALESCE(`c`.`km_rodado`, 0) AS `km_rodado`, COALESCE(`c`.`litros`, 0) AS `litros`, " &
        "COALESCE(`c`.`combustivel`, 0) AS `combustivel`, COALESCE(`o`.`outros`, 0) AS `outros`, COALESCE(`c`.`combustivel`, 0) + COALESCE(`o`.`outros`, 0) AS `total`, " &
        "`c`.`km_rodado` / `c`.`litros` AS `media_km_litro`, (COALESCE(`c`.`combustivel`, 0) + COALESCE(`o`.`outros`, 0)) / `c`.`km_rodado` AS `custo_km` " &
        "FROM `veiculo` `v` " &
        "LEFT JOIN (SELECT `id_veiculo`, SUM(`km_rodado`) AS `km_rodado`, SUM(`quantidade`) AS `litros`, SUM(`valor_total`) AS `combustivel` " &
        "FROM `custo_combustivel` WHERE `data` BETWEEN @p1 AND @p2 GROUP BY `id_veiculo`) `c` ON (`c`.`id_veiculo` = `v`.`id`) " &
        "LEFT JOIN (SELECT `id_veiculo`, SUM(`valor`) AS `outros` FROM `custo_outros` WHERE `data` BETWEEN @p1 AND @p2 GROUP BY `id_veiculo`) `o` ON (`o`.`id_veiculo` = `v`.`id`) " &
        "WHERE `c`.`id_veiculo` IS NOT NULL OR `o`.`id_veiculo` IS NOT NULL ORDER BY `v`.`descricao`"

    Protected Overrides Sub Imprimir()
        ImprimirPeriodo(ConsultaCustoVeiculos, "repCustoVeiculos.rpt")
    End Sub
End Class
