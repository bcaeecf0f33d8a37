Imports System.IO
Imports Modulos

''' <summary>Ferramentas, Banco de dados and [MANUTENÇÃO]: the forms as their menu items open them.</summary>
Public Class FerramentasTests
    Implements IClassFixture(Of Banco)


    ''' <summary>
    ''' Finds the named button on the first ToolStrip placed directly on the form that holds it, and
    ''' clicks it. Items(nome) gives Nothing on strips without that button, and First throws if no
    ''' strip has it, so a misspelt name fails the test at once.
    ''' </summary>
    Private Shared Sub Clicar(f As Form, nome As String)
        f.Controls.OfType(Of ToolStrip)().Select(Function(t) t.Items(nome)).First(Function(b) b IsNot Nothing).PerformClick()
    End Sub

    ''' <summary>
    ''' Turns each row of the named ListView into its subitem texts joined by "|". Subitem 0 is the
    ''' row's own text, so the first column leads: a row with name and value columns reads
    ''' "name|value".
    ''' </summary>
    Private Shared Function Linhas(f As Form, nome As String) As String()
        Return CType(Campo(f, nome), ListView).Items.Cast(Of ListViewItem)().Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text))).ToArray()
    End Function

    <Fact>
    Public Sub ConfiguracaoAlteradaEOQueGetConfigLe()
        Ui.Run(Sub()
                   Dim f = Ui.Abrir(Of frmConfiguracoes)()
                   ' Saving before anything is selected or typed gives the first expected message,
                   ' the one asking for Nome.
                   Clicar(f, "btSalvar")
                   ' Selecting a row loads it into the edit boxes, which is why txtValor already
                   ' shows the seeded value.
                   CType(Campo(f, "lvConfiguracoes"), ListView).Items.Cast(Of ListViewItem)().First(Function(i) i.Text = "km_movimento").Selected = True
                   Assert.Equal("500", Campo(f, "txtValor").Text)
                   Campo(f, "txtValor").Text = "800"
                   Clicar(f, "btSalvar")
                   ' btNovo clears the form, so the next save inserts a new setting instead of
                   ' changing the selected one.
                   Clicar(f, "btNovo")
                   Campo(f, "txtNome").Text = "bd.integracao.teste"
                   Campo(f, "txtValor").Text = "teste"
                   Clicar(f, "btSalvar")
                   Assert.Contains("km_movimento|800", Linhas(f, "lvConfiguracoes"))
                   f.Close()
               End Sub)
        ' Messages are recorded in order: the empty-name refusal, then one success for the update
        ' and one for the insert.
        Assert.Equal({"Os seguintes campos devem ser preenchidos:" & vbNewLine & vbNewLine & "- Nome", "Registro salvo com sucesso.", "Registro salvo com sucesso."}, Ui.Mensagens)
        ' Reading through GetConfig after the form is closed shows that both saves reached the
        ' store the rest of the program reads.
        Assert.Equal("800", classPrincipal.GetConfig("km_movimento", Nothing, "", ""))
        Assert.Equal("teste", classPrincipal.GetConfig("bd.integracao.teste", Nothing, "", ""))
    End Sub

    <Fact>
    Public Sub ProxyFicaNasConfiguracoes()
        Ui.Run(Sub()
                   Dim f = Ui.Abrir(Of frmConfiguracoesProxy)()
                   Campo(f, "txtEndereco").Text = "proxy.local"
                   Campo(f, "txtPorta").Text = "3128"
                   Campo(f, "txtUsuario").Text = "ana"
                   ' The value contains a single quote, so seeing it unchanged in the reopened
                   ' form shows it survives quoting on save and reload.
                   Campo(f, "txtSenha").Text = "s'enha"
                   Clicar(f, "btSalvar")
                   f.Close()
                   ' Reopening makes the form load the saved values instead of showing what was
                   ' typed.
                   f = Ui.Abrir(Of frmConfiguracoesProxy)()
                   Assert.Equal("s'enha", Campo(f, "txtSenha").Text)
                   f.Close()
               End Sub)
        Assert.Equal("proxy.local", classPrincipal.GetConfig("proxy.endereco", Nothing, "", ""))
        Assert.Equal("3128", classPrincipal.GetConfig("proxy.porta", Nothing, "", ""))
    End Sub

    <Fact>
    Public Sub RastreamentoPorPeriodoEUsuario()
        ' Seeds a second user and two log rows: one from today for user 2 and one ten days old for
        ' user 1. GravaRastreamento then adds a row from today for the logged user 1.
        Banco.Executar("INSERT INTO nss.usuario (id, nome, login) VALUES (2, 'Maria', 'maria')")
        Banco.Executar("INSERT INTO rastreamento (id_usuario, nome_usuario, data_hora, maquina, descricao) VALUES (2, 'Maria', NOW(), 'pc2', 'Saiu.'), (1, 'Administrador', NOW() - INTERVAL 10 DAY, 'pc1', 'Antiga.')")
        classPrincipal.GravaRastreamento("Entrou no sistema.")
        Ui.Run(Sub()
                   Dim f = Ui.Abrir(Of frmRastreamentoNovo)()
                   Dim usuarios = CType(Campo(f, "cmbUsuario"), ComboBox)
                   ' Filtering by user 1 with the form's starting dates leaves only today's row,
                   ' because the ten-day-old one falls outside the range.
                   usuarios.SelectedIndex = usuarios.FindStringExact("00001 - Administrador")
                   Clicar(f, "btPesquisar")
                   ' The first 20 characters of each row are dropped, so the varying timestamp at
                   ' its start is not compared.
                   Assert.Equal({"Administrador|" & Environment.MachineName & "|Entrou no sistema."}, Linhas(f, "lvRastreamento").Select(Function(l) l.Substring(20)))
                   ' Index 0 widens the search to every user, which gives today's two rows.
                   usuarios.SelectedIndex = 0
                   Clicar(f, "btPesquisar")
                   Assert.Equal(2, Linhas(f, "lvRastreamento").Length)
                   ' A window from 30 to 20 days ago holds no row, so the search shows the "none
                   ' found" message, the only message in this test.
                   CType(Campo(f, "dtpInicio"), DateTimePicker).Value = Today.AddDays(-30)
                   CType(Campo(f, "dtpFim"), DateTimePicker).Value = Today.AddDays(-20)
                   Clicar(f, "btPesquisar")
                   f.Close()
               End Sub)
        Assert.Equal({"Nenhuma operação encontrada no período!"}, Ui.Mensagens)
    End Sub

    <Fact>
    Public Sub BackupRestauradoTrazDeVoltaALinhaExcluida()
        ' The backup goes to a fixed file in the temp folder, which the restore form reads back
        ' after the table is emptied.
        Dim arquivo = Path.Combine(Path.GetTempPath(), "veiculos_backup_teste.sql")
        Banco.Executar("INSERT INTO marca (descricao) VALUES ('Volvo')")
        Ui.Run(Sub()
                   Dim f As Form = Ui.Abrir(Of frmMySqlBackUp)()
                   Campo(f, "txtArquivo").Text = arquivo
                   Clicar(f, "btExecutar")
                   f.Close()
                   ' Deleting the rows between backup and restore is what lets the final query
                   ' prove that the restore brought them back.
                   Banco.Executar("DELETE FROM marca")
                   f = Ui.Abrir(Of frmMySqlRestore)()
                   ' The first restore click runs with no file chosen, and must stop at the
                   ' required-field message before any confirmation.
                   Clicar(f, "btExecutar")
                   Campo(f, "txtArquivo").Text = arquivo
                   Clicar(f, "btExecutar")
                   f.Close()
               End Sub)
        ' The confirmation question appears among the messages, followed by the success message,
        ' so the restore went on past the question.
        Assert.Equal({"Backup criado com sucesso!", "Os seguintes campos devem ser preenchidos:" & vbNewLine & vbNewLine & "- Arquivo",
                      "Os dados atuais serão substituídos pelos do backup." & vbNewLine & vbNewLine & "Deseja continuar?", "Backup restaurado com sucesso!"}, Ui.Mensagens)
        Assert.Equal("Volvo", Banco.Valor("SELECT descricao FROM marca"))
    End Sub

    <Fact>
    Public Sub MySqlConfigMostraARecusaDoServidorEGuardaOsOutrosParametros()
        ' Appends an extra line to the connection settings file; after saving through the form,
        ' that line must still be read back.
        File.AppendAllLines(classMySQL.ArquivoConfiguracao, {"senha_admin=segredo"})
        Ui.Run(Sub()
                   Dim f = Ui.Abrir(Of frmMySqlConfig)()
                   Assert.Equal(Banco.Porta, Campo(f, "txtPorta").Text)
                   Campo(f, "txtSenha").Text = "errada"
                   ' A wrong password makes the test connection fail, and the message carries the
                   ' server's own refusal text.
                   Clicar(f, "btTestar")
                   Campo(f, "txtSenha").Text = "veiculos"
                   Clicar(f, "btTestar")
                   ' Saving rewrites the settings; the asserts after the run check that the
                   ' appended parameter and the database settings are still read.
                   Clicar(f, "btSalvar")
                   f.Close()
               End Sub)
        Assert.StartsWith("Não foi possível conectar ao banco de dados!", Ui.Mensagens(0))
        Assert.Contains("Access denied", Ui.Mensagens(0))
        Assert.Equal({"Conexão realizada com sucesso!", "Registro salvo com sucesso."}, Ui.Mensagens.Skip(1))
        Assert.Equal("segredo", classPrincipal.senha_admin)
        Assert.Equal("202612", classPrincipal.GetConfig("ano_mes", Nothing, "", ""))
    End Sub

    <Fact>
    Public Sub TestesApontaOBancoDeIntegracaoQueFalta()
        ' Points one integration setting at a database name that does not exist, so the check
        ' lists it as not found while the untouched one reports OK.
        Banco.Executar("UPDATE configuracoes SET valor = 'imob_antigo' WHERE nome = 'bd.integracao.imob'")
        Ui.Run(Sub()
                   Dim f = Ui.Abrir(Of frmTestes)()
                   Clicar(f, "btExecutar")
                   Assert.Contains("bd.integracao.imob|imob_antigo|Não encontrado", Linhas(f, "lvTestes"))
                   Assert.Contains("bd.integracao.vida|vida|OK", Linhas(f, "lvTestes"))
                   f.Close()
               End Sub)
    End Sub
End Class
