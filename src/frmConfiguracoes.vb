''' <summary>
''' The configuracoes rows (nome, valor) that GetConfig reads. A row chosen in the list comes into
''' the fields; Salvar writes the fields' row, changing it or adding it when the name is new.
''' </summary>
Public Class frmConfiguracoes

    ''' <summary>
    ''' The list is rebuilt from scratch. Each item's Text is the name and its sub-item 1 the value,
    ''' which the selection handler reads back.
    ''' </summary>
    Private Sub Listar()
        Dim rs As New ADODB.Recordset
        lvConfiguracoes.Items.Clear()
        If Consultar("SELECT `nome`, `valor` FROM `configuracoes` ORDER BY `nome`", rs, True, True) Then
            Do While Not rs.EOF
                lvConfiguracoes.Items.Add(rs("nome").Value.ToString).SubItems.Add(rs("valor").Value.ToString)
                rs.MoveNext()
            Loop
        End If
    End Sub

    Private Sub frmConfiguracoes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Listar()
    End Sub

    Private Sub lvConfiguracoes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvConfiguracoes.SelectedIndexChanged
        ' While the selection changes, the event can fire with nothing selected; the fields then
        ' keep what they hold.
        If lvConfiguracoes.SelectedItems.Count > 0 Then
            txtNome.Text = lvConfiguracoes.SelectedItems(0).Text
            txtValor.Text = lvConfiguracoes.SelectedItems(0).SubItems(1).Text
        End If
    End Sub

    Private Sub btSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSalvar.Click
        ' Only the name is required; the value may be saved empty.
        Dim mensagem As String = TestarCampos({txtNome})
        If mensagem.Length > 0 Then
            MsgBox(mensagem, MsgBoxStyle.Exclamation, "Informação requerida")
            Exit Sub
        End If

        ' Name and value are trimmed before writing, so " x " and "x" are the same name. On
        ' success the list is rebuilt to show the saved row.
        If Executar("REPLACE INTO `configuracoes` (`nome`, `valor`) VALUES (@p0, @p1)", {txtNome.Text.Trim, txtValor.Text.Trim}) Then
            Listar()
            MsgBox("Registro salvo com sucesso.", MsgBoxStyle.Information)
        Else
            ' The message adds the description of the first error on the connection.
            MsgBox("Ocorreu um erro ao gravar a configuração!" & vbNewLine & vbNewLine & dbConnection.Errors(0).Description, MsgBoxStyle.Critical)
        End If
    End Sub

    Private Sub btNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btNovo.Click
        ' New clears only the fields and puts the cursor on the name; the list and its selection
        ' are left as they are.
        txtNome.Clear()
        txtValor.Clear()
        txtNome.Select()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Me.Close()
    End Sub
End Class
