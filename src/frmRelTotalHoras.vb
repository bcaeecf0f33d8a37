''' <summary>
''' The man-hours on each order in the period (modRelatorio.ConsultaHomemHora).
''' </summary>
Public Class frmRelTotalHoras
    Protected Overrides Sub Imprimir()
        ImprimirPeriodo(ConsultaHomemHora("`h`.`id_ordem`, `h`.`ordem`, `h`.`subordem`, `h`.`descricao_ordem`", "`h`.`ordem`, `h`.`subordem`"), "repTotalHoras.rpt")
    End Sub
End Class
