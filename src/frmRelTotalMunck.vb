''' <summary>
''' The Munck (crane) hours of each vehicle's movements in the period, from munck_inicio to munck_fim.
''' </summary>
Public Class frmRelTotalMunck
    Protected Overrides Sub Imprimir()
        ImprimirPeriodo("SELECT `id_veiculo`, `descricao_veiculo`, `indicativo`, `placa`, COUNT(*) AS `quantidade`, " &
                        "SUM(TIMESTAMPDIFF(MINUTE, `munck_inicio`, `munck_fim`)) / 60 AS `horas_munck` " &
                        "FROM `movto_veiculo` WHERE `data` BETWEEN @p1 AND @p2 AND `data_cancelamento` IS NULL " &
                        "AND `munck_inicio` IS NOT NULL AND `munck_fim` IS NOT NULL " &
                        "GROUP BY `id_veiculo`, `descricao_veiculo`, `indicativo`, `placa` ORDER BY `descricao_veiculo`", "repTotalMunck.rpt")
    End Sub
End Class
