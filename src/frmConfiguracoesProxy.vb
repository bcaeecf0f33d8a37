''' <summary>
''' The proxy settings, kept with the other settings (the update stand-in reads a folder and goes
''' through no proxy): the configuracoes rows proxy.endereco, proxy.porta, proxy.usuario and proxy.senha (each field holds its row's name
''' in Tag).
''' </summary>
Public Class frmConfiguracoesProxy

    Private ReadOnly Property Campos As TextBox()
        Get
            Return {txtEndereco, txtPorta, txtUsuario, txtSenha}
        End Get
    End Property

    Private Sub frmConfiguracoesProxy_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For Each campo In Campos
            campo.Text = GetConfig(campo.Tag, Nothing, "", "")
        Next
    End Sub

    Private Sub btSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSalvar.Click
        For Each campo In Campos
            If Not Executar("REPLACE INTO `configuracoes` (`nome`, `valor`) VALUES (@p0, @p1)", {campo.Tag, campo.Text.Trim}) Then
                MsgBox("Ocorreu um erro ao gravar as configurações de proxy!" & vbNewLine & vbNewLine & dbConnection.Errors(0).Description, MsgBoxStyle.Critical)
                Exit Sub
            End If
        Next
        MsgBox("Registro salvo com sucesso.", MsgBoxStyle.Information)
    End Sub

    Private Sub txtPorta_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPorta.KeyPress
        SomenteInteger(e.KeyChar, txtPorta, False)
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Me.Close()
    End Sub
End Class
