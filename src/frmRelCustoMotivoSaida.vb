''' <summary>
''' The hours and cost of the period's vehicle movements per exit reason (modRelatorio.ConsultaHomemHora).
''' </summary>
Public Class frmRelCustoMotivoSaida
    Protected Overrides Sub Imprimir()
        ImprimirPeriodo(ConsultaHomemHora("`h`.`id_motivo_saida`, `h`.`descricao_motivo_saida`", "`h`.`descricao_motivo_saida`", "`h`.`id_motivo_saida` IS NOT NULL"), "repCustoMotivoSaida.rpt")
    End Sub
End Class
