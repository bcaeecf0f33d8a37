Imports System.IO

''' <summary>Ajuda > Notas da versão: the notes of the program's versions, from changelog.txt in the program folder.</summary>
Public Class frmChangeLog

    Private Sub frmChangeLog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strArquivo As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "changelog.txt")

        Me.Text = "Notas da versão " & Application.ProductVersion
        If File.Exists(strArquivo) Then
            Me.txtNotas.Text = File.ReadAllText(strArquivo)
        Else
            Me.txtNotas.Text = "Arquivo de notas da versão não encontrado!"
        End If
    End Sub

    Private Sub frmChangeLog_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
End Class
