Imports Modulos

Public Class ModulosTests
    Implements IClassFixture(Of Banco)


    ''' <summary>
    ''' Returns the first item of that name on any ToolStrip placed directly on the form; First
    ''' throws when no strip has it.
    ''' </summary>
    Private Shared Function Botao(f As Form, nome As String) As ToolStripItem
        Return f.Controls.OfType(Of ToolStrip)().Select(Function(t) t.Items(nome)).First(Function(b) b IsNot Nothing)
    End Function

    <Fact>
    Public Sub JustificativaGravadaComONomeDoUsuario()
        Dim f As frmJustificativa = Nothing
        Ui.Run(Sub()
                   f = New frmJustificativa With {.varAnoMes = 202611}
                   f.Show()
                   ' The first save has no text and the second only a short one; each is refused
                   ' with its own message.
                   Botao(f, "btSalvar").PerformClick()
                   Campo(f, "txtJustificativa").Text = "Atrasou"
                   Botao(f, "btSalvar").PerformClick()
                   ' Closing stays disabled while no justification has been saved.
                   Assert.False(Botao(f, "btFechar").Enabled)
                   ' The accepted text contains a single quote, so reading it back checks it is
                   ' stored as typed.
                   Campo(f, "txtJustificativa").Text = "Ordem d'água fechada fora do mês"
                   Botao(f, "btSalvar").PerformClick()
                   Botao(f, "btFechar").PerformClick()
               End Sub)
        Assert.Equal({"A justificativa não foi informada!", "A justificativa deve ter pelo menos 10 caracteres!", "Justificativa gravada com sucesso!"}, Ui.Mensagens)
        ' After a successful save and close, frmDesabilitado is 1.
        Assert.Equal(1, f.frmDesabilitado)
        Assert.Equal("Ordem d'água fechada fora do mês", Banco.Valor("SELECT justificativa FROM vida_justificativa WHERE ano_mes = 202611"))
        Assert.Equal("Administrador", Banco.Valor("SELECT nome_usuario FROM vida_justificativa WHERE ano_mes = 202611"))
    End Sub

    <Fact>
    Public Sub OrdemBloqueadaForaDoMesAberto()
        ' With this open month, a date inside it is not blocked, one in the previous month is, and
        ' Date.MinValue is not blocked.
        Banco.Executar("UPDATE configuracoes SET valor = '202612' WHERE nome = 'ano_mes'")
        Assert.False(OrdemBloqueada(#2026-12-10#, "vida"))
        Assert.True(OrdemBloqueada(#2026-11-30#, "vida"))
        Assert.False(OrdemBloqueada(Date.MinValue, "vida"))
    End Sub

End Class
