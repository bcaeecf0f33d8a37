''' <summary>
''' The vehicles that went out on each service order (movto_veiculo_os) in the period.
''' </summary>
Public Class frmRelVeiculosPorOS
    Protected Overrides Sub Imprimir()
        ImprimirPeriodo("SELECT `s`.`protocolo`, `s`.`id_os`, `s`.`descricao` AS `descricao_os`, `m`.`id`, `m`.`data`, `m`.`id_veiculo`, `m`.`descricao_veiculo`, `m`.`indicativo`, `m`.`placa` " &
                        "FROM `movto_veiculo_os` `s` INNER JOIN `movto_veiculo` `m` ON (`m`.`id` = `s`.`id_movto_veiculo`) " &
                        "WHERE `m`.`data` BETWEEN @p1 AND @p2 AND `m`.`data_cancelamento` IS NULL " &
                        "ORDER BY `s`.`protocolo`, `m`.`data`, `m`.`id`", "repVeiculosPorOS.rpt")
    End Sub
End Class
