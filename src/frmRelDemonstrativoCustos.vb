
''' <summary>
''' The month's cost statement, of one order / sub-order or of all, through
''' modImpressao.ImprimirDemonstrativoCustos: frmRelDemonstrativoTranporte's form and months, another print.
''' </summary>
Public Class frmRelDemonstrativoCustos

    Protected Overrides Sub Imprimir(ByVal dtMesAno As Date)
        Call ImprimirDemonstrativoCustos(Me, dtMesAno, False, txtOrdem.Text, txtSubOrdem.Text, False, True, False)
    End Sub
End Class
