''' <summary>
''' Collaborators whose driving licence (data_validade) expires in the period, which opens on the
''' next 30 days, the window of the main window's alert.
''' </summary>
Public Class frmRelCnhVencer
    Private Sub frmRelCnhVencer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtpDataInicial.Value = Today
        dtpDataFinal.Value = Today.AddDays(30)
    End Sub

    Protected Overrides Sub Imprimir()
        ImprimirPeriodo("SELECT `id`, `nome`, `data_validade` FROM `colaborador` " &
                        "WHERE `data_validade` BETWEEN @p1 AND @p2 ORDER BY `data_validade`, `nome`", "repCnhVencer.rpt")
    End Sub
End Class
