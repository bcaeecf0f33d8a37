''' <summary>
''' The cost of the period's vehicle movements per exit reason (modRelatorio.ConsultaCusto).
''' </summary>
Public Class frmRelCustoMotivoSaida
    Protected Overrides Sub Imprimir()
        ImprimirPeriodo(ConsultaCusto("`c`.`id_motivo_saida`, `c`.`descricao_motivo_saida`", "`c`.`id_motivo_saida` IS NOT NULL", "`c`.`descricao_motivo_saida`"), "repCustoMotivoSaida.rpt")
    End Sub
End Class
