Imports Modulos

''' <summary>
''' For one order of the Vida database: the vehicle movements booked on it (voided ones left out) and
''' the staff hours booked on it in movto_colaborador.
''' </summary>
Public Class frmPesquisaOrdem

    ''' <summary>
    ''' Holds the Vida database name, read once on load. It is used as the schema prefix in the
    ''' order query.
    ''' </summary>
    Private strBdVida As String = String.Empty

    Private Sub frmPesquisaOrdem_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        strBdVida = classPrincipal.GetConfig("bd.integracao.vida", Nothing, "", "")
    End Sub

    Private Sub btPesquisarOrdem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btPesquisarOrdem.Click
        ' A blank or whitespace-only name shows the configuration hint instead of searching.
        If strBdVida.Trim.Length = 0 Then
            MessageBox.Show("Não foi possível localizar a integração com o módulo Vida.NET!" & vbNewLine & vbNewLine &
                            "Verifique a propriedade `bd.integracao.vida` na configuração.",
                            classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ' The callback is passed by name as a string, which the compiler does not check, so
            ' renaming LocalizarOrdem breaks it without warning.
            PesquisarOrdem(Me, "LocalizarOrdem", strBdVida)
        End If
    End Sub

    Private Sub txtCodigoOrdem_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtCodigoOrdem.KeyDown
        If e.KeyCode = Keys.F3 Then
            btPesquisarOrdem.PerformClick()
        ElseIf e.KeyCode = Keys.Enter And txtCodigoOrdem.Text.Length > 0 Then
            ' Val reads only the leading number, so "12a" searches for order 12.
            LocalizarOrdem(Val(txtCodigoOrdem.Text))
        End If
    End Sub

    Public Sub LocalizarOrdem(ByVal id As Double)
        Dim rs As New ADODB.Recordset
        ' Everything is cleared first, so a missing order or a failed query leaves nothing from
        ' the previous order on screen.
        txtOrdem.Clear()
        txtSubOrdem.Clear()
        txtDescricao.Clear()
        lvVeiculos.Items.Clear()
        lvColaboradores.Items.Clear()
        ' Only cad_ordem is read from the Vida database. The two list queries below use the
        ' connection's own database.
        If classMySQL.Consultar("SELECT `cod_ordem`, `sub_ordem`, `descricao` FROM " & strBdVida & ".`cad_ordem` WHERE `id_ordem` = @p0", rs, {id}) Then
            If rs.RecordCount > 0 Then
                ' The typed code is rewritten padded, so 7 shows as "00007".
                txtCodigoOrdem.Text = Format(id, "00000")
                txtOrdem.Text = rs("cod_ordem").Value.ToString()
                txtSubOrdem.Text = rs("sub_ordem").Value.ToString()
                txtDescricao.Text = rs("descricao").Value.ToString()
                ' Distance is arrival km minus departure km, with a missing reading counted as 0.
                ' For example, arrival 1250 with no departure gives 1250. Movements with a
                ' data_cancelamento are left out.
                PreencherLista(lvVeiculos, "SELECT LPAD(m.`id`, 5, '0'), m.`data`, m.`descricao_veiculo`, m.`indicativo`, m.`placa`, " &
                               "IFNULL(m.`km_chegada`, 0) - IFNULL(m.`km_saida`, 0) FROM `movto_veiculo` m " &
                               "JOIN `movto_veiculo_ordem` o ON o.`id_movto_veiculo` = m.`id` " &
                               "WHERE o.`id_ordem` = @p0 AND ISNULL(m.`data_cancelamento`) ORDER BY m.`data`, m.`id`", id)
                PreencherLista(lvColaboradores, "SELECT LPAD(`id_colaborador`, 5, '0'), `nome_colaborador`, `data`, `descricao_evento`, `quantidade_horas` " &
                               "FROM `movto_colaborador` WHERE `id_ordem` = @p0 ORDER BY `data`, `nome_colaborador`", id)
            Else
                MessageBox.Show("Ordem não encontrada!", classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            ' The recordset is closed only when the query succeeded, whether or not the order was
            ' found.
            rs.Close()
        End If
    End Sub

    Private Sub btFechar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btFechar.Click
        Close()
    End Sub

End Class
