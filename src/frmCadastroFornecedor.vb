Imports Modulos.classPrincipal

''' <summary>The suppliers, kept in the almox database that bd.integracao.almox names.</summary>
Public Class frmCadastroFornecedor

    Private bdAlmox As String = GetConfig("bd.integracao.almox", Nothing, "", "")

    Public Sub New()
        InitializeComponent()
        Tabela = bdAlmox & ".`fornecedor`"
        NaoCadastrado = "Fornecedor não cadastrado!"
    End Sub

    Protected Overrides Sub Pesquisar()
        PesquisarFornecedor(Me, "Localizar", bdAlmox, "", "nome")
    End Sub
End Class
