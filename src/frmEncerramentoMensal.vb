Imports Modulos

''' <summary>
''' Encerra o mês aberto (configuracoes ano_mes): grava em mensal_colaborador as horas de cada
''' colaborador por ordem no mês, com o custo hora da planilha de salários do mês, e em mensal o
''' total homem-hora por ordem; depois passa ano_mes para o mês seguinte. Os lançamentos datados
''' antes de ano_mes ficam fechados.
''' </summary>
Public Class frmEncerramentoMensal

    Private Sub frmEncerramentoMensal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MostrarMes()
    End Sub

    Private Sub frmEncerramentoMensal_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub btFechar_Click(sender As Object, e As EventArgs) Handles btFechar.Click
        Me.Close()
    End Sub

    Private Sub MostrarMes()
        Dim anoMes As String = classPrincipal.GetConfig("ano_mes", Nothing, "", "")
        lblMes.Text = Strings.Right(anoMes, 2) & "/" & Strings.Left(anoMes, 4)
    End Sub

    Private Sub btEncerrar_Click(sender As Object, e As EventArgs) Handles btEncerrar.Click
        Dim anoMes As Integer = classPrincipal.GetConfig("ano_mes", Nothing, "", "")
        Dim proximo As String = Format(DateSerial(anoMes \ 100, anoMes Mod 100 + 1, 1), "yyyyMM")

        If MsgBox("Confirma o encerramento do mês " & lblMes.Text & "?" & vbNewLine & "Depois dele o mês não poderá receber lançamentos.",
                  MsgBoxStyle.YesNo + MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Exit Sub

        ' O encerramento é justificado em vida_justificativa; a janela só fecha depois de gravar.
        Dim frmJust As New frmJustificativa With {.varAnoMes = anoMes}
        frmJust.ShowDialog(Me)
        If frmJust.frmDesabilitado <> 1 Then Exit Sub

        ' Refeito por inteiro, para que um mês reaberto e encerrado de novo não conte duas vezes.
        If classMySQL.Executar("DELETE FROM `mensal_colaborador` WHERE `ano_mes` = @p0", {anoMes}) AndAlso
           classMySQL.Executar("INSERT INTO `mensal_colaborador` (`ano_mes`, `id_colaborador`, `nome_colaborador`, `id_ordem`, `tipo_ordem`, `ordem`, `subordem`, " &
                               "`descricao_ordem`, `quantidade_horas`, `custo_hora`, `valor_total`) " &
                               "SELECT @p0, `m`.`id_colaborador`, `m`.`nome_colaborador`, `m`.`id_ordem`, `m`.`tipo_ordem`, `m`.`ordem`, `m`.`subordem`, " &
                               "`m`.`descricao_ordem`, SUM(`m`.`quantidade_horas`), IFNULL(`s`.`custo_hora`, 0), SUM(`m`.`quantidade_horas`) * IFNULL(`s`.`custo_hora`, 0) " &
                               "FROM `movto_colaborador` `m` LEFT JOIN `colaborador_salario` `s` ON `s`.`id_colaborador` = `m`.`id_colaborador` AND `s`.`ano_mes` = @p0 " &
                               "WHERE DATE_FORMAT(`m`.`data`, '%Y%m') = @p0 " &
                               "GROUP BY `m`.`id_colaborador`, `m`.`nome_colaborador`, `m`.`id_ordem`, `m`.`tipo_ordem`, `m`.`ordem`, `m`.`subordem`, `m`.`descricao_ordem`, `s`.`custo_hora`", {anoMes}) AndAlso
           classMySQL.Executar("DELETE FROM `mensal` WHERE `ano_mes` = @p0 AND `tipo` = 'HOMEMHORA'", {anoMes}) AndAlso
           classMySQL.Executar("INSERT INTO `mensal` (`ano_mes`, `tipo`, `modelo_ordem`, `valor_total`) SELECT `ano_mes`, 'HOMEMHORA', `tipo_ordem`, SUM(`valor_total`) " &
                               "FROM `mensal_colaborador` WHERE `ano_mes` = @p0 GROUP BY `ano_mes`, `tipo_ordem`", {anoMes}) AndAlso
           classMySQL.Executar("UPDATE `configuracoes` SET `valor` = @p0 WHERE `nome` = 'ano_mes'", {proximo}) Then
            classPrincipal.GravaRastreamento("Encerrou o mês " & lblMes.Text & ".")
            MsgBox("Mês " & lblMes.Text & " encerrado com sucesso!", MsgBoxStyle.Information)
            MostrarMes()
            If TypeOf Owner Is frmPrincipal Then CType(Owner, frmPrincipal).labelMesAbertoValor.Text = lblMes.Text
        Else
            MsgBox("Ocorreu um erro ao encerrar o mês!" & vbNewLine & classMySQL.dbConnection.Errors(0).Description, MsgBoxStyle.Critical)
        End If
    End Sub

End Class
