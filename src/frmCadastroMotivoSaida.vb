''' <summary>
''' Reasons for exit registered over the shared form, searched through PesquisarMotivoSaida.
''' </summary>
Public Class frmCadastroMotivoSaida

    Public Sub New()
        InitializeComponent()
        Tabela = "`motivo_saida`"
        NaoCadastrado = "Motivo da saída não cadastrado!"
    End Sub

    Protected Overrides Sub Pesquisar()
        PesquisarMotivoSaida(Me, "Localizar")
    End Sub
End Class
