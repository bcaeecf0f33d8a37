Imports Modulos

Public Class ModulosTests
    Implements IClassFixture(Of Banco)


    Private Shared Function Botao(f As Form, nome As String) As ToolStripItem
        Return f.Controls.OfType(Of ToolStrip)().Select(Function(t) t.Items(nome)).First(Function(b) b IsNot Nothing)
    End Function

    <Fact>
    Public Sub JustificativaGravadaComONomeDoUsuario()
        Dim f As frmJustificativa = Nothing
        Ui.Run(Sub()
                   f = New frmJustificativa With {.varAnoMes = 202611}
                   f.Show()
                   Botao(f, "btSalvar").PerformClick()
                   Campo(f, "txtJustificativa").Text = "Atrasou"
                   Botao(f, "btSalvar").PerformClick()
                   Assert.False(Botao(f, "btFechar").Enabled)
                   Campo(f, "txtJustificativa").Text = "Ordem d'água fechada fora do mês"
                   Botao(f, "btSalvar").PerformClick()
                   Botao(f, "btFechar").PerformClick()
               End Sub)
        Assert.Equal({"A justificativa não foi informada!", "A justificativa deve ter pelo menos 10 caracteres!", "Justificativa gravada com sucesso!"}, Ui.Mensagens)
        Assert.Equal(1, f.frmDesabilitado)
        Assert.Equal("Ordem d'água fechada fora do mês", Banco.Valor("SELECT justificativa FROM vida_justificativa WHERE ano_mes = 202611"))
        Assert.Equal("Administrador", Banco.Valor("SELECT nome_usuario FROM vida_justificativa WHERE ano_mes = 202611"))
    End Sub

    <Fact>
    Public Sub TestarCamposNomeiaOsCamposVazios()
        Ui.Run(Sub()
                   Dim f As New frmJustificativa
                   f.Show()
                   Dim campos As Control() = {Campo(f, "txtJustificativa")}
                   Assert.Equal("Os seguintes campos devem ser preenchidos:" & vbNewLine & vbNewLine & "- Justificativa", classPrincipal.TestarCampos(campos))
                   campos(0).Text = " x "
                   Assert.Equal("", classPrincipal.TestarCampos(campos))
                   classPrincipal.LimparForm(f)
                   Assert.Equal("", campos(0).Text)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub LiteraisSqlVoltamIntactos()
        Dim sql = "INSERT INTO rastreamento SET nome_usuario = '" & classPrincipal.SetStringMySql("O'Brien \ d'Ávila", False) & "', maquina = " & classPrincipal.SetStringMySql_Id(0, "x") &
                  ", data_hora = '" & classPrincipal.SetDateMySql(#2026-11-30 14:05:09#, True) & "', id_usuario = " & classPrincipal.SetDoubleMySql(7.0)
        Assert.True(classMySQL.Executar(sql))
        Dim id = classPrincipal.GetLastInsertID("rastreamento")
        Assert.Equal("O'Brien \ d'Ávila", Banco.Valor("SELECT nome_usuario FROM rastreamento WHERE id = @p0", id))
        Assert.Null(Banco.Valor("SELECT maquina FROM rastreamento WHERE id = @p0", id))
        Assert.Equal(#2026-11-30 14:05:09#, Banco.Valor("SELECT data_hora FROM rastreamento WHERE id = @p0", id))
        Assert.Equal("2026-11-30", classPrincipal.SetDateMySql(#2026-11-30 14:05:09#))
        Assert.Equal("1234.5", classPrincipal.SetDoubleMySql("1234,5"))
        Assert.Equal("'a''b'", classPrincipal.SetStringMySql_Id(3, "a'b"))
    End Sub

    <Fact>
    Public Sub ConfiguracaoEOrdemBloqueada()
        Banco.Executar("UPDATE configuracoes SET valor = '202612' WHERE nome = 'ano_mes'")
        Assert.Equal("202612", classPrincipal.GetConfig("ano_mes", Nothing, "", ""))
        Assert.Equal("", classPrincipal.GetConfig("nao.existe", Nothing, "", ""))
        Assert.False(OrdemBloqueada(#2026-12-10#, "vida"))
        Assert.True(OrdemBloqueada(#2026-11-30#, "vida"))
        Assert.False(OrdemBloqueada(Date.MinValue, "vida"))
    End Sub

    <Fact>
    Public Sub RastreamentoGravaUsuarioEMaquina()
        classPrincipal.GravaRastreamento("Entrou no sistema.")
        Assert.Equal(Environment.MachineName, Banco.Valor("SELECT maquina FROM rastreamento WHERE descricao = 'Entrou no sistema.' AND nome_usuario = 'Administrador' AND data_hora > NOW() - INTERVAL 1 MINUTE"))
    End Sub
End Class
