''' <summary>
''' Brands' registration over the shared form, with the search columns taken from modPesquisa.
''' </summary>
Public Class frmCadastroMarca

    Public Sub New()
        InitializeComponent()
        Tabela = "`marca`"
        NaoCadastrado = "Marca não cadastrada!"
        p6Colunas = modPesquisa.p6Marca
        p7ColunasLista = modPesquisa.p7Marca
        p8ColunasFiltro = modPesquisa.p8Marca
    End Sub
End Class
