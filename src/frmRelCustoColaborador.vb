''' <summary>
''' The hours and man-hour cost of each collaborator in the period (modRelatorio.ConsultaCusto).
''' </summary>
Public Class frmRelCustoColaborador
    Protected Overrides Sub Imprimir()
        ImprimirPeriodo(ConsultaCusto("`c`.`id_colaborador`, `c`.`nome_colaborador`", "`c`.`id_colaborador` IS NOT NULL", "`c`.`nome_colaborador`"), "repCustoColaborador.rpt")
    End Sub
End Class
