Public Class SmokeTests
    Implements IClassFixture(Of Banco)

    <Fact>
    Public Sub Consulta()
        Dim rs As New ADODB.Recordset
        Assert.True(Modulos.classMySQL.Consultar("SELECT valor FROM configuracoes", rs, True, True))
        Assert.Equal("202612", rs("valor").Value)
        Assert.True(Modulos.classMySQL.Executar("UPDATE configuracoes SET valor = @p0 WHERE nome = @p1", {"202611", "ano_mes"}))
        Assert.True(Modulos.classMySQL.Consultar("SELECT valor FROM configuracoes WHERE nome = @p0", rs, {"ano_mes"}))
        Assert.Equal("202611", rs("valor").Value)
        Assert.False(Modulos.classMySQL.Consultar("SELECT nada FROM configuracoes", rs, True, True))
        Assert.Contains("nada", Modulos.classMySQL.dbConnection.Errors(0).Description)
        Ui.Run(Sub()
                   Dim f As New Form With {.Text = "x"}
                   f.Show()
                   MsgBox("Olá")
                   f.Close()
               End Sub)
        Assert.Equal({"Olá"}, Ui.Mensagens)
    End Sub
End Class
