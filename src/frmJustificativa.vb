' Collects a written justification for a year-month period and inserts it as one row in
' vida_justificativa, together with the current user's id and name and the time from
' classPrincipal.GetDataHoraMySQL. The caller sets varAnoMes before saving. Salvar checks the text
' with VerificarCampos, builds the SQL with EscaparSQL on the free-text values, and returns
' whether the insert succeeded. The window's close box is suppressed, and btSalvar enables
' btFechar only after a successful save.
Imports Modulos

Public Class frmJustificativa

    ''' <summary>
    ''' btFechar_Click sets this to 1 just before closing, so a caller can read it after the form is
    ''' gone to see it was left through that button.
    ''' </summary>
    Public frmDesabilitado As Integer = 0

    ''' <summary>
    ''' Goes into ano_mes as a quoted value and stays 0 unless the caller assigns it first.
    ''' </summary>
    Public varAnoMes As Integer = 0

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            ' Adiciona CS_NOCLOSE ao parâmetro de criação do formulário
            Dim cp As CreateParams = MyBase.CreateParams
            '  Desabilita o botão de fechar
            cp.ClassStyle = cp.ClassStyle Or &H200 'CS_NOCLOSE
            Return cp
        End Get
    End Property

    Private Sub btCancelar_Click(sender As System.Object, e As System.EventArgs) Handles btCancelar.Click
        txtJustificativa.Text = String.Empty
        txtJustificativa.Focus()
    End Sub

    Private Sub frmJustificativa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtJustificativa.Focus()
    End Sub

    Private Sub btSalvar_Click(sender As System.Object, e As System.EventArgs) Handles btSalvar.Click
        ' A failed save disables btFechar again, even if an earlier save had enabled it.
        If Salvar() = False Then
            btFechar.Enabled = False
        Else
            btFechar.Enabled = True
        End If
    End Sub

    Public Function Salvar() As Boolean

        'Objetos
        Dim strSQL As String = ""
        Try
            Me.Cursor = Cursors.WaitCursor

            If VerificarCampos() = False Then
                ' There is no Finally block, so every exit path resets the cursor itself.
                Me.Cursor = Cursors.Default
                Return False
            End If

            strSQL = "insert into vida_justificativa set "
            ' varAnoMes and the user id are numbers and are concatenated directly; only the text
            ' fields pass through EscaparSQL.
            strSQL &= "ano_mes = '" & varAnoMes & "', "
            strSQL &= "justificativa = '" & EscaparSQL(txtJustificativa.Text.Trim) & "', "
            strSQL &= "id_usuario = " & classPrincipal.usuario.id & ", "
            strSQL &= "nome_usuario = '" & EscaparSQL(classPrincipal.usuario.nome) & "', "
            strSQL &= "data_hora_usuario = '" & Format(classPrincipal.GetDataHoraMySQL(), "yyyy-MM-dd HH:mm:ss") & "' "

            classMySQL.Executar(strSQL, True, True, 0)

            MsgBox("Justificativa gravada com sucesso!", MsgBoxStyle.Information)
            Me.Cursor = Cursors.Default
            Return True

        Catch ex As Exception
            MsgBox("Problema ao salvar a justificativa: " & ex.Message, MsgBoxStyle.Critical)
            Me.Cursor = Cursors.Default
            Return False

        End Try

    End Function

    Private Function EscaparSQL(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        ' Backslashes are doubled and single quotes are doubled, so O'Brien\x becomes O''Brien\\x
        ' inside the quoted literal.
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

    Public Function VerificarCampos() As Boolean

        If txtJustificativa.Text.Trim = String.Empty Then
            MsgBox("A justificativa não foi informada!", MsgBoxStyle.Critical)
            Return False
        ElseIf Len(txtJustificativa.Text.Trim) < 10 Then
            MsgBox("A justificativa deve ter pelo menos 10 caracteres!", MsgBoxStyle.Critical)
            Return False
        Else
            Return True
        End If

    End Function

    Private Sub btFechar_Click(sender As System.Object, e As System.EventArgs) Handles btFechar.Click
        frmDesabilitado = 1
        Me.Close()
    End Sub

End Class
