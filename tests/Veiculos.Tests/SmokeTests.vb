Public Class SmokeTests
    Implements IClassFixture(Of Banco)

    <Fact>
    Public Sub Consulta()
        Dim rs As New ADODB.Recordset
        Assert.True(Modulos.classMySQL.Consultar("SELECT valor FROM configuracoes", rs, True, True))
        Assert.Equal("202612", rs("valor").Value)
        Ui.Run(Sub()
                   Dim f As New Form With {.Text = "x"}
                   f.Show()
                   MsgBox("Olá")
                   f.Close()
               End Sub)
        Assert.Equal({"Olá"}, Ui.Mensagens)
    End Sub
End Class
