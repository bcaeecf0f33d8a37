Imports Modulos.classPrincipal
Imports Modulos.classMySQL

''' <summary>
''' The program's first window: the login and password are checked against nss.usuario; on success
''' classPrincipal.usuario holds the user and frmPrincipal opens (and closes this window).
''' </summary>
Public Class frmLogin

    Private Sub btEntrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btEntrar.Click
        Dim rs As New ADODB.Recordset

        If txtLogin.Text.Trim = "" Then
            MsgBox("Informe o login!", MsgBoxStyle.Exclamation, strTituloMensagem)
            txtLogin.Select()
            Exit Sub
        End If
        If txtSenha.Text = "" Then
            MsgBox("Informe a senha!", MsgBoxStyle.Exclamation, strTituloMensagem)
            txtSenha.Select()
            Exit Sub
        End If

        ' Only the trimmed login is bound as @p0. The password is checked in code below, so an
        ' unknown user and a wrong password get different messages.
        If Not Consultar("SELECT `id`, `nome`, `login`, `senha`, `perfil_menus` FROM `nss`.`usuario` WHERE `login` = @p0", rs, {txtLogin.Text.Trim}) Then
            ' The message shows the first error in the connection's error collection.
            MsgBox("Não foi possível acessar o banco de dados!" & vbNewLine & vbNewLine & dbConnection.Errors(0).Description, MsgBoxStyle.Critical, strTituloMensagem)
            Exit Sub
        End If
        If rs.EOF Then
            MsgBox("Usuário não cadastrado!", MsgBoxStyle.Exclamation, strTituloMensagem)
            txtLogin.Select()
            txtLogin.SelectAll()
            Exit Sub
        End If
        ' The stored password is compared with the typed text exactly, untrimmed and
        ' case-sensitive.
        If rs("senha").Value.ToString <> txtSenha.Text Then
            MsgBox("Senha inválida!", MsgBoxStyle.Exclamation, strTituloMensagem)
            txtSenha.Clear()
            txtSenha.Select()
            Exit Sub
        End If

        ' These values fill the shared usuario that other forms read. For example,
        ' frmLancamentoCusto writes usuario.id and usuario.nome into each cost it saves.
        usuario.id = rs("id").Value
        usuario.nome = rs("nome").Value.ToString
        usuario.login = rs("login").Value.ToString
        usuario.senha = rs("senha").Value.ToString
        usuario.perfil_menus = rs("perfil_menus").Value

        Dim f As New frmPrincipal
        ' frmPrincipal is shown modeless, so this handler returns as soon as it opens.
        f.Show()
    End Sub

    Private Sub btSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSair.Click
        Me.Close()
    End Sub

End Class
