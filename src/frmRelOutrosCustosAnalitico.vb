' Form that prints a detailed monthly report of other costs per vehicle. On load it presets the
' month picker from the stored "ano_mes" setting. The print button queries MySQL for the chosen
' month, loads the Crystal Reports file from the Rpt folder beside the executable, fills the
' header subreport, binds the recordset and shows the result in a viewer owned by this form.
Imports Modulos

Public Class frmRelOutrosCustosAnalitico

    Private Sub btFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFechar.Click
        Me.Close()
    End Sub

    Private Sub btImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btImprimir.Click
        Imprimir()
    End Sub

    Private Sub frmRelOutrosCustosAnalitico_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Assumes the form was shown with an owner, since Me.Owner is used without a check.
        Me.Owner.BringToFront()
        Me.Dispose()
    End Sub

    Private Sub frmRelOutrosCustosAnalitico_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim ano_mes As String
        ano_mes = classPrincipal.GetConfig("ano_mes", Nothing, "", "")
        ' The setting is read as four year digits then two month digits; any other length keeps
        ' the picker's current value.
        If ano_mes.Length = 6 Then
            dtpMesAno.Value = DateSerial(CInt(Microsoft.VisualBasic.Left(ano_mes, 4)), CInt(Microsoft.VisualBasic.Right(ano_mes, 2)), 1)
        End If
    End Sub

    Private Sub Imprimir()
        Dim sSQL As String = ""
        Dim rs As New ADODB.Recordset
        Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim dataInicial As Date = DateSerial(dtpMesAno.Value.Year, dtpMesAno.Value.Month, 1)
        ' Day 0 of the following month is the last day of the chosen month; DateSerial rolls month
        ' 13 into January of the next year, so December also works.
        Dim dataFinal As Date = DateSerial(dtpMesAno.Value.Year, dtpMesAno.Value.Month + 1, 0)

        sSQL = "SELECT `v`.`id` AS `id_veiculo`, COALESCE(`v`.`placa`, '') AS `placa`, COALESCE(`v`.`indicativo`, '') AS `indicativo`, COALESCE(`v`.`descricao`, '') AS `descricao`, `c`.`id` AS `id_custo`, `c`.`data`, `c`.`descricao_tipo_custo`, `c`.`valor`, `c`.`id_fornecedor`, `c`.`descricao_fornecedor` "
        sSQL &= "FROM `veiculo` AS `v` LEFT JOIN `custo_outros` AS `c` ON (`v`.`id` = `c`.`id_veiculo`) "
        ' Filtering on the cost date drops vehicles with no costs in the period, despite the LEFT
        ' JOIN.
        sSQL = sSQL & "WHERE `c`.`data` BETWEEN '" & Format(dataInicial, "yyyy-MM-dd") & "' AND '" & Format(dataFinal, "yyyy-MM-dd") & "' "
        ' Rows come grouped by vehicle, then in date and cost id order.
        sSQL &= "ORDER BY `v`.`id`, `c`.`data`, `c`.`id` "

        If classMySQL.Consultar(sSQL, rs, True, True) Then
            If rs.RecordCount = 0 Then
                MsgBox("Sem registros para imprimir!", MsgBoxStyle.Exclamation)
            Else
                'Carregar o relatorio
                Try
                    rpt.Load(My.Application.Info.DirectoryPath & "\Rpt\repOutrosCustosAnalitico.rpt")
                Catch ex As Exception
                    MsgBox("Não foi possível localizar o arquivo `repOutrosCustosAnalitico.rpt`!", MsgBoxStyle.Critical)
                    ' The later rs.Close is skipped by Exit Sub, so both objects are closed here.
                    rs.Close()
                    rpt.Close()
                    Exit Sub
                End Try

                'Subrelatório com o cabeçalho
                rpt.Subreports("repCabecPadrao.rpt").SetDataSource(classPrincipal.GetCabecalhoRelatorio("Demonstrativo de Outros Custos (Analítico)", "Período de " & dtpMesAno.Text, ""))

                'Passando o Recordset para o relatorio
                rpt.SetDataSource(rs)

                'Mostrar relatorio
                Dim frm As New Apoio.UI.frmRelatorio
                frm.Text = "Demonstrativo de Outros Custos (Analítico)"
                frm.cryRpt = rpt
                frm.Show(Me)
            End If
            ' Reached whether or not rows were found.
            rs.Close()
        Else
            ' Shown when Consultar returns False.
            MsgBox("Ocorreu um erro ao exibir o relatório!", MsgBoxStyle.Critical)
        End If
    End Sub

End Class
