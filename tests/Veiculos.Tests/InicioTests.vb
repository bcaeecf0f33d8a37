Imports System.IO
Imports Modulos

Public Class InicioTests
    Implements IClassFixture(Of Banco)


    ''' <summary>
    ''' Walks the menu tree breadth-first: the dropdown items of each ToolStripMenuItem are appended
    ''' to the list being scanned, so every level is reached. An index loop is used because a For
    ''' Each would fail once the list grows during the walk.
    ''' </summary>
    Private Shared Function Menu(f As Form, nome As String) As ToolStripItem
        Dim itens = CType(Campo(f, "MenuPrincipal"), MenuStrip).Items.Cast(Of ToolStripItem)().ToList()
        For i = 0 To Integer.MaxValue
            If itens(i).Name = nome Then Return itens(i)
            If TypeOf itens(i) Is ToolStripMenuItem Then itens.AddRange(CType(itens(i), ToolStripMenuItem).DropDownItems.Cast(Of ToolStripItem)())
        Next
        Return Nothing
    End Function

    ''' <summary>Logs in through frmLogin, as the program starts, and picks the first company in the dialog that frmPrincipal opens.</summary>
    Private Shared Function Entrar(login As String, senha As String) As Form
        ' Polls every 50 ms for the visible company dialog, then presses its select button. It is
        ' started before the login click, since the dialog opens while that click is still being
        ' handled.
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim d = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Name = "frmSelecionarRegional" AndAlso x.Visible)
                               If d IsNot Nothing Then t.Stop() : CType(Campo(d, "btSelecionar"), Button).PerformClick()
                           End Sub
        t.Start()
        ' Login runs as at startup: filling both boxes and clicking makes frmLogin open
        ' frmPrincipal, which opens the dialog the timer answers.
        Dim f As New frmLogin
        f.Show()
        Campo(f, "txtLogin").Text = login
        Campo(f, "txtSenha").Text = senha
        CType(Campo(f, "btEntrar"), Button).PerformClick()
        f.Close()
        ' Last picks the newest main form, in case one from an earlier step is still open.
        Return Application.OpenForms.Cast(Of Form)().Last(Function(x) x.Name = "frmPrincipal")
    End Function

    ''' <summary>Closes the windows of the start and leaves no company chosen, as the other test classes expect.</summary>
    Private Shared Sub FecharTudo()
        ' ToList takes a snapshot first, because closing a form removes it from OpenForms while
        ' the loop runs.
        For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) {"frmPrincipal", "frmLogin", "frmSelecionarRegional", "frmVencimentoHabilitacao"}.Contains(x.Name)).ToList()
            f.Close()
        Next
        ' Resets the company ids in both the program and the UI library, along with the logo, so
        ' later tests start with no company, as on a fresh start.
        classPrincipal.intIdEmpresa = 0
        Apoio.UI.modLocal.intIdEmpresa = 0
        Apoio.UI.modLocal.logoEmpresa = Nothing
    End Sub

    <Fact>
    Public Sub LoginRecusaCampoVazioLoginDesconhecidoESenhaErrada()
        Ui.Run(Sub()
                   Dim f As New frmLogin
                   f.Show()
                   Dim entrar = CType(Campo(f, "btEntrar"), Button)
                   ' Clicks go from the emptiest state up: no login, then a login without
                   ' password, an unknown login, and a known login with a wrong password. Each
                   ' gives one message, in the order asserted after the run.
                   entrar.PerformClick()
                   Campo(f, "txtLogin").Text = "admin"
                   entrar.PerformClick()
                   Campo(f, "txtLogin").Text = "ninguem"
                   Campo(f, "txtSenha").Text = "admin"
                   entrar.PerformClick()
                   Campo(f, "txtLogin").Text = "admin"
                   Campo(f, "txtSenha").Text = "errada"
                   entrar.PerformClick()
                   ' No main form may be open after any of the refused attempts.
                   Assert.False(Application.OpenForms.Cast(Of Form)().Any(Function(x) x.Name = "frmPrincipal"))
                   f.Close()
               End Sub)
        Assert.Equal({"Informe o login!", "Informe a senha!", "Usuário não cadastrado!", "Senha inválida!"}, Ui.Mensagens)
    End Sub

    <Fact>
    Public Sub AdminEntraComEmpresaMenusDeAdminAlertaERastreamento()
        ' Adds an admin password line to the connection settings file before the login reads it.
        File.AppendAllText(classMySQL.ArquivoConfiguracao, vbNewLine & "senha_admin=admin" & vbNewLine)
        ' Clearing the log lets the final count find exactly one entry for this login.
        Banco.Executar("DELETE FROM rastreamento")
        Banco.Executar("UPDATE empresa SET nome = 'Regional Norte', logo = 'logo_norte.png'")
        ' Writes a 40-pixel-wide logo next to the program under the file name stored for the
        ' company, so the width check below proves it was loaded from there.
        Using logo As New Drawing.Bitmap(40, 20)
            logo.Save(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "logo_norte.png"))
        End Using
        ' One licence ends in ten days and one ended yesterday; the alert form is expected to list
        ' only the one still to expire.
        Banco.Executar("INSERT INTO colaborador (nome, data_validade) VALUES ('João Motorista', CURRENT_DATE() + INTERVAL 10 DAY), ('Ana Vencida', CURRENT_DATE() - INTERVAL 1 DAY)")
        ' A fresh user object means the login itself must fill in the login and name.
        classPrincipal.usuario = New classUsuario
        Ui.Run(Sub()
                   Dim p = Entrar("admin", "admin")
                   Assert.Equal("admin", classPrincipal.usuario.login)
                   Assert.Equal("Administrador", classPrincipal.usuario.nome)
                   ' With no choice made in the dialog, the chosen company is the one with the
                   ' lowest id.
                   Assert.Equal(Banco.Valor("SELECT MIN(id) FROM empresa"), classPrincipal.intIdEmpresa)
                   Dim status = CType(Campo(p, "StatusStrip1"), StatusStrip)
                   Assert.Equal("Regional Norte", status.Items("labelNomeEmpresa").Text)
                   Assert.Equal("Administrador", status.Items("labelUsername").Text)
                   Assert.Equal("127.0.0.1", status.Items("labelHostname").Text)
                   Dim anoMes = CStr(Banco.Valor("SELECT valor FROM configuracoes WHERE nome = 'ano_mes'"))
                   ' The open month is stored as four digits of year followed by two of month, and
                   ' shown as month, slash, year, so characters 5 and 6 come first.
                   Assert.Equal(anoMes.Substring(4) & "/" & anoMes.Substring(0, 4), status.Items("labelMesAbertoValor").Text)
                   ' The admin login makes the maintenance and audit menus available.
                   Assert.True(Menu(p, "MenuManutencao").Available)
                   Assert.True(Menu(p, "MenuRastreamentoDeOperacoes").Available)
                   Assert.Equal(40, Apoio.UI.modLocal.logoEmpresa.Width)
                   ' Drawing the form into a bitmap runs its paint code with the loaded logo, so a
                   ' failure there fails the test.
                   p.DrawToBitmap(New Drawing.Bitmap(p.Width, p.Height), New Drawing.Rectangle(0, 0, p.Width, p.Height))
                   Dim alerta = Application.OpenForms.Cast(Of Form)().Single(Function(x) x.Name = "frmVencimentoHabilitacao")
                   ' SubItems(1) holds the collaborator's name in each alert row.
                   Dim linhas = CType(Campo(alerta, "lvVencimentos"), ListView).Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text).ToList()
                   Assert.Equal({"João Motorista"}, linhas)
                   FecharTudo()
               End Sub)
        ' After the run, exactly one log row records the admin's entry.
        Assert.Equal(1L, Banco.Valor("SELECT COUNT(*) FROM rastreamento WHERE descricao = 'Entrou no sistema.' AND id_usuario = 1"))
    End Sub

    <Fact>
    Public Sub UsuarioComPerfilVeSoOsMenusPermitidos()
        ' Profile 5 hides two menus by name and enables one; the new user is given that profile.
        Banco.Executar("INSERT INTO nss.permissao_menu (id_permissao, descricao) VALUES (5, 'Digitação')")
        Banco.Executar("INSERT INTO nss.permissao_menu_det (id_permissao, name, habilitado) VALUES (5, 'MarcasToolStripMenuItem1', 0), (5, 'IntegraçãoToolStripMenuItem', 0), (5, 'VeículosToolStripMenuItem2', 1)")
        Banco.Executar("INSERT INTO nss.usuario (nome, login, senha, perfil_menus) VALUES ('Maria', 'maria', '123', 5)")
        Ui.Run(Sub()
                   Dim p = Entrar("maria", "123")
                   Assert.False(Menu(p, "MarcasToolStripMenuItem1").Available)
                   Assert.False(Menu(p, "IntegraçãoToolStripMenuItem").Available)
                   Assert.True(Menu(p, "VeículosToolStripMenuItem2").Available)
                   ' The admin-only menus stay hidden for a user who is not admin.
                   Assert.False(Menu(p, "MenuManutencao").Available)
                   Assert.False(Menu(p, "MenuRastreamentoDeOperacoes").Available)
                   FecharTudo()
               End Sub)
    End Sub

    <Fact>
    Public Sub TrocarEmpresaETrocarUsuario()
        ' A second company gives the switch dialog a choice other than the one Entrar picks.
        Banco.Executar("INSERT INTO empresa (id, nome, logo) VALUES (2, 'Filial Sul', '')")
        Ui.Run(Sub()
                   Dim p = Entrar("admin", "admin")
                   Assert.False(Menu(p, "relColabPizza").Available)
                   Menu(p, "TrocarEmpresaToolStripMenuItem1").PerformClick()
                   Dim d = Application.OpenForms.Cast(Of Form)().Last(Function(x) x.Name = "frmSelecionarRegional")
                   Dim lista = CType(Campo(d, "lvEmpresas"), ListView)
                   ' Selecting the row whose text is "2" picks the new company by its id.
                   lista.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = "2").Selected = True
                   CType(Campo(d, "btSelecionar"), Button).PerformClick()
                   Assert.Equal("Filial Sul", CType(Campo(p, "StatusStrip1"), StatusStrip).Items("labelNomeEmpresa").Text)
                   Assert.Equal(2, classPrincipal.intIdEmpresa)
                   ' The switch must update the status bar and the company id in both the program
                   ' and the UI library.
                   Assert.Equal(2, Apoio.UI.modLocal.intIdEmpresa)
                   ' Opens a child form so the user switch can be shown to close it along with the
                   ' main form.
                   Menu(p, "MarcasToolStripMenuItem1").PerformClick()
                   Dim marcas = Application.OpenForms.OfType(Of frmCadastroMarca)().Last()
                   Menu(p, "TrocarUsuárioToolStripMenuItem1").PerformClick()
                   ' Switching user disposes the main form and the child form, and brings back a
                   ' visible login form.
                   Assert.True(p.IsDisposed)
                   Assert.True(marcas.IsDisposed)
                   Assert.True(Application.OpenForms.Cast(Of Form)().Any(Function(x) x.Name = "frmLogin" AndAlso x.Visible))
                   FecharTudo()
               End Sub)
    End Sub

    <Fact>
    Public Sub VerificarAtualizacoesDizQueEstaAtualizado()
        Dim pasta = Path.Combine(Path.GetTempPath(), "veiculos_update")
        Directory.CreateDirectory(pasta)
        ' The folder's version file holds the program's own assembly version, so the update check
        ' finds nothing newer.
        File.WriteAllText(Path.Combine(pasta, "version.dat"), GetType(frmLogin).Assembly.GetName().Version.ToString())
        ' @p0 passes the folder path as a parameter into the setting the check reads.
        Banco.Executar("INSERT INTO configuracoes (nome, valor) VALUES ('autoupdate.pasta', @p0)", pasta)
        Ui.Run(Sub()
                   Dim p = Entrar("admin", "admin")
                   Dim espera = Stopwatch.StartNew()
                   Menu(p, "VerificarAtualizaçõesToolStripMenuItem1").PerformClick()
                   ' The answer arrives after the click returns, so messages are pumped until one
                   ' is recorded or 10 seconds pass; DoEvents lets it run on the UI thread.
                   Do While Ui.Mensagens.Count = 0 And espera.ElapsedMilliseconds < 10000
                       Application.DoEvents()
                       Threading.Thread.Sleep(10)
                   Loop
                   FecharTudo()
               End Sub)
        Assert.Equal({"O sistema já está atualizado!"}, Ui.Mensagens)
    End Sub

End Class
