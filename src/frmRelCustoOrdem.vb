''' <summary>
''' The man-hour cost of each order in the period (modRelatorio.ConsultaHomemHora).
''' </summary>
Public Class frmRelCustoOrdem
    Protected Overrides Sub Imprimir()
        ImprimirPeriodo(ConsultaHomemHora("`h`.`id_ordem`, `h`.`ordem`, `h`.`subordem`, `h`.`descricao_ordem`", "`h`.`ordem`, `h`.`subordem`"), "repCustoOrdem.rpt")
    End Sub
End Class
