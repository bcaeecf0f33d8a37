''' <summary>
''' Booking types' registration over the shared form; these are the types frmAgendaVeiculo offers.
''' </summary>
Public Class frmCadastroTipoAgenda

    Public Sub New()
        InitializeComponent()
        Tabela = "`tipo_agenda`"
        NaoCadastrado = "Tipo de agenda não cadastrado!"
        p6Colunas = modPesquisa.p6Tipo_agenda
        p7ColunasLista = modPesquisa.p7Tipo_agenda
        p8ColunasFiltro = modPesquisa.p8Tipo_agenda
    End Sub
End Class
