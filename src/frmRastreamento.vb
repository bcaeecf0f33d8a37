''' <summary>
''' Ferramentas > Rastreamento de operações: the tracking rows that GravaRastreamento writes, of the
''' days of a period, of one user or of all.
''' </summary>
Public Class frmRastreamento

    Private Sub frmRastreamento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rs As New ADODB.Recordset
        cmbUsuario.Items.Add("(Todos)")
        If Consultar("SELECT `id`, `nome` FROM `nss`.`usuario` ORDER BY `nome`", rs, True, True) Then
            Do While Not rs.EOF
                cmbUsuario.Items.Add(Format(rs("id").Value, "00000") & " - " & rs("nome").Value.ToString)
                rs.MoveNext()
            Loop
        End If
        cmbUsuario.SelectedIndex = 0
    End Sub

    Private Sub btPesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPesquisar.Click
        Dim rs As New ADODB.Recordset
        ' The upper bound is the day after dtpFim and is exclusive, so every time on the end day
        ' counts: 01/03 to 05/03 gives data_hora >= 01/03 00:00 and < 06/03 00:00.
        Dim strSQL As String = "SELECT `data_hora`, `nome_usuario`, `maquina`, `descricao` FROM `rastreamento` WHERE `data_hora` >= @p0 AND `data_hora` < @p1 "

        ' The first item lists every user; the others begin with the user's id.
        If cmbUsuario.SelectedIndex > 0 Then strSQL &= "AND `id_usuario` = @p2 "

        ' The list is emptied first, so a failed query and an empty result both end with an empty
        ' list and the message below.
        lvRastreamento.Items.Clear()
        If Consultar(strSQL & "ORDER BY `data_hora`, `id`", rs, {dtpInicio.Value.Date, dtpFim.Value.Date.AddDays(1), Val(Strings.Left(cmbUsuario.Text, 5))}) Then
            Do While Not rs.EOF
                With lvRastreamento.Items.Add(Format(rs("data_hora").Value, "dd/MM/yyyy HH:mm:ss"))
                    .SubItems.Add(rs("nome_usuario").Value.ToString)
                    .SubItems.Add(rs("maquina").Value.ToString)
                    .SubItems.Add(rs("descricao").Value.ToString)
                End With
                rs.MoveNext()
            Loop
        End If

        If lvRastreamento.Items.Count = 0 Then MsgBox("Nenhuma operação encontrada no período!", MsgBoxStyle.Information)
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Me.Close()
    End Sub
End Class
