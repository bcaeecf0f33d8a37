''' <summary>
''' The work descriptions of the period's vehicle movements, per order.
''' </summary>
Public Class frmRelDescricaoObra
    ''' <summary>
    ''' A movement linked to several orders in movto_veiculo_ordem prints once under each of them.
    ''' Cancelled movements are left out.
    ''' </summary>
    Protected Overrides Sub Imprimir()
        ImprimirPeriodo("SELECT `o`.`ordem`, `o`.`subordem`, `o`.`descricao` AS `descricao_ordem`, `m`.`id`, `m`.`data`, `m`.`descricao_veiculo`, `m`.`placa`, `m`.`descricao` " &
                        "FROM `movto_veiculo_ordem` `o` INNER JOIN `movto_veiculo` `m` ON (`m`.`id` = `o`.`id_movto_veiculo`) " &
                        "WHERE `m`.`data` BETWEEN @p1 AND @p2 AND `m`.`data_cancelamento` IS NULL " &
                        "ORDER BY `o`.`ordem`, `o`.`subordem`, `m`.`data`, `m`.`id`", "repDescricaoObra.rpt")
    End Sub
End Class
