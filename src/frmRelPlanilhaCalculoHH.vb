' Prints a salary sheet and hourly-cost report for the month chosen in dtpMesAno, from
' Escape/Ctrl+P keys or the print button. Imp builds a MySQL query joining colaborador_salario
' with colaborador for that month and loads the rows into repCalculoHH.rpt. It feeds a header into
' the report's first subreport and opens the result in frmRelatorio. On load, the month picker is
' preset from the stored "ano_mes" setting.
Imports Apoio.UI
Imports CrystalDecisions.CrystalReports.Engine
Imports Modulos

Public Class frmRelPlanilhaCalculoHH

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Close()
    End Sub

    Private Sub frmRelPlanilhaCalculoHH_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Close()
        ElseIf e.Control And e.KeyCode = Keys.P Then
            Imp()
        End If
    End Sub

    Private Sub Imp()
        Dim rpt As New ReportDocument()
        Dim strSQL As String = ""
        Dim rs As New ADODB.Recordset()
        Dim frmAg As New frmAguarde()

        ' Company 204 gets every salary column. Others get a fixed column list plus a computed
        ' total.
        If modLocal.intIdEmpresa = 204 Then
            strSQL = "SELECT `cs`.*, `c`.`id_empresa` AS `id_colaborador_pd`,`c`.`nome` "
            strSQL &= "FROM `colaborador_salario` AS `cs` LEFT JOIN `colaborador` AS `c` ON (`cs`.`id_colaborador` = `c`.`id`) "
            ' The year is the last four characters of the picker text and the month is the first
            ' two, giving the six-character year-then-month key that the Load handler also parses.
            strSQL = strSQL & "WHERE `ano_mes` = '" & Strings.Right(dtpMesAno.Text, 4) & Strings.Left(dtpMesAno.Text, 2) & "' "
            strSQL &= "order by `c`.`nome`"
        Else
            strSQL = "SELECT `cs`.`ano_mes`, `cs`.`id_colaborador`, `cs`.`salario_vantagens`, `cs`.`ferias`, `cs`.`um_terco`, " & vbCrLf
            strSQL &= "`cs`.`decimo_terceiro`, `cs`.`inss`, `cs`.`fgts`, `cs`.`conv_medico`, `cs`.`conv_odonto`, `cs`.`seguro_vida`,  " & vbCrLf
            strSQL &= "`cs`.`vale_alimentacao`, `cs`.`custo_hora`, `cs`.`horas_mes`, `cs`.`remuneracao_hora`, `cs`.`encargos_hora`, `cs`.`beneficios_hora`, `cs`.`importado`, " & vbCrLf
            ' The column aliased pis is the sum of the ten cost columns from salario_vantagens to
            ' vale_alimentacao. The per-hour columns are not included.
            strSQL &= "(`cs`.`salario_vantagens` + `cs`.`ferias` + `cs`.`um_terco` + `cs`.`decimo_terceiro` + `cs`.`inss` + `cs`.`fgts` + `cs`.`conv_medico` + `cs`.`conv_odonto` +  `cs`.`seguro_vida` + `cs`.`vale_alimentacao`) AS pis, " & vbCrLf
            strSQL &= "`c`.`id_empresa` AS `id_colaborador_pd`,`c`.`nome` " & vbCrLf
            strSQL &= "FROM `colaborador_salario` AS `cs` LEFT JOIN `colaborador` AS `c` ON (`cs`.`id_colaborador` = `c`.`id`) " & vbCrLf
            strSQL = strSQL & "WHERE `ano_mes` = '" & Strings.Right(dtpMesAno.Text, 4) & Strings.Left(dtpMesAno.Text, 2) & "' " & vbCrLf
            strSQL &= "order by `c`.`nome`"
        End If

        ' The form stays disabled during the query; every path below, including the failed load,
        ' re-enables it and closes the wait form, and each that shows no report closes rpt.
        Me.Enabled = False
        frmAg.Show(Me)

        If classMySQL.Consultar(strSQL, rs, True, True) Then
            ' A report opens only when the query succeeded and returned at least one row.
            If rs.RecordCount > 0 Then
                Dim frmRel As frmRelatorio
                Try
                    ' The report file must sit in the Rpt folder under the application directory.
                    ' If it fails to load, the Catch releases everything and leaves early.
                    rpt.Load(My.Application.Info.DirectoryPath & "\Rpt\repCalculoHH.rpt")
                Catch ex As Exception
                    MsgBox("Não foi possível localizar o arquivo `repCalculoHH.rpt`!", MsgBoxStyle.Critical)
                    rs.Close()
                    rpt.Close()
                    Me.Enabled = True
                    frmAg.Close()
                    Return
                End Try

                ' This assumes the report has at least one subreport, which takes the header table
                ' built from the title and the period text.
                rpt.Subreports(0).SetDataSource(classPrincipal.GetCabecalhoRelatorio("Espelho da Planilha de Salários", "Período de " & dtpMesAno.Text, ""))
                rpt.SetDataSource(rs)

                frmRel = New frmRelatorio()
                frmRel.Text = "Espelho da Planilha de Salários"
                ' rpt is not closed on this path because the viewer form now uses it.
                frmRel.cryRpt = rpt
                frmRel.Show(Me)
            Else
                MsgBox("Sem registros para imprimir!", MsgBoxStyle.Exclamation)
                rpt.Close()
            End If
            rs.Close()
        Else
            rpt.Close()
        End If

        Me.Enabled = True
        frmAg.Close()
    End Sub

    Private Sub frmRelPlanilhaCalculoHH_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim strAnoMes As String = classPrincipal.GetConfig("ano_mes", Nothing, "", "")
        ' A setting of exactly six characters is read as a four-digit year then a two-digit month,
        ' set to day 1. Any other length leaves the picker unchanged, and non-numeric parts make
        ' CInt throw.
        If strAnoMes.Length = 6 Then dtpMesAno.Value = DateSerial(CInt(Strings.Left(strAnoMes, 4)), CInt(Strings.Right(strAnoMes, 2)), 1)
    End Sub

    Private Sub btImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btImprimir.Click
        Imp()
    End Sub

End Class
