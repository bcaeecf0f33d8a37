' Builds and shows a month-by-month fuel cost report for vehicles. On load, the month picker is
' preset from the "ano_mes" setting. Printing turns the chosen month into a first-to-last-day date
' range, runs a MySQL query joining vehicles to their fuel cost rows, and loads a Crystal Reports
' file from the application's Rpt folder. The result set feeds the report, the standard header
' subreport gets its own data, and the report opens in a viewer form owned by this one.
Imports Modulos
Imports Apoio.UI

Public Class frmRelCustoCombustivelAnalitico

#Region "Form_Default"
    '-----------------------------------------------------
    Private Sub btFechar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btFechar.Click
        Close()
    End Sub
    '-----------------------------------------------------
    Private Sub btImprimir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btImprimir.Click

        Imprimir()

    End Sub
    '-----------------------------------------------------
    Private Sub frmRelCustoCombustivelAnalitico_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Assumes the form was shown with an owner.
        Owner.BringToFront()
        MyBase.Dispose()
    End Sub
    '-----------------------------------------------------
    Private Sub frmRelCustoCombustivelAnalitico_Load(ByVal sender As System.Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim AnoMes As String = classPrincipal.GetConfig("ano_mes", Nothing, "", "")
        ' Only a six-character yyyyMM value is used, e.g. "202403" gives 1 March 2024; any other
        ' length keeps the picker's default date.
        If AnoMes.Length = 6 Then dtpMesAno.Value = DateSerial(CInt(Strings.Left(AnoMes, 4)), CInt(Strings.Right(AnoMes, 2)), 1)

    End Sub
#End Region

#Region "Impressao"
    '--------------------------------------------------------------
    Private Sub Imprimir()
        Dim Sql As String = "", objRs As New ADODB.Recordset, rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim DataIni As Date
        Dim DataFim As Date
        DataIni = DateSerial(dtpMesAno.Value.Year, dtpMesAno.Value.Month, 1)
        ' Day 0 of the next month is the last day of the chosen month, e.g. February 2024 gives
        ' 2024-02-29; for December, month 13 rolls over to 31 December.
        DataFim = DateSerial(dtpMesAno.Value.Year, dtpMesAno.Value.Month + 1, 0)

        Sql = "SELECT `v`.`id` AS `id_veiculo`, COALESCE(`v`.`placa`, '') AS `placa`, COALESCE(`v`.`indicativo`, '') AS `indicativo`, COALESCE(`v`.`descricao`, '') AS `descricao`, " _
            & "`cc`.`id` AS `id_custo`, `cc`.`data`, `cc`.`id_requisicao`, `cc`.`quantidade`, `cc`.`valor_unitario`, `cc`.`valor_total`, `cc`.`id_fornecedor`, `cc`.`descricao_fornecedor` "
        Sql = Sql & "FROM `veiculo` AS `v` LEFT JOIN `custo_combustivel` `cc` ON (`v`.`id` = `cc`.`id_veiculo`) "
        Sql = Sql & "WHERE `cc`.`data` BETWEEN '" & Format(DataIni, "yyyy-MM-dd") & "' AND '" & Format(DataFim, "yyyy-MM-dd") & "' "
        ' Rows come grouped by vehicle, then by date, with the cost id breaking ties.
        Sql = Sql & "ORDER BY v.`id`, `cc`.`data`, `cc`.`id` "

        If classMySQL.Consultar(Sql, objRs, True, True) Then
            If objRs.RecordCount = 0 Then
                MsgBox("Sem registros para imprimir!", MsgBoxStyle.Exclamation)
            Else
                Try
                    rpt.Load(My.Application.Info.DirectoryPath & "\Rpt\repCustoCombustivelAnalitico.rpt")

                Catch ex As Exception
                    MsgBox("Não foi possível localizar o arquivo `repCustoCombustivelAnalitico.rpt`!", MsgBoxStyle.Critical)
                    ' Releases both objects and leaves early, so the close at the end is skipped.
                    objRs.Close()
                    rpt.Close()
                    Exit Sub
                End Try

                ' The report must contain a subreport named repCabecPadrao.rpt; the period shown
                ' is the picker's displayed text.
                rpt.Subreports("repCabecPadrao.rpt").SetDataSource(classPrincipal.GetCabecalhoRelatorio("Demonstrativo de Custos de Combustível (Analítico)", "Período de " & dtpMesAno.Text, ""))
                rpt.SetDataSource(objRs)

                Dim frmRel As New Apoio.UI.frmRelatorio
                frmRel.Text = "Demonstrativo de Custos de Combustível (Analítico)"
                ' The viewer takes the report object, so it is not closed here.
                frmRel.cryRpt = rpt
                frmRel.Show(Me)
            End If
            objRs.Close()
        Else
            MsgBox("Ocorreu um erro ao exibir o relatório!", MsgBoxStyle.Critical)
        End If
    End Sub
#End Region


End Class
