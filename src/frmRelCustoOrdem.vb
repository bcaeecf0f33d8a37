''' <summary>
''' The man-hour and transport costs of each order in the period (modRelatorio.ConsultaCusto).
''' </summary>
Public Class frmRelCustoOrdem
    Protected Overrides Sub Imprimir()
        ImprimirPeriodo(ConsultaCusto("`c`.`id_ordem`, `c`.`ordem`, `c`.`subordem`, `c`.`descricao_ordem`", "`c`.`ordem` IS NOT NULL", "`c`.`ordem`, `c`.`subordem`"), "repCustoOrdem.rpt")
    End Sub
End Class
