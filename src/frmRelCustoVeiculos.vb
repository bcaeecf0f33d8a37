''' <summary>
''' Each vehicle's costs in the period, fuel and other costs, with its km run and R$/km
''' (modImpressao.ConsultaValorKm), and the litres and km per litre that frmRelatioMediaVeic prints
''' from the same query.
''' </summary>
Public Class frmRelCustoVeiculos
    Friend Shared Function ConsultaCustoVeiculos() As String
        Return "SELECT `v`.*, COALESCE(`l`.`litros`, 0) AS `litros`, `v`.`km_rodado` / NULLIF(`l`.`litros`, 0) AS `media_km_litro` FROM (" & ConsultaValorKm() & ") `v` " &
            "LEFT JOIN (SELECT `id_veiculo`, SUM(`quantidade`) AS `litros` FROM `custo_combustivel` WHERE `data` BETWEEN @p1 AND @p2 GROUP BY `id_veiculo`) `l` ON (`l`.`id_veiculo` = `v`.`id_veiculo`) " &
            "WHERE `v`.`km_rodado` > 0 OR `v`.`custo_total` > 0 ORDER BY `v`.`descricao`"
    End Function

    Protected Overrides Sub Imprimir()
        ImprimirPeriodo(ConsultaCustoVeiculos(), "repCustoVeiculos.rpt")
    End Sub
End Class
