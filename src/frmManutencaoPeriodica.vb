Imports Modulos

''' <summary>
''' Manutenções periódicas ainda não concluídas que vencem por data (nos próximos 30 dias ou já
''' vencidas) ou por km (o km do veículo a menos de 500 km do km da próxima), como nos alertas da
''' tela principal. A manutenção escolhida é marcada como concluída na data informada.
''' </summary>
Public Class frmManutencaoPeriodica

    Private Sub frmManutencaoPeriodica_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The completion date defaults to now. The update in btConcluir stores only its date part.
        dtpConclusao.Value = Now
        Listar()
    End Sub

    Private Sub frmManutencaoPeriodica_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub btFechar_Click(sender As Object, e As EventArgs) Handles btFechar.Click
        Me.Close()
    End Sub

    Private Sub btAtualizar_Click(sender As Object, e As EventArgs) Handles btAtualizar.Click
        Listar()
    End Sub

    Private Sub btPesquisar_Click(sender As Object, e As EventArgs) Handles btPesquisar.Click
        ' The search offers only maintenance rows not yet concluded, and it returns the chosen row
        ' through Localizar, which it calls by name.
        PesquisarManutencaoVeiculo(Me, "Localizar", "ISNULL(`data_manutencao_concluida`)")
    End Sub

    ''' <summary>
    ''' Refreshing also clears the chosen code and description, so after a reload nothing can be
    ''' concluded until a row is picked again.
    ''' </summary>
    Private Sub Listar()
        Dim rs As New ADODB.Recordset
        lvManutencao.Items.Clear()
        txtCodigo.Clear()
        txtDescricao.Clear()
        ' A row is listed when it is not concluded and either its due date is at most 30 days away
        ' (negative DATEDIFF means already overdue) or the vehicle's km plus 500 exceeds the next
        ' km. For example, with the next km at 10,000, a vehicle at 9,600 km gives 10,100 and is
        ' listed, while one at 9,400 km gives 9,900 and is not. A vehicle with no km counts as 0.
        If classMySQL.Consultar("SELECT `m`.`id`, `m`.`descricao_veiculo`, `t`.`descricao`, `m`.`data_proxima_manutencao_periodica`, " &
                                "`m`.`km_proxima_manutencao_periodica`, IFNULL(`v`.`km`, 0) AS `km` FROM `manutencao_periodica` `m` " &
                                "LEFT JOIN `veiculo` `v` ON `v`.`id` = `m`.`id_veiculo` LEFT JOIN `tipo_custo` `t` ON `t`.`id` = `m`.`id_tipo_custo` " &
                                "WHERE ISNULL(`m`.`data_manutencao_concluida`) AND (DATEDIFF(`m`.`data_proxima_manutencao_periodica`, CURRENT_DATE()) <= 30 " &
                                "OR IFNULL(`v`.`km`, 0) + 500 > `m`.`km_proxima_manutencao_periodica`) ORDER BY `m`.`data_proxima_manutencao_periodica`", rs, True, True) Then
            While Not rs.EOF
                ' The id is padded to five digits, and the selection handler turns it back into a
                ' number with CDbl.
                With lvManutencao.Items.Add(Format(rs("id").Value, "00000"))
                    .SubItems.Add(rs("descricao_veiculo").Value.ToString())
                    .SubItems.Add(rs("descricao").Value.ToString())
                    .SubItems.Add(Format(rs("data_proxima_manutencao_periodica").Value, "dd/MM/yyyy"))
                    .SubItems.Add(rs("km_proxima_manutencao_periodica").Value.ToString())
                    .SubItems.Add(rs("km").Value.ToString())
                End With
                rs.MoveNext()
            End While
        End If
    End Sub

    Private Sub lvManutencao_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvManutencao.SelectedIndexChanged
        ' Picking a row loads it at once, so the code box always follows the current list
        ' selection.
        If lvManutencao.SelectedItems.Count > 0 Then Localizar(CDbl(lvManutencao.SelectedItems(0).Text))
    End Sub

    ''' <summary>
    ''' This method is public so the search dialog can call it. It fills the code only for an
    ''' existing, unconcluded row. In every other case the fields stay cleared, which stops
    ''' btConcluir from acting on them.
    ''' </summary>
    Public Sub Localizar(id As Double)
        Dim rs As New ADODB.Recordset
        txtCodigo.Clear()
        txtDescricao.Clear()
        If classMySQL.Consultar("SELECT `descricao_veiculo`, `data_manutencao_concluida` FROM `manutencao_periodica` WHERE `id` = @p0", rs, {id}) Then
            If rs.RecordCount = 0 Then
                MsgBox("Manutenção periódica não cadastrada!", MsgBoxStyle.Exclamation)
            ElseIf Not IsDBNull(rs("data_manutencao_concluida").Value) Then
                MsgBox("Esta manutenção já foi concluída em " & Format(rs("data_manutencao_concluida").Value, "dd/MM/yyyy") & "!", MsgBoxStyle.Exclamation)
            Else
                txtCodigo.Text = Format(id, "00000")
                txtDescricao.Text = rs("descricao_veiculo").Value.ToString()
            End If
        End If
    End Sub

    Private Sub btConcluir_Click(sender As Object, e As EventArgs) Handles btConcluir.Click
        ' An empty code means no pending maintenance is chosen, because Localizar fills the code
        ' only for such a row.
        If txtCodigo.Text = "" Then
            MsgBox("Selecione a manutenção a concluir!", MsgBoxStyle.Exclamation)
        ElseIf MsgBox("Confirma a conclusão da manutenção " & txtCodigo.Text & " em " & Format(dtpConclusao.Value, "dd/MM/yyyy") & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            ' On success the list reloads, and the concluded row drops out because the listing
            ' query excludes rows that have a completion date.
            If classMySQL.Executar("UPDATE `manutencao_periodica` SET `data_manutencao_concluida` = @p0 WHERE `id` = @p1", {dtpConclusao.Value.Date, CDbl(txtCodigo.Text)}) Then
                MsgBox("Manutenção concluída com sucesso!", MsgBoxStyle.Information)
                Listar()
            Else
                MsgBox("Ocorreu um erro ao concluir a manutenção!", MsgBoxStyle.Critical)
            End If
        End If
    End Sub

End Class
