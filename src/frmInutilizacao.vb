Imports Modulos

''' <summary>
''' Asks why the document id_docto of type tipo_docto is made void; with a reason given, keeps it in
''' the tracking log and calls metodo_origem on form_origem, which voids the document.
''' </summary>
Public Class frmInutilizacao

    Public id_docto As String = String.Empty
    Public tipo_docto As String = String.Empty
    Public form_origem As Form
    Public metodo_origem As String = String.Empty

    Private Sub frmInutilizacao_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        lblDocumento.Text = "Documento " & tipo_docto & " N.º " & id_docto
    End Sub

    Private Sub btConfirmar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btConfirmar.Click
        If txtMotivo.Text.Trim.Length = 0 Then
            MessageBox.Show("Informe o motivo da inutilização.", classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtMotivo.Select()
        Else
            classPrincipal.GravaRastreamento("Documento " & tipo_docto & " N.º " & id_docto & " inutilizado. Motivo: " & txtMotivo.Text.Trim)
            CallByName(form_origem, metodo_origem, CallType.Method)
            Close()
        End If
    End Sub

End Class
