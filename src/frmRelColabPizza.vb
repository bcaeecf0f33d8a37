' Builds a per-user monthly cost-allocation summary and shows it as a Crystal report with two pie
' subreports. On load, the period picker defaults to the month before the configured period, and
' printing is refused unless the chosen month is earlier than that period. Imprimir clears the
' user's rows in rel_colaborador_sintetico, computes three totals from salary and man-hour
' records, and inserts them. It then reads the rows back as the data source for both subreports. A
' wait form stays open and this form stays disabled throughout.
Imports ADODB
Imports Modulos.classPrincipal
Imports Modulos.classMySQL
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.OleDb
Imports Apoio.UI

Public Class frmRelColabPizza

    ''' <summary>The layout under \Rpt\; frmRelColabBarra prints the same rows with its bar layout.</summary>
    Protected strRelatorio As String = "repColabPizza.rpt"

    Private Sub Imprimir()
        Dim rptDocument As New ReportDocument
        Dim sSql As String = ""
        Dim rsReg As New Recordset
        Dim frm As New frmAguarde

        Me.Enabled = False
        frm.Show(Me)

        ' Clearing this user's rows first keeps repeated prints from stacking old slices, and the
        ' id filter leaves other users' rows alone.
        sSql = "DELETE "
        sSql &= "FROM `rel_colaborador_sintetico` "
        sSql &= "WHERE `id_usuario` = " & usuario.id & " "
        Executar(sSql, True, True, 0)

        Dim nCor, nSal, nCapex, nItens, nSemMovCapex, nSemMovItens As Double
        Dim nAnoMes As Integer

        ' The period key is the four-digit year followed by the two-digit month, so month 3 ends
        ' in 03.
        nAnoMes = Convert.ToInt32(Format(dtpMesAno.Value.Year, "0000") & Format(dtpMesAno.Value.Month, "00"))
        nSal = GetValorCampoTabela("SUM(`salario_vantagens`)", "`colaborador_salario`", "`ano_mes` = " & nAnoMes, 0, True, "")
        nItens = GetValorCampoTabela("COALESCE(SUM(`valor_total`), 0)", "`mensal`", "`ano_mes` = " & nAnoMes & " AND `tipo` = 'HOMEMHORA'", 0, True, "")
        nCapex = GetValorCampoTabela("COALESCE(SUM(`valor_total`), 0)", "`mensal`", "`ano_mes` = " & nAnoMes & " AND `tipo` = 'HOMEMHORA' AND `modelo_ordem` IN ('ODI', 'ODD')", 0, True, "")
        ' Man-hour value outside ODI/ODD orders, including ODS, lands here.
        nSemMovCapex = nItens - nCapex
        nCor = GetValorCampoTabela("COALESCE(SUM(`valor_total`), 0)", "`mensal`", "`ano_mes` = " & nAnoMes & " AND `tipo` = 'HOMEMHORA' AND `modelo_ordem` = 'ODS'", 0, True, "")
        ' This equals salary minus all man-hour items. For example, salary 1000, items 700 and
        ' capex 400 give 300 here and 300 in nSemMovCapex.
        nSemMovItens = nSal - (nCapex + nSemMovCapex)

        sSql = "INSERT INTO `rel_colaborador_sintetico` SET "
        sSql &= "`nr_pizza` = " & 1 & ", "
        sSql &= "`ano_mes` = " & nAnoMes & ", "
        sSql &= "`tipo` = 'CAPEX', "
        sSql &= "`valor` = " & SetDoubleMySql(nCapex) & ", "
        sSql &= "`id_usuario` = " & usuario.id & " "
        Executar(sSql, True, True, 0)

        sSql = "INSERT INTO `rel_colaborador_sintetico` SET "
        sSql &= "`nr_pizza` = " & 1 & ", "
        sSql &= "`ano_mes` = " & nAnoMes & ", "
        sSql &= "`tipo` = 'ODS', "
        sSql &= "`valor` = " & SetDoubleMySql(nCor) & ", "
        sSql &= "`id_usuario` = " & usuario.id & " "
        Executar(sSql, True, True, 0)

        sSql = "INSERT INTO `rel_colaborador_sintetico` SET "
        sSql &= "`nr_pizza` = " & 1 & ", "
        sSql &= "`ano_mes` = " & nAnoMes & ", "
        sSql &= "`tipo` = 'Sem Movimentação', "
        sSql &= "`valor` = " & SetDoubleMySql(nSemMovItens) & ", "
        sSql &= "`id_usuario` = " & usuario.id & " "
        Executar(sSql, True, True, 0)

        sSql = "SELECT `nr_pizza`, `ano_mes`, `tipo`, `valor` "
        sSql &= "FROM `rel_colaborador_sintetico` "
        sSql &= "WHERE `id_usuario` = " & usuario.id & " "

        ' If the query fails, no message is shown, and the form is simply re-enabled below.
        If Consultar(sSql, rsReg, True, True) Then
            If rsReg.RecordCount > 0 Then
                'Carrega o modelo do relatório
                Try
                    rptDocument.Load(My.Application.Info.DirectoryPath & "\Rpt\" & strRelatorio)

                Catch ex As Exception
                    ' The form must be re-enabled and the wait form closed here, because Exit Sub
                    ' skips the same steps at the end.
                    MsgBox("Não foi possível localizar o arquivo `\Rpt\" & strRelatorio & "`!", MsgBoxStyle.Critical)
                    Me.Enabled = True
                    frm.Close()
                    Exit Sub

                End Try

                ' Both pie subreports read the same recordset of three rows.
                rptDocument.Subreports("pizza1").SetDataSource(rsReg)
                rptDocument.Subreports("pizza2").SetDataSource(rsReg)
                rptDocument.Subreports("repCabecPadrao.rpt").SetDataSource(GetCabecalhoRelatorio("Relatório Alocação de Custos/Horas", "Período: " & dtpMesAno.Text, ""))

                Dim frForm As New frmRelatorio
                frForm.Text = "Relatório Alocação de Custos/Horas"
                frForm.cryRpt = rptDocument
                frForm.Show(Me)

            Else
                MsgBox("Sem registros para imprimir!", vbExclamation)
            End If

        End If

        Me.Enabled = True
        frm.Close()

    End Sub

    Private Sub btImprimir_Click(sender As Object, e As EventArgs) Handles btImprimir.Click

        ' The selected month must be strictly before the configured period, so the current open
        ' period itself is rejected.
        If Convert.ToInt32(Format(dtpMesAno.Value.Year, "0000") & Format(dtpMesAno.Value.Month, "00")) >= GetConfig("ano_mes", Nothing, "", "") Then
            MsgBox("O período selecionado precisa estar encerrado!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Imprimir()

    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        Close()
    End Sub

    Private Sub frmRelColabPizza_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim sAno_Mes As String

        sAno_Mes = GetConfig("ano_mes", Nothing, "", "")
        ' The configured value is read as yyyymm, and the string built from it is converted to a
        ' date as day/month/year.
        dtpMesAno.Value = "01/" & Mid(sAno_Mes, 5, 2) & "/" & Mid(sAno_Mes, 1, 4)
        ' Stepping back one month makes the default the latest period that passes the check in
        ' btImprimir_Click.
        dtpMesAno.Value = dtpMesAno.Value.AddMonths(-1)
    End Sub
End Class
