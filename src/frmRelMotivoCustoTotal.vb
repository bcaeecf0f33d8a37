''' <summary>
''' The exit reasons of the period's vehicle movements, the costliest first (modRelatorio.ConsultaHomemHora).
''' </summary>
Public Class frmRelMotivoCustoTotal
    Protected Overrides Sub Imprimir()
        ImprimirPeriodo(ConsultaHomemHora("`h`.`id_motivo_saida`, `h`.`descricao_motivo_saida`", "`valor` DESC", "`h`.`id_motivo_saida` IS NOT NULL"), "repMotivoCustoTotal.rpt")
    End Sub
End Class
