Imports MySqlConnector

''' <summary>
''' Ferramentas > Banco de dados > Restaurar backup: the window of frmMySqlBackUp that reads a backup
''' .sql file back into the program's database, in place of its tables' rows.
''' </summary>
Public Class frmMySqlRestore
    Inherits frmMySqlBackUp

    Public Sub New()
        Me.Text = "Restaurar Backup"
    End Sub

    Protected Overrides Function Dialogo() As FileDialog
        Return New OpenFileDialog With {.Filter = "Arquivos SQL (*.sql)|*.sql"}
    End Function

    Protected Overrides Function Processar(ByVal mb As MySqlBackup) As String
        If MsgBox("Os dados atuais serão substituídos pelos do backup." & vbNewLine & vbNewLine & "Deseja continuar?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Restaurar Backup") = MsgBoxResult.No Then Return ""
        mb.ImportFromFile(txtArquivo.Text.Trim)
        Return "Backup restaurado com sucesso!"
    End Function
End Class
