Imports Modulos

''' <summary>
''' Pesquisa dos custos lançados (custo_outros) por período e veículo. O custo escolhido abre no
''' lançamento de custos.
''' </summary>
Public Class frmPesquisaCusto

    Private Sub frmPesquisaCusto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The period starts on the first day of the current month and ends today; on 17 March, for
        ' example, it runs from 1 March to 17 March.
        dtpInicio.Value = DateSerial(Now.Year, Now.Month, 1)
        dtpFim.Value = Now
    End Sub

    Private Sub frmPesquisaCusto_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        ElseIf e.KeyCode = Keys.Enter And lvCustos.Focused Then
            btAbrir.PerformClick()
        End If
    End Sub

    Private Sub btFechar_Click(sender As Object, e As EventArgs) Handles btFechar.Click
        Me.Close()
    End Sub

    Private Sub btPesquisar_Click(sender As Object, e As EventArgs) Handles btPesquisar.Click
        Dim rs As New ADODB.Recordset
        lvCustos.Items.Clear()
        ' Both dates are passed without their time and BETWEEN includes both ends. The vehicle
        ' text is wrapped in %, so "ABC" matches "XABCY". Empty text matches every row, and IFNULL
        ' lets costs with no vehicle match it too.
        If classMySQL.Consultar("SELECT `id`, `data`, `descricao_tipo_custo`, `descricao_veiculo`, `descricao_fornecedor`, `valor` FROM `custo_outros` " &
                                "WHERE `data` BETWEEN @p0 AND @p1 AND IFNULL(`descricao_veiculo`, '') LIKE @p2 ORDER BY `data`, `id`", rs,
                                {dtpInicio.Value.Date, dtpFim.Value.Date, "%" & txtVeiculo.Text.Trim & "%"}) Then
            While Not rs.EOF
                ' The id is padded to five digits, so 42 shows as "00042"; the Abrir handler turns
                ' it back into 42 with CDbl.
                With lvCustos.Items.Add(Format(rs("id").Value, "00000"))
                    .SubItems.Add(Format(rs("data").Value, "dd/MM/yyyy"))
                    .SubItems.Add(rs("descricao_tipo_custo").Value.ToString())
                    .SubItems.Add(rs("descricao_veiculo").Value.ToString())
                    .SubItems.Add(rs("descricao_fornecedor").Value.ToString())
                    ' A null value is shown as zero, in the Standard format of two decimals.
                    .SubItems.Add(Format(CDbl(IIf(IsDBNull(rs("valor").Value), 0, rs("valor").Value)), "Standard"))
                End With
                rs.MoveNext()
            End While
        End If
        ' The message also appears when the query fails, because the list was cleared beforehand.
        If lvCustos.Items.Count = 0 Then MsgBox("Nenhum custo encontrado!", MsgBoxStyle.Exclamation)
    End Sub

    ''' <summary>
    ''' This handler serves both a double-click and the Abrir button. With no row selected, nothing
    ''' happens.
    ''' </summary>
    Private Sub lvCustos_DoubleClick(sender As Object, e As EventArgs) Handles lvCustos.DoubleClick, btAbrir.Click
        If lvCustos.SelectedItems.Count = 0 Then Exit Sub
        Dim f As New frmLancamentoCusto
        f.Show(Me)
        f.LocalizarCusto(CDbl(lvCustos.SelectedItems(0).Text))
    End Sub

End Class
