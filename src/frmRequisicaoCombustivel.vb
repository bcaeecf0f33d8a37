Imports Modulos

''' <summary>
''' Requisições de combustível: o veículo, o requisitante, o motorista e a data. A requisição
''' aberta é baixada pelo lançamento de custo de combustível (data_baixa) ou cancelada aqui
''' (data_cancelamento); depois disso não pode mais ser alterada.
''' </summary>
Public Class frmRequisicaoCombustivel

    ''' <summary>
    ''' txtCodigoPrincipal holds the id of the loaded requisition and decides whether Salvar inserts
    ''' or updates. Only the "admin" login sees it.
    ''' </summary>
    Private Sub frmRequisicaoCombustivel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtCodigoPrincipal.Visible = (classPrincipal.usuario.login = "admin")
        CarregaComboColaborador()
    End Sub

    ''' <summary>
    ''' Escape closes the form. SuppressKeyPress stops the key from also reaching the focused
    ''' control.
    ''' </summary>
    Private Sub frmRequisicaoCombustivel_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            e.SuppressKeyPress = True
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Both combos get the same list of active collaborators. They are cleared first so that a
    ''' second call does not duplicate the names.
    ''' </summary>
    Private Sub CarregaComboColaborador()
        Dim rs As New ADODB.Recordset
        cmbRequisitante.Items.Clear()
        cmbMotorista.Items.Clear()
        If classMySQL.Consultar("SELECT `nome` FROM `colaborador` WHERE `ativo` = 1 ORDER BY `nome`", rs, True, True) Then
            While Not rs.EOF
                cmbRequisitante.Items.Add(rs("nome").Value.ToString())
                cmbMotorista.Items.Add(rs("nome").Value.ToString())
                rs.MoveNext()
            End While
        End If
    End Sub

    ''' <summary>
    ''' True disables saving, cancelling and the fields in GroupBox1, while Novo and Pesquisar stay
    ''' available. Localizar uses it for cancelled or settled requisitions.
    ''' </summary>
    Private Sub BloquearCampos(pBloquear As Boolean)
        btSalvar.Enabled = Not pBloquear
        btCancelar.Enabled = Not pBloquear
        GroupBox1.Enabled = Not pBloquear
    End Sub

    ''' <summary>
    ''' Salvar inserts only when txtCodigoPrincipal is empty, so a new requisition depends on the
    ''' form being cleared here.
    ''' </summary>
    Private Sub btNovo_Click(sender As Object, e As EventArgs) Handles btNovo.Click
        classPrincipal.LimparForm(Me)
        dtpData.Value = Now
        lblSituacao.Text = ""
        BloquearCampos(False)
        txtCodigo.Select()
    End Sub

    Private Sub btFechar_Click(sender As Object, e As EventArgs) Handles btFechar.Click
        Me.Close()
    End Sub

    Private Sub btPesquisar_Click(sender As Object, e As EventArgs) Handles btPesquisar.Click
        PesquisaRequisicaoComb(Me, "Localizar")
    End Sub

    Private Sub btLocalizarVeiculo_Click(sender As Object, e As EventArgs) Handles btLocalizarVeiculo.Click
        ' The filter limits the search to active vehicles, the same condition LocalizarVeiculo
        ' applies.
        PesquisarVeiculo(Me, "LocalizarVeiculo", "`ativo` = 1")
    End Sub

    Private Sub btSalvar_Click(sender As Object, e As EventArgs) Handles btSalvar.Click
        Salvar()
    End Sub

    Private Sub btCancelar_Click(sender As Object, e As EventArgs) Handles btCancelar.Click
        ' Nothing happens until a saved requisition is loaded, since only then does
        ' txtCodigoPrincipal hold an id.
        If txtCodigoPrincipal.Text <> "" Then Cancelar()
    End Sub

    Private Sub txtCodigo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigo.KeyDown
        ' Enter with a code typed loads that requisition, and F3 opens the search instead.
        If e.KeyCode = Keys.Enter And txtCodigo.Text <> "" Then
            e.SuppressKeyPress = True
            Localizar(Val(txtCodigo.Text))
        ElseIf e.KeyCode = Keys.F3 Then
            btPesquisar.PerformClick()
        End If
    End Sub

    Private Sub txtCodigoVeiculo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoVeiculo.KeyDown
        If e.KeyCode = Keys.Enter And txtCodigoVeiculo.Text <> "" Then
            e.SuppressKeyPress = True
            LocalizarVeiculo(Val(txtCodigoVeiculo.Text))
        ElseIf e.KeyCode = Keys.F3 Then
            btLocalizarVeiculo.PerformClick()
        End If
    End Sub

    Private Sub txtCodigo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigo.KeyPress, txtCodigoVeiculo.KeyPress
        classPrincipal.SomenteInteger(e.KeyChar, sender, False)
    End Sub

    ''' <summary>
    ''' The vehicle fields are cleared first, so a code that is not found, or a failed query, leaves
    ''' no stale vehicle. Salvar then refuses to save because txtCodigoVeiculo is empty. A found
    ''' code 7 is shown as "00007".
    ''' </summary>
    Public Sub LocalizarVeiculo(id As Double)
        Dim rs As New ADODB.Recordset
        txtCodigoVeiculo.Clear()
        txtDescricaoVeiculo.Clear()
        txtIndicativo.Clear()
        txtPlaca.Clear()
        If classMySQL.Consultar("SELECT `indicativo`, `placa`, `descricao` FROM `veiculo` WHERE `ativo` = 1 AND `id` = @p0", rs, {id}) Then
            If rs.RecordCount > 0 Then
                txtCodigoVeiculo.Text = Format(id, "00000")
                txtDescricaoVeiculo.Text = rs("descricao").Value.ToString()
                txtIndicativo.Text = rs("indicativo").Value.ToString()
                txtPlaca.Text = rs("placa").Value.ToString()
            Else
                MsgBox("Veículo não cadastrado ou desativado!", MsgBoxStyle.Exclamation)
            End If
        End If
    End Sub

    ''' <summary>
    ''' A found id 12 is written as "00012" to both txtCodigo and txtCodigoPrincipal, which makes
    ''' the next Salvar an UPDATE. The fields are not cleared beforehand, so if the query fails the
    ''' previous values stay on screen.
    ''' </summary>
    Public Sub Localizar(id As Double)
        Dim rs As New ADODB.Recordset
        If classMySQL.Consultar("SELECT * FROM `requisicao` WHERE `id` = @p0", rs, {id}) Then
            If rs.RecordCount > 0 Then
                txtCodigo.Text = Format(id, "00000")
                txtCodigoPrincipal.Text = txtCodigo.Text
                dtpData.Value = rs("data").Value
                txtCodigoVeiculo.Text = Format(Val(rs("id_veiculo").Value.ToString()), "00000")
                txtDescricaoVeiculo.Text = rs("descricao_veiculo").Value.ToString()
                txtIndicativo.Text = rs("indicativo").Value.ToString()
                txtPlaca.Text = rs("placa").Value.ToString()
                cmbRequisitante.Text = rs("descricao_requisitante").Value.ToString()
                cmbMotorista.Text = rs("descricao_motorista").Value.ToString()
                ' Cancelada ou baixada por um custo de combustível, a requisição fica só para consulta.
                If Not IsDBNull(rs("data_cancelamento").Value) Then
                    lblSituacao.Text = "Cancelada em " & Format(rs("data_cancelamento").Value, "dd/MM/yyyy")
                ElseIf Not IsDBNull(rs("data_baixa").Value) Then
                    lblSituacao.Text = "Baixada em " & Format(rs("data_baixa").Value, "dd/MM/yyyy")
                Else
                    lblSituacao.Text = "Aberta"
                End If
                ' Only "Aberta" unlocks the fields. Because the cancellation date is tested first,
                ' a row that has both dates shows as cancelled.
                BloquearCampos(lblSituacao.Text <> "Aberta")
            Else
                MsgBox("Requisição não localizada!", MsgBoxStyle.Exclamation)
                ' For an unknown id, btNovo clears the form and reopens it for a new requisition.
                btNovo.PerformClick()
            End If
        End If
    End Sub

    Private Sub Salvar()
        If txtCodigoVeiculo.Text = "" Then
            MsgBox("Por favor, informe o veículo!", MsgBoxStyle.Exclamation)
            txtCodigoVeiculo.Select()
            Exit Sub
        ElseIf cmbRequisitante.Text.Trim = "" Or cmbMotorista.Text.Trim = "" Then
            MsgBox("Por favor, informe o requisitante e o motorista!", MsgBoxStyle.Exclamation)
            cmbRequisitante.Select()
            Exit Sub
        End If

        ' INSERT … SET is MySQL syntax, so both statements share the same column list. For
        ' example, with txtCodigoPrincipal "00012" the statement ends in WHERE `id` = @p7, and @p7
        ' gets 12.
        Dim sql As String = If(txtCodigoPrincipal.Text = "", "INSERT INTO", "UPDATE") & " `requisicao` SET `data` = @p0, `id_veiculo` = @p1, " &
            "`descricao_veiculo` = @p2, `indicativo` = @p3, `placa` = @p4, `descricao_requisitante` = @p5, `descricao_motorista` = @p6"
        If txtCodigoPrincipal.Text <> "" Then sql &= " WHERE `id` = @p7"

        ' The same eight values are sent for both statements. On an INSERT, @p7 is unused and
        ' Val("") gives 0.
        If classMySQL.Executar(sql, {dtpData.Value.Date, Val(txtCodigoVeiculo.Text), txtDescricaoVeiculo.Text, txtIndicativo.Text, txtPlaca.Text,
                                     cmbRequisitante.Text.Trim, cmbMotorista.Text.Trim, Val(txtCodigoPrincipal.Text)}) Then
            If txtCodigoPrincipal.Text = "" Then
                ' After an insert, the new id fills both code boxes, so further saves update this
                ' requisition instead of inserting copies.
                txtCodigoPrincipal.Text = Format(classPrincipal.GetLastInsertID("requisicao"), "00000")
                txtCodigo.Text = txtCodigoPrincipal.Text
            End If
            lblSituacao.Text = "Aberta"
            MsgBox("Requisição gravada com sucesso!", MsgBoxStyle.Information)
        Else
            MsgBox("Ocorreu um erro ao gravar a requisição!", MsgBoxStyle.Critical)
        End If
    End Sub

    Private Sub Cancelar()
        If MsgBox("Deseja cancelar a requisição " & txtCodigoPrincipal.Text & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            ' The cancellation date comes from the server's CURRENT_DATE. Reloading afterwards
            ' shows "Cancelada em" and locks the fields.
            If classMySQL.Executar("UPDATE `requisicao` SET `data_cancelamento` = CURRENT_DATE() WHERE `id` = @p0", {Val(txtCodigoPrincipal.Text)}) Then
                Localizar(Val(txtCodigoPrincipal.Text))
            End If
        End If
    End Sub

End Class
