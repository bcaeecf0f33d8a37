''' <summary>
''' The man-hour cost of each collaborator in the period (modRelatorio.ConsultaHomemHora).
''' </summary>
Public Class frmRelCustoColaborador
    Protected Overrides Sub Imprimir()
        ImprimirPeriodo(ConsultaHomemHora("`h`.`id_colaborador`, `h`.`nome_colaborador`", "`h`.`nome_colaborador`"), "repCustoColaborador.rpt")
    End Sub
End Class
