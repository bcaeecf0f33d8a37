' Keeps a crew record in table equipe and its member rows in equipe_det, all edited through one
' form. On load the active vehicles fill the combo box. Salvar inserts or updates the header,
' depending on whether txtCodigoPrincipal holds an id, and stores the new id there after an
' insert. Localizar fills the header and member list from the database, and LocalizarColaborador
' fills the member entry boxes; their names are passed as p2MetodoOrigem to frmPesquisaSimples.
' SalvarColaborador needs a saved header, offers to save it first, and writes each change to both
' the list view and equipe_det.
Imports System.Windows.Forms

Imports Modulos
Imports ADODB
Imports Veiculos.modPesquisa

Imports Apoio.UI

Public Class frmCadastroEquipe


    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Me.Close()
    End Sub

    Private Sub btNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btNovo.Click
        classPrincipal.LimparForm(Me)
    End Sub

    Private Sub btSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSalvar.Click
        Me.Salvar()
    End Sub


    ''' <summary>
    ''' Each entry starts with the vehicle id padded to three digits, so id 7 with descricao "Van"
    ''' and indicativo "A1" becomes "007 - Van/A1". Salvar, Localizar and
    ''' cmbVeiculo_SelectedIndexChanged all take the id back from those first three characters.
    ''' </summary>
    Private Sub CarregarVeiculo()
        Dim sSQL As String

        sSQL = "select id,descricao,placa,indicativo from veiculo where ativo=1"

        Dim rsVeiculo As Recordset = New Recordset

        ' Clearing first keeps a second load from duplicating entries.
        cmbVeiculo.Items.Clear()

        If classMySQL.Consultar(sSQL, rsVeiculo, True, True) Then
            If rsVeiculo.RecordCount > 0 Then
                Do While Not rsVeiculo.EOF
                    cmbVeiculo.Items.Add(Format(rsVeiculo.Fields("id").Value, "000") & " - " & rsVeiculo.Fields("descricao").Value & "/" & rsVeiculo.Fields("indicativo").Value)
                    rsVeiculo.MoveNext()
                Loop
            End If
        End If

    End Sub

    ''' <summary>
    ''' Declared without a return type, so it returns Object. It returns False only when the
    ''' description check fails, and True once the statement has been sent. SalvarColaborador relies
    ''' on this result to decide whether to go on.
    ''' </summary>
    Private Function Salvar()
        Dim sSQL As String


        'validando os campos
        With Me
            ' Only the description is required here. A non-empty message from TestarCampos stops
            ' the save before any SQL is built.
            Dim ctrl() As Control = {Me.txtDescricao}
            Dim mensagem As String = classPrincipal.TestarCampos(ctrl)

            If mensagem.Length > 0 Then
                MsgBox(mensagem, MsgBoxStyle.Exclamation, "Informação requerida")
                Return False
            End If

            'atenção, estamos trabalhando com tabelas cabeçalho e detalhe então 
            'temos de gerar primeiramente as informações do cabeçalho
            'obedecendo as mesas regras que fizemos para manter as informações da 
            'tabela principal

            sSQL = "insert into equipe set "
            ' MySQL's "insert ... set" form takes the same column list as "update ... set". A code
            ' in txtCodigoPrincipal switches the statement to an update.
            If txtCodigoPrincipal.Text.Length > 0 Then
                sSQL = "update equipe set "
            End If

            'montando o SQL para salvar
            sSQL += "descricao='" + classPrincipal.SetStringMySql(txtDescricao.Text, False) + "',"

            'montando o SQL para salvar
            sSQL += "data_inicio='" + Format(dtpInicio.Value, "yyyy-MM-dd HH:mm:ss") + "',"
            sSQL += "data_fim='" + Format(dtpFim.Value, "yyyy-MM-dd HH:mm:ss") + "',"

            'montando o SQL para salvar
            If cmbVeiculo.SelectedIndex > -1 Then
                ' Mid keeps the three-digit id, for example "007", which MySQL reads as 7.
                ' Description, plate and indicativo are copied from veiculo by subqueries at save
                ' time. If no vehicle is selected, none of these vehicle columns are written, so
                ' an update keeps the vehicle saved before.
                sSQL += "id_veiculo=" + Mid(cmbVeiculo.Text, 1, 3) + ","
                sSQL += "descricao_veiculo=(select descricao from veiculo where veiculo.id=" + Mid(cmbVeiculo.Text, 1, 3) + "),"
                sSQL += "placa=(select placa from veiculo where veiculo.id=" + Mid(cmbVeiculo.Text, 1, 3) + "),"
                sSQL += "indicativo=(select indicativo from veiculo where veiculo.id=" + Mid(cmbVeiculo.Text, 1, 3) + "),"
                ' An empty capacity box stores 0. Otherwise the text goes through SetDoubleMySql.
                sSQL &= "capacidade=" & IIf(txtCapacidade.Text.Length > 0, classPrincipal.SetDoubleMySql(Me.txtCapacidade.Text), 0) & ","
            End If

            'campos de cabeçalho
            sSQL += "data='" + Format(classPrincipal.GetDataHoraMySQL(), "yyyy-MM-dd HH:mm:ss") + "',"
            ' The date and user fields are rewritten on every save, including updates.
            sSQL += "id_usuario=" & classPrincipal.usuario.id & ","
            ' This last column has no trailing comma, so the where clause, or the end of the
            ' statement, can follow directly.
            sSQL += "data_hora_usuario='" + Format(classPrincipal.GetDataHoraMySQL(), "yyyy-MM-dd HH:mm:ss") + "'"

            If txtCodigoPrincipal.Text.Length > 0 Then
                ' The id is the padded text, for example "00012", which MySQL compares as the
                ' number 12.
                sSQL += " where id=" + txtCodigoPrincipal.Text
            End If

            classMySQL.Executar(sSQL, True, True, 0)

            If txtCodigoPrincipal.Text.Length < 1 Then
                'apoio para recuperar só o ultimo registro
                txtCodigoPrincipal.Text = Format(classPrincipal.GetLastInsertID("equipe"), "00000")
                txtCodigo.Text = txtCodigoPrincipal.Text
            End If

            MsgBox("Registro salvo com sucesso.", MsgBoxStyle.Information, "Salvo")

            Return True
        End With
    End Function


    ''' <summary>
    ''' Works only when a record is loaded. It deletes the header and then its member rows, and
    ''' clears the form only if the user confirms.
    ''' </summary>
    Private Sub Excluir()
        With Me
            Dim sSQL As String

            If txtCodigoPrincipal.Text.Length > 0 Then
                Dim resp As Integer
                resp = MsgBox("Deseja excluir o registro?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Exclusão")

                If resp = vbYes Then

                    sSQL = "delete from equipe where id=" + txtCodigoPrincipal.Text
                    classMySQL.Executar(sSQL, True, True, 0)

                    ' Deleting by id_equipe removes every member row of the deleted crew.
                    sSQL = "delete from equipe_det where id_equipe=" + txtCodigoPrincipal.Text
                    classMySQL.Executar(sSQL, True, True, 0)


                    classPrincipal.LimparForm(Me)
                End If
            End If

        End With

    End Sub

    Private Sub btExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btExcluir.Click
        Me.Excluir()

    End Sub

    ''' <summary>
    ''' txtCodigo_KeyDown passes the box text, which VB converts to Double. The form is cleared
    ''' first, so an id with no row leaves the form empty.
    ''' </summary>
    Public Sub Localizar(ByVal id As Double)

        Dim sSQL As String

        sSQL = "select * from equipe where equipe.id=" & id & " order by equipe.id"

        Dim rsEquipe As Recordset = New Recordset

        Dim rsEquipeDET As Recordset = New Recordset
        Dim lvItem As ListViewItem = New ListViewItem

        classPrincipal.LimparForm(Me)

        With Me
            If classMySQL.Consultar(sSQL, rsEquipe, True, True) Then
                If rsEquipe.RecordCount > 0 Then

                    ' The code shown comes from the argument, not from the row, and is padded to
                    ' five digits.
                    txtCodigo.Text = Format(id, "00000")
                    txtCodigoPrincipal.Text = txtCodigo.Text

                    ' Appending "" turns a database null into an empty string.
                    txtDescricao.Text = rsEquipe.Fields("descricao").Value & ""

                    txtCodigoPrincipal.Text = txtCodigoPrincipal.Text

                    ' Setting SelectedIndex raises cmbVeiculo_SelectedIndexChanged, which reloads
                    ' txtCapacidade and also writes the vehicle's indicativo into txtDescricao, so
                    ' the crew's own description is put back after it.
                    ' FindString gives -1 when the vehicle is not in the active list, which leaves
                    ' no vehicle selected.
                    If rsEquipe.Fields("id_veiculo").Value > 0 Then
                        cmbVeiculo.SelectedIndex = cmbVeiculo.FindString(Format(rsEquipe.Fields("id_veiculo").Value, "000") + " - ")
                        txtDescricao.Text = rsEquipe.Fields("descricao").Value & ""
                    End If

                    ' Any exception is swallowed and the pickers keep their current values. If
                    ' data_inicio fails, data_fim is not assigned either.
                    Try
                        dtpInicio.Value = rsEquipe.Fields("data_inicio").Value
                        dtpFim.Value = rsEquipe.Fields("data_fim").Value

                    Catch ex As Exception

                    End Try

                    ' Member rows are loaded only when the header row was found.
                    sSQL = "select * from equipe_det where id_equipe=" & id

                    If classMySQL.Consultar(sSQL, rsEquipeDET, True, True) Then
                        If rsEquipeDET.RecordCount > 0 Then
                            Do While Not rsEquipeDET.EOF
                                ' The column order is: collaborator code padded to five digits,
                                ' name, equipe_det id, foreman S/N, driver S/N. SalvarColaborador
                                ' and btExcluirColaborador_Click read SubItems by these positions.
                                ' Any stored flag value other than 1 shows as "N".
                                lvItem = lvColaborador.Items.Add(Format(rsEquipeDET.Fields("id_colaborador").Value, "00000"))
                                lvItem.SubItems.Add(rsEquipeDET.Fields("nome").Value)
                                lvItem.SubItems.Add(rsEquipeDET.Fields("id").Value)
                                lvItem.SubItems.Add(IIf(rsEquipeDET.Fields("encarregado").Value = 1, "S", "N"))
                                lvItem.SubItems.Add(IIf(rsEquipeDET.Fields("motorista").Value = 1, "S", "N"))
                                rsEquipeDET.MoveNext()
                            Loop
                        End If
                    End If

                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Both boxes are cleared first, so an unknown id leaves the code box empty and
    ''' SalvarColaborador's required-field check then stops the add.
    ''' </summary>
    Public Sub LocalizarColaborador(ByVal id As Double)
        Dim sSQL As String

        sSQL = "select nome from colaborador where id=" & id

        Dim rsColaborador As Recordset = New Recordset

        txtCodigoColaborador.Text = ""
        txtNomeColaborador.Text = ""

        With Me
            If classMySQL.Consultar(sSQL, rsColaborador, True, True) Then
                If rsColaborador.RecordCount > 0 Then


                    txtCodigoColaborador.Text = Format(id, "00000")
                    txtNomeColaborador.Text = rsColaborador.Fields("nome").Value & ""

                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' The search window gets the table, the sort column and the column sets p6Equipe, p7Equipe and
    ''' p8Equipe, plus this form and the method name "Localizar". Show(Me) opens it modeless, owned
    ''' by this form.
    ''' </summary>
    Private Sub btPesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPesquisar.Click
        Dim Pesquisa As frmPesquisaSimples = New frmPesquisaSimples
        Pesquisa.p1FormOrigem = Me
        Pesquisa.p2MetodoOrigem = "Localizar"
        Pesquisa.p3Tabela = "equipe"
        Pesquisa.p4CriterioOpcional = ""
        Pesquisa.p5OrdemListagem = "id"
        Pesquisa.p6Colunas = p6Equipe
        Pesquisa.p7ColunasLista = p7Equipe
        Pesquisa.p8ColunasFiltro = p8Equipe

        Pesquisa.p9RetornarResultado = True

        Pesquisa.Show(Me)
    End Sub

    Private Sub txtCodigo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown
        ' Enter with a code loads that crew; F3 opens the same search as the button.
        If e.KeyCode = Keys.Enter And txtCodigo.Text.Length > 0 Then
            Localizar(txtCodigo.Text)
        ElseIf e.KeyCode = Keys.F3 Then
            btPesquisar.PerformClick()
        End If
    End Sub

    Private Sub txtCodigo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodigo.KeyPress
        ' Every typed character is passed through SomenteInteger.
        classPrincipal.SomenteInteger(e.KeyChar, txtCodigo, False)
    End Sub

    Private Sub btLimparPesqColaborador_Click(sender As Object, e As EventArgs) Handles btLimparPesqColaborador.Click
        txtCodigoColaborador.Text = ""
        txtNomeColaborador.Text = ""
    End Sub

    ''' <summary>
    ''' Same pattern as the crew search, but over colaborador sorted by nome, and it names
    ''' LocalizarColaborador as the method.
    ''' </summary>
    Private Sub btPesqColaborador_Click(sender As Object, e As EventArgs) Handles btPesqColaborador.Click
        Dim Pesquisa As frmPesquisaSimples = New frmPesquisaSimples
        Pesquisa.p1FormOrigem = Me
        Pesquisa.p2MetodoOrigem = "LocalizarColaborador"
        Pesquisa.p3Tabela = "colaborador"
        Pesquisa.p4CriterioOpcional = ""
        Pesquisa.p5OrdemListagem = "nome"
        Pesquisa.p6Colunas = p6Colaborador
        Pesquisa.p7ColunasLista = p7Colaborador
        Pesquisa.p8ColunasFiltro = p8Colaborador

        Pesquisa.p9RetornarResultado = True

        Pesquisa.Show(Me)
    End Sub

    Private Sub txtCodigoColaborador_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoColaborador.KeyDown
        If e.KeyCode = Keys.Enter And txtCodigoColaborador.Text.Length > 0 Then
            ' Pressing Enter pads the typed code, so "12" becomes "00012", the format the list
            ' rows use.
            LocalizarColaborador(txtCodigoColaborador.Text)
        ElseIf e.KeyCode = Keys.F3 Then
            btPesqColaborador.PerformClick()
        End If
    End Sub

    Private Sub txtCodigoColaborador_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodigoColaborador.KeyPress
        classPrincipal.SomenteInteger(e.KeyChar, txtCodigoColaborador, False)
    End Sub

    Private Sub btAddColaborador_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btAddColaborador.Click
        SalvarColaborador()
    End Sub

    ''' <summary>
    ''' The steps run in this order: capacity check, foreman swap, required code, header save,
    ''' removal of an existing row, insert, then the new list row. The foreman swap is written
    ''' before the code check and the save prompt, so it stays even if those later steps stop the
    ''' add.
    ''' </summary>
    Private Sub SalvarColaborador()
        Dim sSQL As String

        If txtCapacidade.Text.Length > 0 Then
            ' Adding one more member must not exceed the vehicle capacity. With a capacity of 4
            ' and 4 members listed, 5 > 4 blocks the add. A member already listed is replaced
            ' below, so adding it again does not grow the crew.
            If lvColaborador.Items.Count + 1 > CDbl(txtCapacidade.Text) And Not lvColaborador.Items.Cast(Of ListViewItem).Any(Function(i) i.SubItems(0).Text = txtCodigoColaborador.Text) Then
                MsgBox("O Veículo selecionado não tem capacidade para mais colaboradores.", MsgBoxStyle.Exclamation, "Atenção")
                Exit Sub
            End If
        End If

        ' Only one member may be foreman. Answering yes clears the flag on the other member both
        ' in the database and in the list. Answering no unchecks the box, and the new member is
        ' added without the flag. Without a collaborator code nothing is added, so the flag stays.
        If chkEncarregado.Checked = True And lvColaborador.Items.Count > 0 And txtCodigoColaborador.Text.Length > 0 Then
            For Each item As ListViewItem In Me.lvColaborador.Items
                If Not item.SubItems(0).Text = txtCodigoColaborador.Text And item.SubItems(3).Text = "S" Then
                    Dim resp As Integer
                    resp = MsgBox("O colaborador " + item.SubItems(1).Text + " já foi informado como Encarregado, deseja trocar essa função para o colaborador " + txtNomeColaborador.Text + "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Atenção")
                    If resp = vbYes Then
                        sSQL = "update equipe_det set encarregado=false where id=" + item.SubItems(2).Text
                        classMySQL.Executar(sSQL, True, True, 0)
                        item.SubItems(3).Text = "N"
                    Else
                        chkEncarregado.Checked = False
                    End If
                End If
            Next
        End If

        Dim ctrl() As Control = {Me.txtCodigoColaborador}
        Dim mensagem As String = classPrincipal.TestarCampos(ctrl)


        If mensagem.Length > 0 Then
            MsgBox(mensagem, MsgBoxStyle.Exclamation, "Informação requerida")
            Exit Sub
        End If

        ' Member rows carry id_equipe, so the header must exist before any member can be written.
        If txtCodigoPrincipal.Text.Length < 1 Then
            Dim resp As Integer
            resp = MsgBox("É necessário salvar o registro antes de continuar." + vbNewLine + vbNewLine + "Deseja salvar?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Salvar")
            If resp = vbYes Then
                ' Salvar returns False only when the description is missing. In that case nothing
                ' is added.
                If Not Me.Salvar() Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If

        End If

        'FAzer o teste para ver se já ta na lista, se estiver ele remove
        For Each item As ListViewItem In Me.lvColaborador.Items
            ' The row code is compared with the text as it stands. "12" typed without pressing
            ' Enter does not match a row "00012", so that member is not replaced. Enter in the
            ' code box pads it first.
            If item.SubItems(0).Text = txtCodigoColaborador.Text Then
                item.Remove()
                ' The database copy of the replaced member is deleted by collaborator and crew,
                ' keeping it in step with the list.
                sSQL = "delete from equipe_det where id_colaborador=" & CLng(txtCodigoColaborador.Text) & " and id_equipe=" + txtCodigoPrincipal.Text
                classMySQL.Executar(sSQL, True, True, 0)
            End If

        Next


        'salvar o detalhamento como equipe_det

        Dim lvItem As ListViewItem = New ListViewItem

        sSQL = "insert into equipe_det set "

        ' A detail id in txtCodigoEquipeDET makes this an update of that equipe_det row instead of
        ' a new insert.
        If txtCodigoEquipeDET.Text.Length > 0 Then
            sSQL = "update equipe_det set "
        End If

        'montando o SQL para salvar
        sSQL += "id_equipe=" + txtCodigoPrincipal.Text + ","
        sSQL &= "id_colaborador=" & CLng(txtCodigoColaborador.Text) & ","
        sSQL += "nome='" + classPrincipal.SetStringMySql(txtNomeColaborador.Text, False) + "',"

        ' Flags are stored as 1 or 0. Localizar compares them with 1 when rebuilding the list.
        sSQL &= "encarregado=" & IIf(chkEncarregado.Checked, 1, 0) & ","
        sSQL &= "motorista=" & IIf(chkMotorista.Checked, 1, 0)

        If txtCodigoEquipeDET.Text.Length > 0 Then
            sSQL += " where id=" + txtCodigoEquipeDET.Text
        End If

        classMySQL.Executar(sSQL, True, True, 0)

        If Me.txtCodigoEquipeDET.Text.Length < 1 Then
            ' The new detail id goes into the row's third column. btExcluirColaborador_Click
            ' deletes a single member by that id.
            txtCodigoEquipeDET.Text = classPrincipal.GetLastInsertID("equipe_det")
        End If

        'inserir o item no grid!

        lvItem = lvColaborador.Items.Add(Format(CDbl(txtCodigoColaborador.Text), "00000"))
        lvItem.SubItems.Add(txtNomeColaborador.Text)
        lvItem.SubItems.Add(txtCodigoEquipeDET.Text)
        lvItem.SubItems.Add(IIf(chkEncarregado.Checked, "S", "N"))
        lvItem.SubItems.Add(IIf(chkMotorista.Checked, "S", "N"))

        'limpar campos
        txtCodigoColaborador.Text = ""
        txtNomeColaborador.Text = ""
        txtCodigoEquipeDET.Text = ""
        chkEncarregado.Checked = False
        chkMotorista.Checked = False
        txtCodigoColaborador.Focus()

    End Sub

    ''' <summary>
    ''' Each selected row gets its own confirmation. Its equipe_det row is deleted by the detail id
    ''' held in the third column.
    ''' </summary>
    Private Sub btExcluirColaborador_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btExcluirColaborador.Click

        For Each item As ListViewItem In Me.lvColaborador.SelectedItems
            Dim resp As Integer
            resp = MsgBox("Deseja excluir o registro?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Excluir")
            If resp = vbYes Then
                Dim sSQL As String

                sSQL = "delete from equipe_det where id=" + item.SubItems(2).Text
                classMySQL.Executar(sSQL, True, True, 0)

                item.Remove()

            End If

        Next
    End Sub


    Private Sub frmCadastroEquipe_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape closes the form, as ToolStripButton1 does.
        If e.KeyCode = Keys.Escape Then

            Me.Close()
        End If
    End Sub

    Private Sub frmCadastroEquipe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The vehicle list has to be loaded before Localizar, because Localizar finds the saved
        ' vehicle in the combo box by its "000 - " prefix.
        CarregarVeiculo()
    End Sub

    ''' <summary>
    ''' Both values are looked up in veiculo using the three-digit id prefix. The capacity read here
    ''' is the limit SalvarColaborador enforces. Choosing a vehicle also replaces the typed
    ''' description with the vehicle's indicativo.
    ''' </summary>
    Private Sub cmbVeiculo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbVeiculo.SelectedIndexChanged
        If cmbVeiculo.SelectedIndex > -1 Then
            txtCapacidade.Text = classPrincipal.GetValorCampoTabela("capacidade", "veiculo", "id=" + Mid(cmbVeiculo.Text, 1, 3), "", True, "")
        End If
        If cmbVeiculo.SelectedIndex > -1 Then
            txtDescricao.Text = classPrincipal.GetValorCampoTabela("indicativo", "veiculo", "id=" + Mid(cmbVeiculo.Text, 1, 3), "", True, "")
        End If
    End Sub
End Class
