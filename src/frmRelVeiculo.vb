' Builds and shows a vehicle listing report. Imprimir queries the whole veiculo table, sorted by
' the order chosen with the radio buttons. It then loads repVeiculo.rpt from the application's Rpt
' folder, binds the rows and a header subreport, and opens the result in a frmRelatorio window.
' While it runs, the form is disabled behind a frmAguarde window, and each exit path re-enables
' the form and closes that window.
Imports Apoio
Imports Apoio.UI
Imports ADODB
Imports Modulos

Public Class frmRelVeiculo
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Close()
    End Sub

    Private Sub Imprimir()
        Dim cryRpt As CrystalDecisions.CrystalReports.Engine.ReportDocument = New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim Consulta As String = ""
        Dim rs As ADODB.Recordset = New ADODB.Recordset
        Dim frmAguarde As frmAguarde = New frmAguarde

        Me.Enabled = False
        frmAguarde.Show(Me)

        Consulta = "SELECT * "
        Consulta &= "FROM `veiculo` "

        ' Clauses are appended in order, so sorting by description in descending order yields
        ' "SELECT * FROM `veiculo` ORDER BY `descricao` DESC ".
        If rbOrdenarCodigo.Checked Then
            Consulta &= "ORDER BY `id` "
        Else
            Consulta &= "ORDER BY `descricao` "
        End If

        If rbOrdemCrescente.Checked Then
            Consulta &= "ASC "
        Else
            Consulta &= "DESC "
        End If

        If classMySQL.Consultar(Consulta, rs, True, True) Then
            ' An empty result shows a warning instead of opening an empty report.
            If rs.RecordCount > 0 Then
                Try
                    cryRpt.Load(My.Application.Info.DirectoryPath & "\Rpt\repVeiculo.rpt")
                Catch ex As Exception
                    MsgBox("Não foi possível localizar o arquivo `\Rpt\repVeiculo.rpt`!", MsgBoxStyle.Critical)
                    Me.Enabled = True
                    frmAguarde.Close()
                    Exit Sub
                End Try

                Dim Ordenacao As String = "Ordenado por: Código do Veículo"
                If Not rbOrdenarCodigo.Checked Then
                    Ordenacao = "Ordenado por: Descrição do Veículo"
                End If

                cryRpt.SetDataSource(rs)
                ' The first subreport gets header data built from the report title and the sort
                ' text chosen above.
                cryRpt.Subreports(0).SetDataSource(classPrincipal.GetCabecalhoRelatorio("Relatório de Veículos", Ordenacao, ""))

                Dim frmRelat As frmRelatorio = New frmRelatorio
                frmRelat.Text = "Relatório de Veículos"
                frmRelat.cryRpt = cryRpt
                ' Shown non-modally, so the lines below re-enable this form as soon as the report
                ' window opens.
                frmRelat.Show(Me)
            Else
                MsgBox("Sem registros para imprimir!", MsgBoxStyle.Exclamation)
            End If
        End If

        Me.Enabled = True
        frmAguarde.Close()
    End Sub

    Private Sub btImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btImprimir.Click
        Imprimir()
    End Sub
End Class
