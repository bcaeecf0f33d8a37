Imports Apoio.UI
Imports Modulos

''' <summary>
''' The print step that the report forms share, as frmRelVeiculo does it: the query with its @p
''' values, "Sem registros para imprimir!" when it finds nothing, the .rpt layout from the Rpt folder,
''' the header subreport and frmRelatorio.
''' </summary>
Public Module modRelatorio
    Public Sub ImprimirRelatorio(ByVal frm As Form, ByVal Consulta As String, ByVal Valores() As Object, ByVal Arquivo As String, ByVal Titulo As String, ByVal SubTitulo As String)
        Dim cryRpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim rs As New ADODB.Recordset
        Dim frmAguarde As New frmAguarde

        ' Every exit below re-enables the form and closes the wait window.
        frm.Enabled = False
        frmAguarde.Show(frm)

        If classMySQL.Consultar(Consulta, rs, Valores) Then
            If rs.RecordCount > 0 Then
                Try
                    cryRpt.Load(My.Application.Info.DirectoryPath & "\Rpt\" & Arquivo)
                Catch ex As Exception
                    MsgBox("Não foi possível localizar o arquivo `\Rpt\" & Arquivo & "`!", MsgBoxStyle.Critical)
                    frm.Enabled = True
                    frmAguarde.Close()
                    Exit Sub
                End Try

                cryRpt.SetDataSource(rs)
                ' The header is the report file's first subreport.
                cryRpt.Subreports(0).SetDataSource(classPrincipal.GetCabecalhoRelatorio(Titulo, SubTitulo, ""))

                Dim frmRelat As New frmRelatorio
                frmRelat.Text = Titulo
                frmRelat.cryRpt = cryRpt
                frmRelat.Show(frm)
            Else
                MsgBox("Sem registros para imprimir!", MsgBoxStyle.Exclamation)
            End If
        End If

        frm.Enabled = True
        frmAguarde.Close()
    End Sub

    ''' <summary>
    ''' The man-hours of the period (@p0 to @p1) and their cost, summed over Grupo: each row is one
    ''' collaborator's hours on an order, either as crew of a vehicle movement (movto_veiculo_det; the
    ''' trip's time split evenly over its orders, with its exit reason) or booked by frmMovtoColaborador,
    ''' and is valued at that collaborator's custo_hora of the month (colaborador_salario).
    ''' </summary>
    Public Function ConsultaHomemHora(ByVal Grupo As String, ByVal Ordem As String, Optional ByVal Filtro As String = "1") As String
        Return "SELECT " & Grupo & ", SUM(`h`.`horas`) AS `horas`, SUM(`h`.`horas` * COALESCE(`s`.`custo_hora`, 0)) AS `valor` FROM (" &
            "SELECT `o`.`id_ordem`, `o`.`ordem`, `o`.`subordem`, `o`.`descricao` AS `descricao_ordem`, `d`.`id_colaborador`, `d`.`nome_colaborador`, `m`.`id_motivo_saida`, `m`.`descricao_motivo_saida`, " &
            "TIMESTAMPDIFF(MINUTE, `m`.`hora_saida`, `m`.`hora_chegada`) / 60 / GREATEST((SELECT COUNT(*) FROM `movto_veiculo_ordem` `x` WHERE `x`.`id_movto_veiculo` = `m`.`id`), 1) AS `horas`, DATE_FORMAT(`m`.`data`, '%Y%m') AS `ano_mes` " &
            "FROM `movto_veiculo` `m` INNER JOIN `movto_veiculo_det` `d` ON (`d`.`id_movto_veiculo` = `m`.`id`) LEFT JOIN `movto_veiculo_ordem` `o` ON (`o`.`id_movto_veiculo` = `m`.`id`) " &
            "WHERE `m`.`data` BETWEEN @p0 AND @p1 AND `m`.`data_cancelamento` IS NULL " &
            "UNION ALL SELECT `id_ordem`, `ordem`, `subordem`, `descricao_ordem`, `id_colaborador`, `nome_colaborador`, NULL, NULL, `quantidade_horas`, DATE_FORMAT(`data`, '%Y%m') " &
            "FROM `movto_colaborador` WHERE `data` BETWEEN @p0 AND @p1) `h` " &
            "LEFT JOIN `colaborador_salario` `s` ON (`s`.`id_colaborador` = `h`.`id_colaborador` AND `s`.`ano_mes` = `h`.`ano_mes`) " &
            "WHERE " & Filtro & " GROUP BY " & Grupo & " ORDER BY " & Ordem
    End Function
End Module
