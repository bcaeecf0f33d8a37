Imports System.Reflection

''' <summary>The registrations of the Cadastros menu, each through its form.</summary>
Public Class CadastrosTests
    Implements IClassFixture(Of Banco)


    ''' <summary>
    ''' Only ToolStrips placed directly on the form are searched, and the first item across them
    ''' whose Name matches is clicked. First throws when no item matches, so a renamed toolbar
    ''' button fails the test at once instead of doing nothing.
    ''' </summary>
    Private Shared Sub Clicar(f As Form, nome As String)
        f.Controls.OfType(Of ToolStrip)().SelectMany(Function(t) t.Items.Cast(Of ToolStripItem)()).First(Function(b) b.Name = nome).PerformClick()
    End Sub

    ''' <summary>The key pressed in a control.</summary>
    Private Shared Sub Tecla(c As Control, k As Keys)
        ' OnKeyDown is protected, so it is reached by reflection on Control. Calling it raises the
        ' control's KeyDown event with the given key, which runs the form's own key handling
        ' (Enter, F3) without real keyboard input.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {New KeyEventArgs(k)})
    End Sub

    ''' <summary>Picks the row that shows the text in the open search window.</summary>
    Private Shared Sub Escolher(texto As String)
        ' Single throws when no search window is open, or when more than one is. This also checks
        ' that F3 or Pesquisar opened exactly one.
        Dim p = Application.OpenForms.OfType(Of Apoio.UI.frmPesquisaSimples)().Single()
        ' Only the window's direct controls are searched. The order of Controls decides which
        ' TextBox gets the text and which Button is clicked.
        p.Controls.OfType(Of TextBox)().First().Text = texto
        p.Controls.OfType(Of Button)().First().PerformClick()
    End Sub

    ''' <summary>
    ''' The common path: saves two records, finds the first by its code (Enter), both through the
    ''' search window (F3 and the Pesquisar button), changes the first, deletes it, and answers a code
    ''' that is not registered with the form's message (none: the form is left empty). The text field
    ''' caixa is saved in coluna; preencher fills the other fields of record n; codigo is what is
    ''' typed to find the first record (its id by default).
    ''' </summary>
    Private Shared Sub Cadastro(f As Form, caixa As String, tabela As String, coluna As String, naoCadastrado As String,
                                Optional preencher As Action(Of Integer) = Nothing, Optional chave As String = "id", Optional codigo As String = Nothing)
        ' These are the keys read back from the code box after each save, in save order: ids(0) is
        ' "Registro 1" and ids(1) is "Registro 2". Every database check below looks a record up by
        ' one of them.
        Dim ids As New List(Of Long)
        ' Table, column and key come from the test's own arguments and are joined into the text;
        ' only the key value goes in as @p0. For tipo_custo this reads "SELECT descricao FROM
        ' tipo_custo WHERE id = @p0".
        Dim sql = "SELECT " & coluna & " FROM " & tabela & " WHERE " & chave & " = @p0"
        ' The form under test is shown owned by this plain form. Closing the owner at the end also
        ' closes f.
        Dim dono As New Form
        Ui.Run(Sub()
                   dono.Show()
                   f.Show(dono)
                   ' The main code box must end inside the client area, with its Right between 0
                   ' and the client width, so it is not laid out past the visible edge.
                   Assert.InRange(CType(Campo(f, "txtCodigoPrincipal"), Control).Right, 0, f.ClientSize.Width)
                   ' Each pass, for n = 1 and 2, starts a new record with btNovo. preencher then
                   ' fills whatever else record n needs, and "Registro n" goes into caixa before
                   ' the save.
                   For n = 1 To 2
                       Clicar(f, "btNovo")
                       If preencher IsNot Nothing Then preencher(n)
                       Campo(f, caixa).Text = "Registro " & n
                       Clicar(f, "btSalvar")
                       ' If the save left the code box empty or not numeric, CLng throws and the
                       ' test stops here.
                       ids.Add(CLng(Campo(f, "txtCodigoPrincipal").Text))
                   Next
               End Sub)
        Assert.Equal("Registro 1", Banco.Valor(sql, ids(0)))
        Assert.Equal("Registro 2", Banco.Valor(sql, ids(1)))
        Ui.Run(Sub()
                   Clicar(f, "btNovo")
                   ' Without codigo, the first record's own key is typed. Forms whose lookup code
                   ' differs from that key pass codigo instead.
                   Campo(f, "txtCodigo").Text = If(codigo, CStr(ids(0)))
                   Tecla(Campo(f, "txtCodigo"), Keys.Enter)
                   Assert.Equal("Registro 1", Campo(f, caixa).Text)
                   ' Record 1 was loaded by Enter. F3 must switch the form to record 2, and
                   ' btPesquisar must switch it back to record 1, so each search route is shown to
                   ' replace what is loaded.
                   Tecla(Campo(f, "txtCodigo"), Keys.F3)
                   Escolher("Registro 2")
                   Assert.Equal("Registro 2", Campo(f, caixa).Text)
                   Clicar(f, "btPesquisar")
                   Escolher("Registro 1")
                   Assert.Equal("Registro 1", Campo(f, caixa).Text)
                   ' Record 1 is the one loaded here, so only its row may change; ids(1) is
                   ' checked below to stay "Registro 2".
                   Campo(f, caixa).Text = "Alterado"
                   Clicar(f, "btSalvar")
               End Sub)
        Assert.Equal("Alterado", Banco.Valor(sql, ids(0)))
        Assert.Equal("Registro 2", Banco.Valor(sql, ids(1)))
        Ui.Run(Sub()
                   ' The delete acts on record 1, which is still loaded after the save above.
                   Clicar(f, "btExcluir")
                   ' A code expected to be unregistered must leave caixa empty. The form's message
                   ' for it is compared after this block.
                   Campo(f, "txtCodigo").Text = "99999"
                   Tecla(Campo(f, "txtCodigo"), Keys.Enter)
                   Assert.Equal("", Campo(f, caixa).Text)
               End Sub)
        ' Null means no row came back for ids(0): the deleted record is gone while record 2 stays.
        Assert.Null(Banco.Valor(sql, ids(0)))
        Assert.Equal("Registro 2", Banco.Valor(sql, ids(1)))
        ' Passing Nothing for naoCadastrado skips this check, as the Equipe test does.
        If naoCadastrado IsNot Nothing Then Assert.Equal(naoCadastrado, Ui.Mensagens.Last())
        Ui.Run(Sub() dono.Close())
    End Sub

    <Fact>
    Public Sub TipoCusto()
        Cadastro(New frmCadastroTipoCusto, "txtDescricao", "tipo_custo", "descricao", "Tipo de custo não cadastrado!")
    End Sub

    ''' <summary>The common path, then a save and a delete that the server refuses are reported and change nothing.</summary>
    <Fact>
    Public Sub TipoMovto()
        Cadastro(New frmCadastroTipoMovto, "txtDescricao", "tipo_movto", "descricao", "Tipo de movimento não cadastrado!")
        ' After the common path only "Registro 2" is left in tipo_movto, so this query without
        ' WHERE returns its id.
        Dim id = Banco.Valor("SELECT id FROM tipo_movto")
        ' A BEFORE trigger that signals SQLSTATE '45000' makes every INSERT on tipo_movto fail
        ' with 'recusado'. The next trigger does the same for DELETE, so both of the form's error
        ' paths run.
        Banco.Executar("CREATE TRIGGER recusa_inclusao BEFORE INSERT ON tipo_movto FOR EACH ROW SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'recusado'")
        Banco.Executar("CREATE TRIGGER recusa_exclusao BEFORE DELETE ON tipo_movto FOR EACH ROW SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'recusado'")
        Ui.Run(Sub()
                   Dim f = Ui.Abrir(Of frmCadastroTipoMovto)()
                   Campo(f, "txtDescricao").Text = "Extra"
                   Clicar(f, "btSalvar")
                   ' The refused insert must leave no code in txtCodigoPrincipal.
                   Assert.Equal("", Campo(f, "txtCodigoPrincipal").Text)
                   Campo(f, "txtCodigo").Text = CStr(id)
                   Tecla(Campo(f, "txtCodigo"), Keys.Enter)
                   ' "Registro 2" is loaded by its id first, so the refused delete targets it and
                   ' must leave it on the form.
                   Clicar(f, "btExcluir")
                   Assert.Equal("Registro 2", Campo(f, "txtDescricao").Text)
                   f.Close()
               End Sub)
        ' The triggers are dropped before the assertions, so a failing assertion cannot leave them
        ' in the shared database.
        Banco.Executar("DROP TRIGGER recusa_inclusao; DROP TRIGGER recusa_exclusao")
        ' Exactly three messages, in this order: the insert error, the delete confirmation, then
        ' the delete error.
        Assert.Equal({"Ocorreu um erro ao gravar o tipo de movimento!", "Deseja excluir o registro atual?", "Ocorreu um erro ao excluir o tipo de movimento!"}, Ui.Mensagens)
        ' The one row left is "Registro 2", which proves neither refused statement changed the
        ' table.
        Assert.Equal(1L, CLng(Banco.Valor("SELECT COUNT(*) FROM tipo_movto")))
    End Sub

    <Fact>
    Public Sub HPTrabExecutado()
        Dim f As New frmCadastroHPTrabExecutado
        ' Here the user types each record's code: 701 for record 1 and 702 for record 2. That is
        ' why "701" is the code that finds record 1.
        Cadastro(f, "txtDescricao", "hp_trabalho_executado", "descricao", "Tipo de trabalho não cadastrado!",
                 Sub(n) Campo(f, "txtCodigo").Text = CStr(700 + n), codigo:="701")
    End Sub

    <Fact>
    Public Sub Produto()
        Dim f As New frmCadastroProduto
        Cadastro(f, "txtDescricao", "produto", "descricao", "O produto informado não está cadastrado!", Sub(n) Campo(f, "txtUnidade").Text = "UN")
    End Sub

    ''' <summary>The common path, then a crew with its vehicle and a member, saved on adding the member.</summary>
    <Fact>
    Public Sub Equipe()
        ' Nothing skips the not-registered message check for crews.
        Cadastro(New frmCadastroEquipe, "txtDescricao", "equipe", "descricao", Nothing)
        ' Index 0 of cmbVeiculo is expected to be this vehicle, since the query below looks for
        ' id_veiculo = 7.
        Banco.Executar("INSERT INTO veiculo (id, descricao, indicativo, capacidade, ativo) VALUES (7, 'Caminhão', 'C-07', 2, 1)")
        Banco.Executar("INSERT INTO colaborador (id, nome, ativo) VALUES (31, 'José', 1)")
        Ui.Run(Sub()
                   Dim f = Ui.Abrir(Of frmCadastroEquipe)()
                   CType(Campo(f, "cmbVeiculo"), ComboBox).SelectedIndex = 0
                   Campo(f, "txtCodigoColaborador").Text = "31"
                   ' Enter looks up collaborator 31 before the driver box is checked and the
                   ' member is added.
                   Tecla(Campo(f, "txtCodigoColaborador"), Keys.Enter)
                   CType(Campo(f, "chkMotorista"), CheckBox).Checked = True
                   CType(Campo(f, "btAddColaborador"), Button).PerformClick()
                   f.Close()
               End Sub)
        ' The crew saved when the member was added is found by vehicle 7 and by 'C-07', the
        ' vehicle's indicativo, stored as its description.
        Dim equipe = Banco.Valor("SELECT id FROM equipe WHERE id_veiculo = 7 AND descricao = 'C-07'")
        Assert.Equal(1, CInt(Banco.Valor("SELECT motorista FROM equipe_det WHERE id_equipe = @p0 AND id_colaborador = 31 AND nome = 'José'", equipe)))
        ' A crew found by its code keeps its own description beside its vehicle's.
        Banco.Executar("UPDATE equipe SET descricao = 'Equipe do caminhão' WHERE id = @p0", equipe)
        ' After the rename in the database, looking the crew up by its code must show 'Equipe do
        ' caminhão' and not 'C-07'.
        Ui.Run(Sub()
                   Dim f = Ui.Abrir(Of frmCadastroEquipe)()
                   Campo(f, "txtCodigo").Text = CStr(equipe)
                   Tecla(Campo(f, "txtCodigo"), Keys.Enter)
                   Assert.Equal("Equipe do caminhão", Campo(f, "txtDescricao").Text)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Marca()
        Cadastro(New frmCadastroMarca, "txtDescricao", "marca", "descricao", "Marca não cadastrada!")
    End Sub

    <Fact>
    Public Sub TipoAgenda()
        Cadastro(New frmCadastroTipoAgenda, "txtDescricao", "tipo_agenda", "descricao", "Tipo de agenda não cadastrado!")
    End Sub

    ''' <summary>The common path, then the search filtered by the status that it shows.</summary>
    <Fact>
    Public Sub MotivoSaida()
        Cadastro(New frmCadastroMotivoSaida, "txtDescricao", "motivo_saida", "descricao", "Motivo da saída não cadastrado!")
        ' The records from the common path stay as they are; this one is inserted with ativo = 0.
        Banco.Executar("INSERT INTO motivo_saida (descricao, ativo) VALUES ('Antigo', 0)")
        Ui.Run(Sub()
                   Dim f = Ui.Abrir(Of frmCadastroMotivoSaida)()
                   Clicar(f, "btPesquisar")
                   ' "Inativo" is the status the search window shows for the ativo = 0 row, so
                   ' choosing it must load 'Antigo'.
                   Escolher("Inativo")
                   Assert.Equal("Antigo", Campo(f, "txtDescricao").Text)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ClassContabil()
        Cadastro(New frmCadastroClassContabil, "txtDescricao", "class_contabil", "descricao", "Classificação contábil não cadastrada!")
    End Sub

    <Fact>
    Public Sub Veiculo()
        Dim f As New frmCadastroVeiculo
        Cadastro(f, "txtDescricao", "veiculo", "descricao", "Veículo não cadastrado!",
                 Sub(n)
                     Campo(f, "txtPlaca").Text = "ABC-000" & n
                     ' "1234,5" uses a comma as the decimal separator, and the stored km is
                     ' checked below as 1234.5.
                     Campo(f, "txtKm").Text = "1234,5"
                     CType(Campo(f, "chkAtivo"), CheckBox).Checked = True
                 End Sub)
        ' Record 2 is read by its plate ABC-0002, because the common path deleted record 1.
        Assert.Equal(1, CInt(Banco.Valor("SELECT ativo FROM veiculo WHERE placa = 'ABC-0002'")))
        Assert.Equal(1234.5, CDbl(Banco.Valor("SELECT km FROM veiculo WHERE placa = 'ABC-0002'")))
    End Sub

    <Fact>
    Public Sub Colaborador()
        Dim f As New frmCadastroColaborador
        Cadastro(f, "txtNome", "colaborador", "nome", "Colaborador não cadastrado!",
                 Sub(n) CType(Campo(f, "dtpValidade"), DateTimePicker).Value = New Date(2030, 1, n))
        ' Record 2's picker was set to day n = 2, and data_validade must hold that value.
        Assert.Equal(New Date(2030, 1, 2), Banco.Valor("SELECT data_validade FROM colaborador WHERE nome = 'Registro 2'"))
    End Sub

    <Fact>
    Public Sub Fornecedor()
        ' The supplier tables live in the schema named by the bd.integracao.almox setting, so the
        ' table name is qualified with that value.
        Dim bd = Banco.Valor("SELECT valor FROM configuracoes WHERE nome = 'bd.integracao.almox'")
        Cadastro(New frmCadastroFornecedor, "txtNome", bd & ".fornecedor", "nome", "Fornecedor não cadastrado!")
    End Sub

    <Fact>
    Public Sub Contatos()
        Dim bd = Banco.Valor("SELECT valor FROM configuracoes WHERE nome = 'bd.integracao.almox'")
        Cadastro(New frmCadastroContatos, "txtNome", bd & ".fornecedor_contato", "nome", "Contato não cadastrado!")
    End Sub

    <Fact>
    Public Sub Usuarios()
        ' Profile 5 gives cmbPerfil an entry to pick. Index 0 is expected to be this profile,
        ' since perfil_menus = 5 is checked below.
        Banco.Executar("INSERT INTO nss.permissao_menu (id_permissao, descricao) VALUES (5, 'Frota')")
        Dim f As New frmCadastroUsuarios
        Cadastro(f, "txtNome", "nss.usuario", "nome", "Usuário não cadastrado!",
                 Sub(n)
                     Campo(f, "txtLogin").Text = "login" & n
                     Campo(f, "txtSenha").Text = "senha" & n
                     CType(Campo(f, "cmbPerfil"), ComboBox).SelectedIndex = 0
                 End Sub)
        ' Only record 2's login and password remain, because record 1 was deleted.
        Assert.Equal(5, CInt(Banco.Valor("SELECT perfil_menus FROM nss.usuario WHERE login = 'login2' AND senha = 'senha2'")))
    End Sub

    ''' <summary>A profile keeps one permissao_menu_det row per main-menu item; the unchecked one is disabled.</summary>
    <Fact>
    Public Sub PermissaoMenu()
        Dim f As New frmCadastroPermissaoMenu
        ' Each record unchecks the lvMenus item keyed MarcasToolStripMenuItem1. The key column of
        ' nss.permissao_menu is id_permissao rather than id.
        Cadastro(f, "txtDescricao", "nss.permissao_menu", "descricao", "Perfil de acesso não cadastrado!",
                 Sub(n) CType(Campo(f, "lvMenus"), ListView).Items("MarcasToolStripMenuItem1").Checked = False, "id_permissao")
        Dim id = Banco.Valor("SELECT id_permissao FROM nss.permissao_menu WHERE descricao = 'Registro 2'")
        ' The unchecked item is stored with habilitado 0, while an item left checked is stored
        ' with 1.
        Assert.Equal(0, CInt(Banco.Valor("SELECT habilitado FROM nss.permissao_menu_det WHERE id_permissao = @p0 AND name = 'MarcasToolStripMenuItem1'", id)))
        Assert.Equal(1, CInt(Banco.Valor("SELECT habilitado FROM nss.permissao_menu_det WHERE id_permissao = @p0 AND name = 'VeículosToolStripMenuItem2'", id)))
        ' The number of distinct names stored for the profile must equal the number of items in
        ' lvMenus.
        Assert.Equal(CType(Campo(f, "lvMenus"), ListView).Items.Count, CInt(Banco.Valor("SELECT COUNT(DISTINCT name) FROM nss.permissao_menu_det WHERE id_permissao = @p0", id)))
    End Sub
End Class
