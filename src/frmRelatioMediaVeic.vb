''' <summary>
''' Each vehicle's km run, fuel, km per litre and cost per km in the period.
''' </summary>
Public Class frmRelatioMediaVeic
    Protected Overrides Sub Imprimir()
        ImprimirPeriodo(frmRelCustoVeiculos.ConsultaCustoVeiculos(), "repMediaVeiculos.rpt")
    End Sub
End Class
