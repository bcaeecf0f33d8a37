Imports System.IO
Imports MySqlConnector

''' <summary>
''' The connection settings file that classMySQL reads (host, port, user, password, database; each
''' field holds its key in Tag). Testar opens a connection with the fields and shows the server's
''' answer; Salvar writes them, keeping the file's other keys, and the next query connects with them.
''' </summary>
Public Class frmMySqlConfig

    Private ReadOnly Property Campos As TextBox()
        Get
            Return {txtHost, txtPorta, txtUsuario, txtSenha, txtBanco}
        End Get
    End Property

    ''' <summary>The settings file's keys with the fields' values in place of their own.</summary>
    Private Function Valores() As Dictionary(Of String, String)
        Dim v = LerConfiguracao()
        For Each campo In Campos
            v(campo.Tag) = campo.Text.Trim
        Next
        Return v
    End Function

    Private Sub frmMySqlConfig_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim v = LerConfiguracao()
        For Each campo In Campos
            If v.ContainsKey(campo.Tag) Then campo.Text = v(campo.Tag)
        Next
    End Sub

    Private Sub btTestar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btTestar.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            Using con As New MySqlConnection(MontarStringConexao(Valores()))
                con.Open()
            End Using
            MsgBox("Conexão realizada com sucesso!", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox("Não foi possível conectar ao banco de dados!" & vbNewLine & vbNewLine & ex.Message, MsgBoxStyle.Critical)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSalvar.Click
        Dim mensagem As String = TestarCampos({txtHost, txtPorta, txtUsuario, txtBanco})
        If mensagem.Length > 0 Then
            MsgBox(mensagem, MsgBoxStyle.Exclamation, "Informação requerida")
            Exit Sub
        End If

        File.WriteAllLines(ArquivoConfiguracao, Valores().Select(Function(p) p.Key & "=" & p.Value))
        Desconectar()
        MsgBox("Registro salvo com sucesso.", MsgBoxStyle.Information)
    End Sub

    Private Sub txtPorta_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPorta.KeyPress
        SomenteInteger(e.KeyChar, txtPorta, False)
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Me.Close()
    End Sub
End Class
