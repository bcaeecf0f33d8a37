''' <summary>
''' Collaborators' registration over the shared form, with its own search through
''' PesquisarColaborador.
''' </summary>
Public Class frmCadastroColaborador

    Public Sub New()
        InitializeComponent()
        Tabela = "`colaborador`"
        NaoCadastrado = "Colaborador não cadastrado!"
    End Sub

    Protected Overrides Sub Pesquisar()
        PesquisarColaborador(Me, "Localizar")
    End Sub
End Class
