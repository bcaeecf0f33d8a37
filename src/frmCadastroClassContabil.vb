''' <summary>The Vida accounting classifications (code and description) that the costs are booked under.</summary>
Public Class frmCadastroClassContabil

    Public Sub New()
        InitializeComponent()
        Tabela = "`class_contabil`"
        NaoCadastrado = "Classificação contábil não cadastrada!"
        p6Colunas = {{"Código", "D"}, {"Classificação", "E"}, {"Descrição", "E"}}
        p7ColunasLista = {"id", "classificacao", "descricao"}
        p8ColunasFiltro = p7ColunasLista
    End Sub
End Class
