''' <summary>
''' The hours that frmMovtoColaborador booked on each order in the period (modRelatorio.ConsultaCusto).
''' </summary>
Public Class frmRelTotalHoras
    Protected Overrides Sub Imprimir()
        ImprimirPeriodo(ConsultaCusto("`c`.`id_ordem`, `c`.`ordem`, `c`.`subordem`, `c`.`descricao_ordem`", "`c`.`id_colaborador` IS NOT NULL", "`c`.`ordem`, `c`.`subordem`"), "repTotalHoras.rpt")
    End Sub
End Class
