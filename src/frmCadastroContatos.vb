Imports Modulos.classPrincipal

''' <summary>The suppliers' contacts, kept in the almox database that bd.integracao.almox names.</summary>
Public Class frmCadastroContatos

    Private bdAlmox As String = GetConfig("bd.integracao.almox", Nothing, "", "")

    Public Sub New()
        InitializeComponent()
        Tabela = bdAlmox & ".`fornecedor_contato`"
        NaoCadastrado = "Contato não cadastrado!"
    End Sub

    Protected Overrides Sub Pesquisar()
        PesquisarContato(Me, "Localizar", bdAlmox)
    End Sub
End Class
