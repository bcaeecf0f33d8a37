Imports Modulos

''' <summary>
''' The form that the period reports inherit: Imprimir and Fechar, and the period, which opens on the
''' configured month (ano_mes). Each report overrides Imprimir with its query, where @p1 and @p2 are
''' the first and the last day of the period (and @p0 its first month, yyyyMM), as in modImpressao.
''' </summary>
Public Class frmRelPeriodo
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Close()
    End Sub

    Private Sub btImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btImprimir.Click
        Imprimir()
    End Sub

    Protected Overridable Sub Imprimir()
    End Sub

    Protected Sub ImprimirPeriodo(ByVal Consulta As String, ByVal Arquivo As String)
        modImpressao.Imprimir(Me, Consulta, {CInt(Format(dtpDataInicial.Value, "yyyyMM")), dtpDataInicial.Value.Date, dtpDataFinal.Value.Date}, Arquivo, Text, "Período de " & dtpDataInicial.Text & " a " & dtpDataFinal.Text, False)
    End Sub

    Private Sub frmRelPeriodo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim AnoMes As String = classPrincipal.GetConfig("ano_mes", Nothing, "", "")
        ' ano_mes is yyyyMM; the period runs from the first to the last day of that month.
        If AnoMes.Length = 6 Then
            dtpDataInicial.Value = DateSerial(CInt(Strings.Left(AnoMes, 4)), CInt(Strings.Right(AnoMes, 2)), 1)
            dtpDataFinal.Value = dtpDataInicial.Value.AddMonths(1).AddDays(-1)
        End If
    End Sub
End Class
