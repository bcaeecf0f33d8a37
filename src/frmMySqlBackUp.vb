Imports MySqlConnector

''' <summary>
''' Ferramentas > Banco de dados > Criar backup: writes the program's database (the one the settings
''' file names) to the .sql file given, with MySqlBackup.NET. frmMySqlRestore reads one back.
''' </summary>
Public Class frmMySqlBackUp

    ''' <summary>The window that picks the file.</summary>
    Protected Overridable Function Dialogo() As FileDialog
        Return New SaveFileDialog With {.Filter = "Arquivos SQL (*.sql)|*.sql", .FileName = "backup_" & Format(Now, "yyyyMMdd_HHmm") & ".sql"}
    End Function

    ''' <summary>Does the work on the open connection; the message to show, "" when given up.</summary>
    Protected Overridable Function Processar(ByVal mb As MySqlBackup) As String
        mb.ExportToFile(txtArquivo.Text.Trim)
        Return "Backup criado com sucesso!"
    End Function

    Private Sub btProcurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btProcurar.Click
        Using dlg = Dialogo()
            If dlg.ShowDialog(Me) = DialogResult.OK Then txtArquivo.Text = dlg.FileName
        End Using
    End Sub

    Private Sub btExecutar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btExecutar.Click
        Dim mensagem As String = TestarCampos({txtArquivo})
        If mensagem.Length > 0 Then
            MsgBox(mensagem, MsgBoxStyle.Exclamation, "Informação requerida")
            Exit Sub
        End If

        Try
            Me.Cursor = Cursors.WaitCursor
            Using con As New MySqlConnection(MontarStringConexao(LerConfiguracao())), cmd As New MySqlCommand("", con), mb As New MySqlBackup(cmd)
                con.Open()
                mensagem = Processar(mb)
            End Using
            Me.Cursor = Cursors.Default
            If mensagem <> "" Then MsgBox(mensagem, MsgBoxStyle.Information)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox("Ocorreu um erro no banco de dados!" & vbNewLine & vbNewLine & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Me.Close()
    End Sub
End Class
