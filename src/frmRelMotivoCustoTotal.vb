''' <summary>
''' The exit reasons of the period's vehicle movements, the costliest first (modRelatorio.ConsultaCusto).
''' </summary>
Public Class frmRelMotivoCustoTotal
    Protected Overrides Sub Imprimir()
        ImprimirPeriodo(ConsultaCusto("`c`.`id_motivo_saida`, `c`.`descricao_motivo_saida`", "`c`.`id_motivo_saida` IS NOT NULL", "`valor_total` DESC"), "repMotivoCustoTotal.rpt")
    End Sub
End Class
