' Builds and shows the monthly salary report: the user picks a month and a sort order, then the
' print button or Ctrl+P runs Imp. Imp queries salary rows joined to collaborator names for that
' month, loads repSalario.rpt from the Rpt folder beside the executable, and binds the rows to it.
' It then fills the first subreport with a header and opens the result in a viewer form.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Public Class frmRelSalario

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Me.Close()
    End Sub

    Private Sub frmRelSalario_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        ElseIf e.Control And e.KeyCode = Keys.P Then
            Imp()
        End If
    End Sub

    Private Sub Imp()
        Dim repDocumento As New ReportDocument
        Dim cSQL As String = ""
        Dim oRst As New ADODB.Recordset
        Dim frmAguarde As New Apoio.UI.frmAguarde

        cSQL = "SELECT `s`.*, " & _
         "`nome` "
        cSQL = cSQL & "FROM `colaborador_salario` `s`, `colaborador` `c` "
        ' The month key is year then month taken from the picker text, so a text of "03/2024"
        ' gives 202403.
        cSQL = cSQL & "WHERE `ano_mes` = " & Microsoft.VisualBasic.Strings.Right(dtpMesAno.Text, 4) & Microsoft.VisualBasic.Strings.Left(dtpMesAno.Text, 2) & " "
        cSQL = cSQL & "AND `c`.`id` = `s`.`id_colaborador` "
        If cmbOrdem.SelectedIndex = 0 Then ' Código
            cSQL = cSQL & "ORDER BY `c`.`id` "
        Else ' Nome
            cSQL = cSQL & "ORDER BY `c`.`nome` "
        End If

        ' The form stays disabled and the wait window stays open until the query ends, and every
        ' exit path below undoes both.
        Me.Enabled = False
        frmAguarde.Show(Me)

        If Modulos.classMySQL.Consultar(cSQL, oRst, True, True) Then
            If oRst.RecordCount > 0 Then
                Try ' se o relatório não está na pasta, avisa o usuário
                    repDocumento.Load(My.Application.Info.DirectoryPath & "\" & "Rpt" & "\" & "repSalario.rpt")
                Catch ex As Exception
                    MsgBox("Não foi possível localizar o arquivo `repSalario.rpt`!", MsgBoxStyle.Critical)
                    ' The early Exit Sub skips the cleanup at the end, so it is repeated here.
                    oRst.Close()
                    Me.Enabled = True
                    frmAguarde.Close()
                    Exit Sub
                End Try
                repDocumento.SetDataSource(oRst)
                ' The header title carries the picker text, so it shows the chosen month.
                repDocumento.Subreports.Item(0).SetDataSource(Modulos.classPrincipal.GetCabecalhoRelatorio("Relatório de Salários - Ref.:" & dtpMesAno.Text, 0, ""))
                Dim frmReportView As New Apoio.UI.frmRelatorio
                frmReportView.Text = "Relatório de Salários"
                frmReportView.cryRpt = repDocumento
                frmReportView.Show(Me)
            Else
                MsgBox("Sem registros para imprimir!", MsgBoxStyle.Exclamation)
            End If
            oRst.Close()
        End If
        Me.Enabled = True : frmAguarde.Close()
    End Sub

    Private Sub frmRelSalario_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Defaults to ordering by code and to the current month.
        cmbOrdem.SelectedIndex = 0
        dtpMesAno.Value = Now
    End Sub

    Private Sub btImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btImprimir.Click
        Imp()
    End Sub
End Class
