Imports Modulos.classPrincipal

''' <summary>
''' The allocation of frmRelColabPizza per collaborator, as a bar chart: each one's salary of the
''' closed month split into CAPEX (ODI/ODD orders), ODS and what no order took (Sem Movimentação),
''' from the man-hours of the monthly closing (mensal_colaborador).
''' </summary>
Public Class frmRelColabBarra

    Private Sub btImprimir_Click(sender As Object, e As EventArgs) Handles btImprimir.Click
        Dim nAnoMes As Integer = Convert.ToInt32(Format(dtpMesAno.Value, "yyyyMM"))

        ' Only months before the configured `ano_mes` may be printed, as in frmRelColabPizza.
        If nAnoMes >= GetConfig("ano_mes", Nothing, "", "") Then
            MsgBox("O período selecionado precisa estar encerrado!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        modImpressao.Imprimir(Me, "SELECT `s`.`id_colaborador`, `c`.`nome`, `s`.`salario_vantagens`, " &
            "COALESCE(SUM(IF(`m`.`tipo_ordem` IN ('ODI', 'ODD'), `m`.`valor_total`, 0)), 0) AS `capex`, COALESCE(SUM(IF(`m`.`tipo_ordem` = 'ODS', `m`.`valor_total`, 0)), 0) AS `ods`, " &
            "`s`.`salario_vantagens` - COALESCE(SUM(`m`.`valor_total`), 0) AS `sem_movimentacao` " &
            "FROM `colaborador_salario` `s` INNER JOIN `colaborador` `c` ON (`c`.`id` = `s`.`id_colaborador`) " &
            "LEFT JOIN `mensal_colaborador` `m` ON (`m`.`id_colaborador` = `s`.`id_colaborador` AND `m`.`ano_mes` = `s`.`ano_mes`) " &
            "WHERE `s`.`ano_mes` = @p0 GROUP BY `s`.`id_colaborador`, `c`.`nome`, `s`.`salario_vantagens` ORDER BY `c`.`nome`",
            {nAnoMes}, "repColabBarra.rpt", Text, "Período: " & dtpMesAno.Text, False)
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        Close()
    End Sub

    Private Sub frmRelColabBarra_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim sAno_Mes As String = GetConfig("ano_mes", Nothing, "", "")
        ' The month before the configured one, the latest that may be printed.
        dtpMesAno.Value = DateSerial(CInt(Mid(sAno_Mes, 1, 4)), CInt(Mid(sAno_Mes, 5, 2)) - 1, 1)
    End Sub
End Class
