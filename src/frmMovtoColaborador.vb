' Maintains one worker time entry in movto_colaborador. The user loads an entry by id, picks a
' worker, an order from the integration database and a movement type, enters hours directly or
' from start and end times, and then saves or deletes the entry. Each lookup code has a visible
' box and a hidden twin (the ...Principal fields). The lookup methods fill both, LostFocus resets
' the visible box from the hidden one, and Salvar and Excluir read the hidden keys. The
' movement-type combo text 'nnnnn - description' is built once and parsed again on load and save,
' and entries dated before the configured ano_mes month are locked and cannot be saved.
Option Explicit On

Imports ADODB
Imports System.Math
Imports Modulos

Public Class frmMovtoColaborador
  ''' <summary>
  ''' Switches the listed editing controls between locked and editable for the loaded entry. btNovo
  ''' and btPesquisar are not switched here, so the user can still start a new entry or search for
  ''' another one while the form is locked.
  ''' </summary>
  Private Sub BloquearCampos(ByVal pBloquear As Boolean)
    btSalvar.Enabled = Not pBloquear
    btExcluir.Enabled = Not pBloquear
    Label3.Enabled = Not pBloquear
    dtpDataLancamento.Enabled = Not pBloquear
    Label7.Enabled = Not pBloquear
    cmbTipoOrdem.Enabled = Not pBloquear
    Label4.Enabled = Not pBloquear
    cmbTipoMovto.Enabled = Not pBloquear
    btAtualizarTipoMovto.Enabled = Not pBloquear
    GroupBox2.Enabled = Not pBloquear
    GroupBox3.Enabled = Not pBloquear
  End Sub

  Private Sub btAtualizarTipoMovto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btAtualizarTipoMovto.Click
    Call CarregaComboTipoMovto()
  End Sub

  Private Sub btExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btExcluir.Click
    ' Only an entry that has been saved or loaded has a key in the hidden txtCodigoPrincipal. With
    ' no key there is nothing to delete.
    If txtCodigoPrincipal.Text <> "" Then
      Call Excluir()
    End If
  End Sub

  Private Sub btFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFechar.Click
    Me.Close()
  End Sub

  Private Sub btLimparColaborador_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btLimparColaborador.Click
    ' Clearing the hidden key is what actually drops the worker: Salvar checks
    ' txtCodigoColaboradorPrincipal, and the visible box is reset from it on LostFocus.
    txtCodigoColaboradorPrincipal.Clear()
    txtCodigoColaborador.Clear()
    txtDescricaoColaborador.Clear()
    txtCodigoColaborador.Select()
  End Sub

  Private Sub btLimparOrdem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btLimparOrdem.Click
    ' Same pattern as for the worker: the hidden order key is cleared with the order's visible
    ' fields, so Salvar sees no order.
    txtCodigoOrdemPrincipal.Clear()
    txtCodigoOrdem.Clear()
    txtOrdem.Clear()
    txtSubOrdem.Clear()
    txtDescricaoOrdem.Clear()
    txtCodigoOrdem.Select()
  End Sub

  Private Sub btLocalizarColaborador_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btLocalizarColaborador.Click
    ' Restricts the search to active workers and passes this form together with the text
    ' 'LocalizarColaborador', which matches the public method of that name below.
    Call modPesquisa.PesquisarColaborador(Me, "LocalizarColaborador", "ativo=1")
  End Sub

  Private Sub btLocalizarOrdem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btLocalizarOrdem.Click
    ' An empty bd.integracao.vida setting means the database that holds cad_ordem is not
    ' configured, so no order search is attempted.
    Dim bdBanco As String = classPrincipal.GetConfig("bd.integracao.vida", Nothing, "", "")

    'verificando a integracao com o Vida.NET:
    If bdBanco.Length < 1 Then
      MsgBox("Não foi possível localizar a integração com o módulo Vida.NET." & vbCrLf & vbCrLf & _
             "Verifique a propriedade `bd.integracao.vida` na configuração!", MsgBoxStyle.Exclamation, "Vida.NET não localizado")
      Exit Sub
    End If

    '-------------------------------------------------------------
    '              VERIFICA O TIPO DE ORDEM SELECIONADO
    '-------------------------------------------------------------
    If cmbTipoOrdem.SelectedIndex = -1 Then
      MsgBox("Você precisa selecionar o tipo do movimento antes de pesquisar a ordem!", MsgBoxStyle.Exclamation)
      cmbTipoOrdem.Select()
      Exit Sub
    End If

    ' Filters orders by modelo_ordem equal to the chosen order type, the same filter
    ' LocalizarOrdem applies when a code is typed.
    Call modPesquisa.PesquisarOrdem(Me, "LocalizarOrdem", bdBanco, "`modelo_ordem` = '" & cmbTipoOrdem.SelectedItem.ToString() & "'")
  End Sub

  Private Sub btNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btNovo.Click
    ' Clears the form, then refills both combos and unlocks the fields, because a closed-month
    ' entry loaded earlier may have left them disabled.
    Call classPrincipal.LimparForm(Me)
    labelStatus.Text = "Novo registro."
    Call CarregaComboTipoOrdem()
    Call CarregaComboTipoMovto()
    Call Me.BloquearCampos(False)
    txtCodigo.Select()
  End Sub

  Private Sub btPesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPesquisar.Click
    Call modPesquisa.PesquisarMovtoColaborador(Me, "LocalizarMovimento", "")
  End Sub

  Private Sub btSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSalvar.Click
    Call Salvar()
  End Sub

  Private Sub CarregaComboTipoOrdem()
    ' These three fixed order types are compared as text with modelo_ordem in cad_ordem and stored
    ' in tipo_ordem.
    cmbTipoOrdem.Items.Clear()
    cmbTipoOrdem.Items.Add("ODI")
    cmbTipoOrdem.Items.Add("ODD")
    cmbTipoOrdem.Items.Add("ODS")
  End Sub

  Private Sub CarregaComboTipoMovto()
    Dim Sql As String = ""
    Dim Rst As Recordset = New Recordset
    cmbTipoMovto.Items.Clear()

    Sql = "SELECT * FROM `tipo_movto` ORDER BY `id` "

    ' If Consultar reports failure, the combo stays empty after the Clear above.
    If classMySQL.Consultar(Sql, Rst, True, True) Then
      If Rst.RecordCount > 0 Then
        While (Rst.EOF = False)
          ' Each row becomes an item 'nnnnn - descricao' with the id padded to five digits, e.g.
          ' id 3 gives '00003 - ...'. Salvar reads the id from the first five characters and the
          ' description from character 9 on, and LocalizarMovimento finds the item by that prefix,
          ' so all three must agree on this format.
          cmbTipoMovto.Items.Add(Format(Rst("id").Value, "00000") & " - " & Rst("descricao").Value.ToString())
          Rst.MoveNext()
        End While
      End If
      Rst.Close()
    End If
  End Sub

  Private Sub cmbTipoOrdem_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTipoOrdem.SelectedIndexChanged
    ' Orders belong to an order type, so changing the type drops the chosen order. This handler
    ' also fires when LocalizarMovimento sets the type, which is why that method sets cmbTipoOrdem
    ' before it fills the order fields.
    txtCodigoOrdemPrincipal.Clear()
    Call classPrincipal.LimparForm(GroupBox3)
  End Sub

  Private Sub Excluir()
    If MsgBox("Tem certeza de que deseja excluir o movimento selecionado?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
      Dim Sql As String = ""

      ' Deletes by the hidden key. On success, btNovo.PerformClick resets the form the same way as
      ' for a new entry.
      Sql = "DELETE FROM `movto_colaborador` WHERE `id` = " & txtCodigoPrincipal.Text & " "

      If classMySQL.Executar(Sql, True, True, 0) Then
        MsgBox("Movimento excluído com sucesso!", MsgBoxStyle.Information)
        btNovo.PerformClick()
      Else
        MsgBox("Ocorreu um erro ao excluir o movimento selecionado!", MsgBoxStyle.Critical)
      End If
    End If

    ' Focus returns to the code box whether the user confirmed, declined or the delete failed.
    txtCodigo.Select()
    txtCodigo.SelectAll()
  End Sub

  Private Sub frmMovtoColaborador_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    ' Assumes the form was shown with an Owner; that window is brought back to the front before
    ' this form is disposed.
    Me.Owner.BringToFront()
    MyBase.Dispose()
  End Sub

  Private Sub frmMovtoColaborador_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
    If e.KeyCode = Keys.Escape Then
      ' Suppressing the key stops the Escape from also producing a KeyPress while the form closes.
      e.SuppressKeyPress = True
      Me.Close()
    End If
  End Sub

  Private Sub frmMovtoColaborador_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' The hidden key boxes are shown only to the admin login, so other users see just the visible
    ' code boxes.
    txtCodigoPrincipal.Visible = (classPrincipal.usuario.login = "admin")
    txtCodigoColaboradorPrincipal.Visible = (classPrincipal.usuario.login = "admin")
    txtCodigoOrdemPrincipal.Visible = (classPrincipal.usuario.login = "admin")
    Call CarregaComboTipoOrdem()
    Call CarregaComboTipoMovto()
  End Sub

  Public Sub LocalizarColaborador(ByVal pId As Integer)
    Dim Sql As String = ""
    Dim Rst As Recordset = New Recordset

    ' Accepts only active workers, whether the id was typed or came from the search.
    Sql = "SELECT `nome` FROM `colaborador` WHERE `id` = " & pId & " and ativo=1"

    If classMySQL.Consultar(Sql, Rst, True, True) Then
      If Rst.RecordCount > 0 Then
        ' A found worker's id is zero-padded, e.g. 42 becomes '00042', and written to both the
        ' hidden key and the visible box.
        txtCodigoColaboradorPrincipal.Text = Format(pId, "00000")
        txtCodigoColaborador.Text = txtCodigoColaboradorPrincipal.Text
        txtDescricaoColaborador.Text = Rst("nome").Value.ToString()
      Else
        ' An unknown or inactive id clears the worker, so a name from an earlier lookup cannot
        ' stay next to a wrong code.
        MsgBox("Colaborador não cadastrado!", MsgBoxStyle.Exclamation)
        txtCodigoColaboradorPrincipal.Clear()
        txtCodigoColaborador.Clear()
        txtDescricaoColaborador.Clear()
      End If
    Else
      MsgBox("Ocorreu um erro ao pesquisar o nome do colaborador!", MsgBoxStyle.Critical)
    End If

    txtCodigoColaborador.Select()
    txtCodigoColaborador.SelectAll()
  End Sub

  Public Sub LocalizarMovimento(ByVal pId As Integer)
    Dim Sql As String = ""
    Dim Rst As Recordset = New Recordset

    ' Reads the worker, order and event data copied into the entry when it was saved, so the form
    ' shows what was recorded rather than what the source tables hold now.
    Sql = "SELECT `id_colaborador`, `nome_colaborador`, `data`, `id_ordem`, `tipo_ordem`, `ordem`, `subordem`, `descricao_ordem`, `id_evento`, `descricao_evento`, `quantidade_horas`, `id_usuario`, `nome_usuario`, `data_usuario`" & _
          " FROM `movto_colaborador` WHERE `id` = " & pId & " "

    If classMySQL.Consultar(Sql, Rst, True, True) Then
      If Rst.RecordCount > 0 Then
        txtCodigoPrincipal.Text = Format(pId, "00000")
        txtCodigo.Text = txtCodigoPrincipal.Text
        dtpDataLancamento.Value = Rst("data").Value
        ' The order type is set before the order fields, because its SelectedIndexChanged handler
        ' clears the order. FindStringExact returns -1 for a type that is not in the combo.
        cmbTipoOrdem.SelectedIndex = cmbTipoOrdem.FindStringExact(Rst("tipo_ordem").Value.ToString())
        ' FindString matches the item that starts with the five-digit event id, e.g. 7 finds
        ' '00007 - ...'. An event no longer in tipo_movto leaves the combo unselected.
        cmbTipoMovto.SelectedIndex = cmbTipoMovto.FindString(Format(Rst("id_evento").Value, "00000"))
        txtCodigoColaboradorPrincipal.Text = Format(Rst("id_colaborador").Value, "00000")
        txtCodigoColaborador.Text = txtCodigoColaboradorPrincipal.Text
        txtDescricaoColaborador.Text = Rst("nome_colaborador").Value.ToString()
        ' The Standard format shows two decimals and group separators in the current culture.
        txtQuantidadeHoras.Text = Format(Rst("quantidade_horas").Value, "Standard")
        txtCodigoOrdemPrincipal.Text = Format(Rst("id_ordem").Value, "00000")
        txtCodigoOrdem.Text = txtCodigoOrdemPrincipal.Text
        txtOrdem.Text = Rst("ordem").Value.ToString()
        txtSubOrdem.Text = Rst("subordem").Value.ToString()
        txtDescricaoOrdem.Text = Rst("descricao_ordem").Value.ToString()
        labelStatus.Text = "Alterado em " & Format(Rst("data_usuario").Value, "dd/MM/yyyy") & " às " & Format(Rst("data_usuario").Value, "HH:mm") & "hs por " & Rst("nome_usuario").Value.ToString() & "."

        'verificando se o mês (ano+mes) do lançamento (data) está fechado:
        Dim vAnoMes As Integer = classPrincipal.GetConfig("ano_mes", Nothing, "", "")
        ' Both values are yyyyMM numbers, so a plain integer comparison orders them by year and
        ' then month. An entry dated before the configured open month is locked.
        Dim vDataMovto As Integer = Format(dtpDataLancamento.Value, "yyyyMM")

        If vDataMovto < vAnoMes Then
          ' Right 2 and Left 4 split the yyyyMM number back into month and year for the MM/yyyy
          ' message.
          MsgBox("Esta movimentação não pode sofrer alterações, pois o mês " & Strings.Right(CStr(vDataMovto), 2) & "/" & Strings.Left(CStr(vDataMovto), 4) & " está fechado!", MsgBoxStyle.Exclamation)
          Call Me.BloquearCampos(True)
        Else
          Call Me.BloquearCampos(False)
        End If
      Else
        ' An id that is not found resets every field to new-entry defaults, including 0,00 hours
        ' and the current date, and unlocks the form.
        MsgBox("Movimentação não cadastrada!", MsgBoxStyle.Exclamation)
        txtCodigoPrincipal.Clear()
        txtCodigo.Clear()
        dtpDataLancamento.Value = Now
        cmbTipoOrdem.SelectedIndex = -1
        cmbTipoMovto.SelectedIndex = -1
        txtCodigoColaboradorPrincipal.Clear()
        txtCodigoColaborador.Clear()
        txtDescricaoColaborador.Clear()
        txtQuantidadeHoras.Text = "0,00"
        txtCodigoOrdemPrincipal.Clear()
        txtCodigoOrdem.Clear()
        txtOrdem.Clear()
        txtSubOrdem.Clear()
        txtDescricaoOrdem.Clear()
        labelStatus.Text = "Novo registro."
        Call Me.BloquearCampos(False)
      End If
      Rst.Close()
    Else
      MsgBox("Ocorreu um erro ao pesquisar a movimentação!", MsgBoxStyle.Critical)
    End If

    txtCodigo.Select()
    txtCodigo.SelectAll()
  End Sub

  Public Sub LocalizarOrdem(ByVal pId As Integer)
    ' Repeats the configuration and order-type checks of btLocalizarOrdem, because Enter in
    ' txtCodigoOrdem calls this method directly.
    Dim bdBanco As String = classPrincipal.GetConfig("bd.integracao.vida", Nothing, "", "")

    'verificando a integracao com o Vida.NET:
    If bdBanco.Length < 1 Then
      MsgBox("Não foi possível localizar a integração com o módulo Vida.NET." & vbCrLf & vbCrLf & _
             "Verifique a propriedade `bd.integracao.vida` na configuração!", MsgBoxStyle.Exclamation, "Vida.NET não localizado")
      Exit Sub
    End If
    '-------------------------------------------------------------
    '              VERIFICA O TIPO DE ORDEM SELECIONADO
    '-------------------------------------------------------------
    If cmbTipoOrdem.SelectedIndex = -1 Then
      MsgBox("Por favor, selecione o tipo de ordem!", MsgBoxStyle.Exclamation)
      cmbTipoOrdem.Select()
      Exit Sub
    End If

    Dim Sql As String = ""
    Dim Rst As Recordset = New Recordset

    ' The order fields are cleared before the query, so an order that is not found or is blocked
    ' leaves no order selected.
    txtCodigoOrdemPrincipal.Clear()
    txtCodigoOrdem.Clear()
    txtOrdem.Clear()
    txtSubOrdem.Clear()
    txtDescricaoOrdem.Clear()

    ' Qualifies the table with the configured database name. The type filter keeps an id that
    ' belongs to another order type from being accepted.
    Sql = "SELECT `cod_ordem`, `sub_ordem`, `descricao`, `acoc_dt_emissao` FROM `" & bdBanco & "`.`cad_ordem` WHERE `id_ordem` = " & pId & _
          " AND `modelo_ordem` = '" & cmbTipoOrdem.SelectedItem.ToString() & "' "

    If classMySQL.Consultar(Sql, Rst, True, True) Then
      If Rst.RecordCount > 0 Then

        'se o ACOC foi emitido (DATA), bloquear alteracoes:
        If Not IsDBNull(Rst("acoc_dt_emissao").Value) Then
          ' When the order has an ACOC emission date, OrdemBloqueada uses that date to decide
          ' whether to refuse the order. User id 0 is exempt and may still use it.
          If OrdemBloqueada(Rst("acoc_dt_emissao").Value, bdBanco) And classPrincipal.usuario.id <> 0 Then
            MsgBox("Esta ordem não pode ser utilizada pois o ACOC já foi emitido!", MsgBoxStyle.Exclamation)
            ' Closes the recordset here, because the early exit skips the Close further down.
            Rst.Close()
            Exit Sub
          End If
        End If

        txtCodigoOrdemPrincipal.Text = Format(pId, "00000")
        txtCodigoOrdem.Text = txtCodigoOrdemPrincipal.Text
        txtOrdem.Text = Rst("cod_ordem").Value.ToString()
        txtSubOrdem.Text = Rst("sub_ordem").Value.ToString()
        txtDescricaoOrdem.Text = Rst("descricao").Value.ToString()
      Else
        MsgBox("Ordem não cadastrada!", MsgBoxStyle.Exclamation)
      End If
      Rst.Close()
    Else
      MsgBox("Ocorreu um erro ao pesquisar a ordem!", MsgBoxStyle.Critical)
    End If

    txtCodigoOrdem.Select()
    txtCodigoOrdem.SelectAll()
  End Sub

  Private Sub Salvar()

    'verificando se este lançamento (dtpDataLancamento.Value) pode ser efetuado:
    '--------------------------------------------------------------------
    Dim vAnoMes As Integer = classPrincipal.GetConfig("ano_mes", Nothing, "", "")
    ' Uses the same yyyyMM comparison as LocalizarMovimento. Here it refuses any save dated in a
    ' closed month, both inserts and updates.
    Dim vDataMovto As Integer = Format(dtpDataLancamento.Value, "yyyyMM")

    If vDataMovto < vAnoMes Then
      MsgBox("O mês " & Format(dtpDataLancamento.Value, "MM/yyyy") & " está fechado e não pode receber novos lançamentos!", MsgBoxStyle.Exclamation)
      Exit Sub
    End If

    '-------------------------------------------------------------
    '              VERIFICA O TIPO DE ORDEM SELECIONADO
    '-------------------------------------------------------------
    If cmbTipoOrdem.SelectedIndex = -1 Then
      MsgBox("Por favor, selecione o tipo de ordem!", MsgBoxStyle.Exclamation)
      cmbTipoOrdem.Select()
      Exit Sub
    End If

    '-------------------------------------------------------------
    '              VERIFICA O TIPO DE MOVIMENTAÇÃO
    '-------------------------------------------------------------
    If cmbTipoMovto.SelectedIndex = -1 Then
      MsgBox("Por favor, selecione o tipo de movimentação!", MsgBoxStyle.Exclamation)
      cmbTipoMovto.Select()
      Exit Sub
    End If

    '-------------------------------------------------------------
    '                   VERIFICA O COLABORADOR
    '-------------------------------------------------------------
    If txtCodigoColaboradorPrincipal.Text = "" Then
      MsgBox("Por favor, selecione o colaborador!", MsgBoxStyle.Exclamation)
      txtCodigoColaborador.Select()
      Exit Sub
    End If

    '-------------------------------------------------------------
    '               VERIFICA A QUANTIDADE DE HORAS 
    '-------------------------------------------------------------
    If IsNumeric(txtQuantidadeHoras.Text) AndAlso CDbl(txtQuantidadeHoras.Text) = 0 Then
      ' Reached only when the text parses as a number equal to zero. Empty text is caught by the
      ' length check further down.
      MsgBox("A quantidade de horas trabalhadas não pode ser zero!", MsgBoxStyle.Exclamation)
      txtQuantidadeHoras.Select()
      Exit Sub
    End If

    '-------------------------------------------------------------
    '                   VERIFICA A ORDEM 
    '-------------------------------------------------------------
    If txtCodigoOrdemPrincipal.Text = "" Then
      MsgBox("Por favor, selecione a ordem!", MsgBoxStyle.Exclamation)
      txtCodigoOrdem.Select()
      Exit Sub
    End If

    '-------------------------------------------------------------
    '               VERIFICA A QUANTIDADE DE HORAS 
    '-------------------------------------------------------------
    If txtQuantidadeHoras.Text.Length = 0 Then
      MsgBox("Por favor, informe a quantidade de horas!", MsgBoxStyle.Exclamation)
      txtCodigoOrdem.Select()
      Exit Sub
    End If


    Dim Sql As String = ""

    ' An empty hidden key means a new entry. MySQL's INSERT ... SET form lets both statements
    ' share the column list built below.
    If txtCodigoPrincipal.Text = "" Then
      Sql = "INSERT INTO `movto_colaborador` SET "
    Else
      Sql = "UPDATE `movto_colaborador` SET "
    End If

    ' Val reads the padded code as a number, e.g. '00042' gives 42, and Str turns it back into
    ' text for the statement.
    Sql = Sql & "`id_colaborador` = " & Str(Val(txtCodigoColaborador.Text)) & ", "
    Sql = Sql & "`nome_colaborador` = '" & classPrincipal.SetStringMySql(txtDescricaoColaborador.Text, False) & "', "
    Sql = Sql & "`data` = '" & Format(dtpDataLancamento.Value, "yyyy-MM-dd") & "', "
    Sql = Sql & "`id_ordem` = " & Str(Val(txtCodigoOrdem.Text)) & ", "
    Sql = Sql & "`tipo_ordem` = '" & cmbTipoOrdem.SelectedItem.ToString() & "', "
    Sql = Sql & "`ordem` = '" & classPrincipal.SetStringMySql(txtOrdem.Text, False) & "', "
    Sql = Sql & "`subordem` = '" & classPrincipal.SetStringMySql(txtSubOrdem.Text, False) & "', "
    Sql = Sql & "`descricao_ordem` = '" & classPrincipal.SetStringMySql(txtDescricaoOrdem.Text, False) & "', "
    ' Left 5 takes the padded event id from an item such as '00007 - ...'.
    Sql = Sql & "`id_evento` = " & Strings.Left(cmbTipoMovto.SelectedItem.ToString(), 5) & ", "
    ' Mid from position 9 skips the eight-character 'nnnnn - ' prefix and keeps only the
    ' description.
    Sql = Sql & "`descricao_evento` = '" & Mid(classPrincipal.SetStringMySql(cmbTipoMovto.SelectedItem.ToString(), False), 9) & "', "
    ' Hours are typed in comma-decimal form. Removing the '.' group separators and turning ','
    ' into '.' lets Val read the value, e.g. '1.234,50' becomes '1234.50', which is 1234.5.
    Sql = Sql & "`quantidade_horas` = " & Str(Val(Replace(Replace(txtQuantidadeHoras.Text, ".", ""), ",", "."))) & ", "
    Sql = Sql & "`id_usuario` = " & classPrincipal.usuario.id & ", "
    Sql = Sql & "`nome_usuario` = '" & classPrincipal.SetStringMySql(classPrincipal.usuario.nome, False) & "', "
    ' Records who changed the entry and when. LocalizarMovimento shows these values back in
    ' labelStatus.
    Sql = Sql & "`data_usuario` = '" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "' "
    If txtCodigoPrincipal.Text <> "" Then
      Sql = Sql & "WHERE `id` = " & txtCodigoPrincipal.Text & " "
    End If

    If classMySQL.Executar(Sql, True, True, 0) Then
      labelStatus.Text = "Alterado em " & Format(Now, "dd/MM/yyyy") & " às " & Format(Now, "HH:mm") & "hs por " & classPrincipal.usuario.nome & "."

      If txtCodigoPrincipal.Text = "" Then
        ' A new entry takes its key from GetLastInsertID, so the next save from the same form
        ' becomes an UPDATE instead of a second insert.
        txtCodigoPrincipal.Text = Format(classPrincipal.GetLastInsertID("movto_colaborador"), "00000")
        txtCodigo.Text = txtCodigoPrincipal.Text
      End If

      MsgBox("Movimentação gravada com sucesso!", MsgBoxStyle.Information)
    Else
      MsgBox("Ocorreu um erro ao gravar a movimentação!", MsgBoxStyle.Critical)
    End If

    txtCodigo.Select()
    txtCodigo.SelectAll()
  End Sub

  Private Sub txtCodigo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.GotFocus
    txtCodigo.SelectAll()
  End Sub

  Private Sub txtCodigo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown
    If e.KeyCode = Keys.Enter Then
      If txtCodigo.Text = "" Then
        Exit Sub
      End If

      e.SuppressKeyPress = True
      ' Passes the text to LocalizarMovimento, where it is converted implicitly to the Integer
      ' parameter.
      Call Me.LocalizarMovimento(txtCodigo.Text)
    End If

    If e.KeyCode = Keys.F3 Then
      e.SuppressKeyPress = True
      ' F3 opens the entry search with no filter, the same as btPesquisar.
      Call modPesquisa.PesquisarMovtoColaborador(Me, "LocalizarMovimento", "")
    End If
  End Sub

  Private Sub txtCodigo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodigo.KeyPress
    Call classPrincipal.SomenteInteger(e.KeyChar, txtCodigo, False)
  End Sub

  Private Sub txtCodigo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.LostFocus
    ' Leaving the box without pressing Enter discards the typed code and shows the loaded key
    ' again.
    txtCodigo.Text = txtCodigoPrincipal.Text
  End Sub

  Private Sub txtCodigoColaborador_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoColaborador.GotFocus
    txtCodigoColaborador.SelectAll()
  End Sub

  Private Sub txtCodigoColaborador_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoColaborador.KeyDown
    If e.KeyCode = Keys.Enter Then
      If txtCodigoColaborador.Text = "" Then
        Exit Sub
      End If

      e.SuppressKeyPress = True
      Call Me.LocalizarColaborador(txtCodigoColaborador.Text)
    End If

    'F3 = Pesquisar:
    If e.KeyCode = Keys.F3 Then
      e.SuppressKeyPress = True
      ' Unlike btLocalizarColaborador, the F3 search passes no ativo filter. LocalizarColaborador
      ' still rejects inactive workers.
      Call modPesquisa.PesquisarColaborador(Me, "LocalizarColaborador", "")
    End If
  End Sub

  Private Sub txtCodigoColaborador_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodigoColaborador.KeyPress
    Call classPrincipal.SomenteInteger(e.KeyChar, txtCodigoColaborador, False)
  End Sub

  Private Sub txtCodigoColaborador_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoColaborador.LostFocus
    txtCodigoColaborador.Text = txtCodigoColaboradorPrincipal.Text
  End Sub

  Private Sub txtCodigoOrdem_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoOrdem.GotFocus
    txtCodigoOrdem.SelectAll()
  End Sub

  Private Sub txtCodigoOrdem_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoOrdem.KeyDown
    If e.KeyCode = Keys.Enter Then
      If txtCodigoOrdem.Text <> "" Then
        e.SuppressKeyPress = True
        Call Me.LocalizarOrdem(txtCodigoOrdem.Text)
      End If
    End If

    If e.KeyCode = Keys.F3 Then
      e.SuppressKeyPress = True
      ' F3 goes through the button so that the configuration and order-type checks run before the
      ' search.
      Call btLocalizarOrdem.PerformClick()
    End If
  End Sub

  Private Sub txtCodigoOrdem_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodigoOrdem.KeyPress
    Call classPrincipal.SomenteInteger(e.KeyChar, txtCodigoOrdem, False)
  End Sub

  Private Sub txtCodigoOrdem_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoOrdem.LostFocus
    ' As with the other code boxes, a typed order code is kept only if Enter led to a successful
    ' LocalizarOrdem.
    txtCodigoOrdem.Text = txtCodigoOrdemPrincipal.Text
  End Sub

  Private Sub txtQuantidadeHoras_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQuantidadeHoras.GotFocus
    txtQuantidadeHoras.SelectAll()
  End Sub

  Private Sub txtQuantidadeHoras_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQuantidadeHoras.KeyDown
    If e.KeyCode = Keys.Enter Then
      If txtQuantidadeHoras.Text = "" Then
        ' Enter normalizes the hours in place: empty text becomes 0,00 and a number is reformatted
        ' with two decimals, e.g. 7,5 shows as 7,50 in a comma-decimal culture.
        txtQuantidadeHoras.Text = "0,00"
      Else
        txtQuantidadeHoras.Text = Format(Convert.ToDouble(txtQuantidadeHoras.Text), "Standard")
      End If

      txtQuantidadeHoras.SelectAll()
    End If
  End Sub

  Private Sub txtQuantidadeHoras_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQuantidadeHoras.KeyPress
    Call classPrincipal.SomenteDouble(e.KeyChar, txtQuantidadeHoras, False)
  End Sub

  Private Sub txtQuantidadeHoras_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQuantidadeHoras.LostFocus
    If txtQuantidadeHoras.Text = "" Then
      ' Applies the same normalization as Enter, so the box always leaves focus holding a
      ' formatted value or 0,00.
      txtQuantidadeHoras.Text = "0,00"
    Else
      txtQuantidadeHoras.Text = Format(Convert.ToDouble(txtQuantidadeHoras.Text), "Standard")
    End If
  End Sub

  Private Sub btHoraInicio_Click(sender As Object, e As EventArgs) Handles btHoraInicio.Click
    txtHoraInicio.Text = Format(Now, "HH:mm")
    ' If the end time is still empty, this reports an invalid time and leaves the hours as they are.
    AtualizaTotalHoras()
  End Sub

  Private Sub btHoraFim_Click(sender As Object, e As EventArgs) Handles btHoraFim.Click
    ' Stamps the current time as the end time and recalculates. The start time must already be
    ' valid for the hours to change.
    txtHoraFim.Text = Format(Now, "HH:mm")
    AtualizaTotalHoras()
  End Sub

  Private Sub btAtualizaQtdeHoras_Click(sender As Object, e As EventArgs) Handles btAtualizaQtdeHoras.Click
    ' Recalculates from start and end times typed by hand.
    AtualizaTotalHoras()
  End Sub

  Public Function GetTime(ByVal time As String) As DateTime
    Dim dt As DateTime
    ' On failure, TryParse leaves dt at DateTime.MinValue. That value is returned after the
    ' message and serves as the invalid marker in AtualizaTotalHoras.
    If DateTime.TryParse(time, dt) Then
      Return DateTime.Parse(time)
    Else
      MsgBox("A hora é inválida!", MsgBoxStyle.Exclamation)
    End If
    Return dt
  End Function

  Public Sub AtualizaTotalHoras()
    ' A time-only string is parsed onto the current date for both values, so their difference is
    ' the gap between the two times of day.
    Dim horaInicio As DateTime = GetTime(txtHoraInicio.Text)
    Dim horaFinal As DateTime = GetTime(txtHoraFim.Text)

    'alterando o formato da hora:
    txtHoraInicio.Text = Format(horaInicio, "HH:mm")
    ' Both boxes are rewritten before the validity check, so an invalid time is shown as 00:00,
    ' the time part of MinValue.
    txtHoraFim.Text = Format(horaFinal, "HH:mm")

    ' A time that is not valid leaves the hours as they are.
    If horaInicio = DateTime.MinValue Or horaFinal = DateTime.MinValue Then Exit Sub

    ' An end time earlier than the start is on the next day, e.g. 22:00 to 06:00 gives 8.
    Dim tempo As TimeSpan = horaFinal.Subtract(horaInicio)
    If tempo.Ticks < 0 Then tempo = tempo.Add(TimeSpan.FromDays(1))
    ' Rounds to two decimals, e.g. 08:15 to 17:45 gives 9.5 hours. The Double is assigned to the
    ' box as text in the current culture.
    Dim horas As Double = Math.Round(tempo.TotalHours, 2)
    txtQuantidadeHoras.Text = horas
  End Sub
End Class
