Public Class frmMovimentoSalario

    Private Sub btNovo_Click(sender As Object, e As EventArgs) Handles btNovo.Click

    End Sub

    Public Sub Localizar(id As Double)

    End Sub

    Private Sub Salvar()

    End Sub

    Private Sub Excluir(id As Double)

    End Sub

    Private Sub btFechar_Click(sender As Object, e As EventArgs) Handles btFechar.Click
        ' Closing a form shown with ShowDialog only hides it; the caller disposes it.
        Me.Close()
    End Sub

End Class
