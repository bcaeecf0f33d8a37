''' <summary>
''' [MANUTENÇÃO] > Testes: checks that each database that a configuracoes row bd.integracao.* names
''' is on the server, as the forms that read those rows need.
''' </summary>
Public Class frmTestes

    Private Sub btExecutar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btExecutar.Click
        Dim rs As New ADODB.Recordset
        Dim rsBanco As New ADODB.Recordset

        lvTestes.Items.Clear()
        If Consultar("SELECT `nome`, `valor` FROM `configuracoes` WHERE `nome` LIKE 'bd.integracao.%' ORDER BY `nome`", rs, True, True) Then
            Do While Not rs.EOF
                Dim bolExiste As Boolean = Consultar("SELECT `SCHEMA_NAME` FROM `information_schema`.`SCHEMATA` WHERE `SCHEMA_NAME` = @p0", rsBanco, {rs("valor").Value}) AndAlso rsBanco.RecordCount > 0
                With lvTestes.Items.Add(rs("nome").Value.ToString)
                    .SubItems.Add(rs("valor").Value.ToString)
                    .SubItems.Add(If(bolExiste, "OK", "Não encontrado"))
                End With
                rs.MoveNext()
            Loop
        End If
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Me.Close()
    End Sub
End Class
