''' <summary>
''' Each collaborator's man-hours of the closed months in the period, per order type, with the cost per
''' hour and the value the monthly closing gave them (mensal_colaborador). Opens on the month before
''' the configured one, the last closed.
''' </summary>
Public Class frmRelComposicaoHomemHoraMensal
    Private Sub frmRelComposicaoHomemHoraMensal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtpDataInicial.Value = dtpDataInicial.Value.AddMonths(-1)
        dtpDataFinal.Value = dtpDataInicial.Value.AddMonths(1).AddDays(-1)
    End Sub

    Protected Overrides Sub Imprimir()
        ImprimirPeriodo("SELECT `ano_mes`, `id_colaborador`, `nome_colaborador`, `tipo_ordem`, SUM(`quantidade_horas`) AS `quantidade_horas`, `custo_hora`, SUM(`valor_total`) AS `valor_total` " &
                        "FROM `mensal_colaborador` WHERE `ano_mes` BETWEEN DATE_FORMAT(@p1, '%Y%m') AND DATE_FORMAT(@p2, '%Y%m') " &
                        "GROUP BY `ano_mes`, `id_colaborador`, `nome_colaborador`, `tipo_ordem`, `custo_hora` ORDER BY `ano_mes`, `nome_colaborador`, `tipo_ordem`", "repComposicaoHomemHoraMensal.rpt")
    End Sub
End Class
