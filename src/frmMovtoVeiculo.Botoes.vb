' Handles the toolbar, lookup, add/remove, keyboard and closing events of the vehicle movement
' form. Most handlers hand off to helper routines such as Salvar, the Pesquisar* searches, the
' Localizar* loaders and AddHistorico. Some deletions run SQL through classMySQL directly. The
' constructor reads the integration database names, the ACOC permission flag and the working month
' from configuration into private fields. The order search and the closing check depend on those
' fields. On load, the form clicks its own New button, so every session starts on a cleared,
' editable record.
Imports Modulos

Partial Public Class frmMovtoVeiculo
    Inherits System.Windows.Forms.Form

    Private tipo_pesquisa As Integer = 0
    ''' <summary>
    ''' istr_Descricao is compared with Txt_Descricao.Text when the form closes; any difference
    ''' counts as an unsaved description edit.
    ''' </summary>
    Private istr_Descricao As String = String.Empty, istr_mes_ano As String = String.Empty
    ''' <summary>
    ''' These hold the first and last day of the configured working month, and the order search uses
    ''' them to limit ACOC emission dates.
    ''' </summary>
    Private idte_incio As Date = Nothing, idte_fim As Date = Nothing
    Private istr_tipo As String = String.Empty
    ''' <summary>
    ''' These hold database names and a flag read from configuration; an empty database name turns
    ''' off the lookup that needs it.
    ''' </summary>
    Private istr_Bd_LinkCenter As String = String.Empty
    Private istr_Bd_Vida As String = String.Empty
    Private istr_Permite_Info_Ordem_ACOC As String = String.Empty

    Public Sub New()
        InitializeComponent()
        istr_Bd_LinkCenter = classPrincipal.GetConfig("bd.integracao.linkcenter", Nothing, "", "")
        istr_Bd_Vida = classPrincipal.GetConfig("bd.integracao.vida", Nothing, "", "")
        istr_Permite_Info_Ordem_ACOC = classPrincipal.GetConfig("ordem.comACOC", Nothing, "", "")
        istr_mes_ano = classPrincipal.GetConfig("ano_mes", Nothing, "", "")
        ' The configured value is expected with the year in its first four characters and the
        ' month in its last two; it is rearranged to "MM/YYYY" so the next line can prepend a day.
        istr_mes_ano = Microsoft.VisualBasic.Right(istr_mes_ano, 2) & "/" & Microsoft.VisualBasic.Left(istr_mes_ano, 4)
        ' The text is built in day/month/year order and parsed with the current culture, giving
        ' day 1 of the working month.
        idte_incio = Convert.ToDateTime("01/" & istr_mes_ano)
        ' Adding a month and stepping back one day gives the month's real last day whatever its
        ' length: a 30-day month gives the 30th, and February gives the 28th or 29th.
        idte_fim = idte_incio.AddMonths(1).AddDays(-1)
    End Sub

    Private Sub FrmMovtoVeiculo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The owner's icon is copied only when the form was opened with an owner.
        If (Not Owner Is Nothing) Then
            Icon = Owner.Icon
        End If
        ' Executar métodos de carregamento dos combos
        CarregarComboMotivo()
        CarregarComboHP()
        ' Exibe o código principal apenas se o user for admin
        Txt_Codigo_Principal.Visible = (classPrincipal.usuario.login = "admin")
        Txt_Codigo_Principal_Colaborador.Visible = (classPrincipal.usuario.login = "admin")
        Txt_Codigo_Movto_OS.Visible = (classPrincipal.usuario.login = "admin")
        Txt_Id_Os.Visible = (classPrincipal.usuario.login = "admin")
        ' Clicking New here runs the same reset as the toolbar, so the form opens blank and
        ' editable.
        Tsp_Barra_Opcao_Tsb_Novo.PerformClick()
    End Sub

#Region " Barra Padrão - Sub "

    Private Sub Tsp_Barra_Opcao_Tsb_Fechar_Click(sender As Object, e As EventArgs) Handles Tsp_Barra_Opcao_Tsb_Fechar.Click
        Me.Close()
    End Sub

    Private Sub Tsp_Barra_Opcao_Tsb_Novo_Click(sender As Object, e As EventArgs) Handles Tsp_Barra_Opcao_Tsb_Novo.Click
        classPrincipal.LimparForm(Me)
        DestravarCampos(True)
        BloquearCampos(False)
        ' Image index 2 and the "Editável" caption mark the record as editable in the status bar.
        Sts_Barra_Situacao_Tssl_Image_Status.Image = imgList.Images(2)
        Sts_Barra_Situacao_Tssl_Status.Text = "Editável"
        Chk_ODD.Checked = False
        ' The ODD checkbox starts hidden and unchecked; nothing in this file shows it again.
        Chk_ODD.Visible = False
    End Sub

    Private Sub Tsp_Barra_Opcao_Tsb_Salvar_Click(sender As Object, e As EventArgs) Handles Tsp_Barra_Opcao_Tsb_Salvar.Click
        Salvar(False)
    End Sub

    Private Sub Tsp_Barra_Opcao_Tsb_Inutilizar_Click(sender As Object, e As EventArgs) Handles Tsp_Barra_Opcao_Tsb_Inutilizar.Click
        ' Voiding needs a loaded record; with an empty code the button does nothing.
        If Not Txt_Codigo_Principal.Text.Trim() = "" Then
            ' The default button is No, because voiding cannot be undone.
            If MessageBox.Show("Deseja Inutilizar o documento selecionado?" + vbCrLf + vbCrLf +
                     "Atenção: Esse processo é irreversível.", "Inutilizar Documento", MessageBoxButtons.YesNo,
                     MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                ' The dialog receives the document id, this form, type code "V" and the method
                ' name "Inutilizar". ShowDialog blocks until it closes.
                Dim formInutilizacao As New frmInutilizacao
                With formInutilizacao
                    .id_docto = Txt_Codigo_Principal.Text
                    .form_origem = Me
                    .tipo_docto = "V"
                    .metodo_origem = "Inutilizar"
                    .ShowDialog(Me)
                End With
            End If
        End If
    End Sub

    Private Sub Tsp_Barra_Opcao_Tsb_Pesquisar_Click(sender As Object, e As EventArgs) Handles Tsp_Barra_Opcao_Tsb_Pesquisar.Click
        Call PesquisarMovtoVeiculo(Me, "Localizar", "")
    End Sub

    Private Sub Tsp_Barra_Opcao_Tsb_Imprimir_Click(sender As Object, e As EventArgs) Handles Tsp_Barra_Opcao_Tsb_Imprimir.Click
        ' Non-numeric text becomes 0 and skips printing. For example, "12" prints movement 12,
        ' while "" or "abc" prints nothing.
        If CInt(IIf(IsNumeric(Txt_Codigo_Principal.Text), Txt_Codigo_Principal.Text, 0)) > 0 Then
            Call ImprimirMovimentoVeiculos(Me, 0, CInt(Txt_Codigo_Principal.Text), Nothing, Nothing, "", "")
        End If
    End Sub

#End Region

#Region " Btn_Limpa - Sub "

    Private Sub Btn_Limpa_Veiculo_Click(sender As Object, e As EventArgs) Handles Btn_Limpa_Veiculo.Click
        Txt_Codigo_Veiculo.Clear()
        Txt_Indicativo.Clear()
        Txt_Descricao_Veiculo.Clear()
        Txt_Placa.Clear()
    End Sub

    Private Sub Btn_Limpa_Colaborador_Click(sender As Object, e As EventArgs) Handles Btn_Limpa_Colaborador.Click
        Txt_Codigo_Principal_Colaborador.Clear()
        Txt_Codigo_Colaborador.Clear()
        Txt_Nome_Colaborador.Clear()
    End Sub

    ''' <summary>
    ''' Besides the order boxes, this hides and unchecks the ODD checkbox so no ODD state remains
    ''' from the removed order.
    ''' </summary>
    Private Sub Btn_Limpa_Ordem_Sub_Ordem_Click(sender As Object, e As EventArgs) Handles Btn_Limpa_Ordem_Sub_Ordem.Click
        Txt_Codigo_Ordem.Clear()
        Txt_Ordem.Clear()
        Txt_Sub_Ordem.Clear()
        Txt_Descricao_Ordem.Clear()
        Txt_Tipo_Ordem.Clear()
        Chk_ODD.Visible = False
        Chk_ODD.Checked = False
    End Sub


#End Region

#Region " Btn_Localiza - Sub "

    Private Sub Btn_Localiza_Veiculo_Click(sender As Object, e As EventArgs) Handles Btn_Localiza_Veiculo.Click
        PesquisarVeiculo(Me, "LocalizarVeiculoID", "`ativo` = 1")
    End Sub

    Private Sub Btn_Localiza_Ordem_Sub_Ordem_Click(sender As Object, e As EventArgs) Handles Btn_Localiza_Ordem_Sub_Ordem.Click
        Dim strCriterioOpcional As String = String.Empty
        ' Validação do mês atual
        If istr_Permite_Info_Ordem_ACOC <> "S" Then
            strCriterioOpcional = "`modelo_ordem` IN('ODD', 'ODI', 'ODS') AND " &
                                        "(`acoc_dt_emissao` BETWEEN '" & classPrincipal.SetDateMySql(idte_incio, False) &
                                        "' AND '" & classPrincipal.SetDateMySql(idte_fim, False) &
                                        "' OR ISNULL(`acoc_dt_emissao`) OR `acoc_dt_emissao` = '0000-00-00')"
        Else
            strCriterioOpcional = "" ' OS com ACOC permite qlq mês, não filtra ACOC
        End If
        ' Faz a Pesquisa na base de dados
        If istr_Bd_Vida.Trim.Length = 0 Then
            MessageBox.Show("Não foi possível localizar a integração com o módulo Vida.NET!" & vbNewLine & vbNewLine &
                            "Verifique a propriedade `bd.integracao.vida` na configuração.",
                            classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            PesquisarOrdem(Me, "LocalizarOrdem", istr_Bd_Vida, strCriterioOpcional)
        End If
    End Sub

    Private Sub Btn_Localiza_OS_Click(sender As Object, e As EventArgs) Handles Btn_Localiza_OS.Click
        ' With no LinkCenter database configured, the button does nothing.
        If istr_Bd_LinkCenter.Trim.Length > 0 Then
            Dim formPesquisaSimples As New Apoio.UI.frmPesquisaSimples
            With formPesquisaSimples
                .p1FormOrigem = Me
                .p2MetodoOrigem = "LocalizarOSLinkCenter"
                .p3Tabela = istr_Bd_LinkCenter & ".os"
                ' Only open service orders are listed (no conclusion and no cancellation date),
                ' newest first, and two columns are returned to the "LocalizarOSLinkCenter" method
                ' of this form.
                .p4CriterioOpcional = "ISNULL(`data_conclusao`) AND ISNULL(`data_cancelamento`)"
                .p5OrdemListagem = "`data` DESC"
                .p6Colunas = p6OS_lc
                .p7ColunasLista = p7OS_lc
                .p8ColunasFiltro = p8OS_lc
                .p9RetornarResultado = True
                .p11QtdeColunasRetorno = 2
                ' Show, not ShowDialog, keeps this form usable while the search window is open.
                .Show(Me)
            End With
        End If
    End Sub

    Private Sub Btn_Localiza_Colaborador_Click(sender As Object, e As EventArgs) Handles Btn_Localiza_Colaborador.Click
        PesquisarColaborador(Me, "LocalizarColaborador", "`ativo` = 1")
    End Sub


    Private Sub Btn_Atualiza_Motivo_Saida_Click(sender As Object, e As EventArgs) Handles Btn_Atualiza_Motivo_Saida.Click
        CarregarComboMotivo()
    End Sub

    Private Sub Btn_Atualiza_HP_Click(sender As Object, e As EventArgs) Handles Btn_Atualiza_HP.Click
        CarregarComboHP()
    End Sub

#End Region

#Region " Btn_Add - Del - Sub "

    Private Sub Btn_Add_Colaborador_Click(sender As Object, e As EventArgs) Handles Btn_Add_Colaborador.Click
        SalvarColaborador()
    End Sub

    Private Sub Btn_Del_Colaborador_Click(sender As Object, e As EventArgs) Handles Btn_Del_Colaborador.Click
        Dim int_Id As Double = 0
        ' Removing collaborators needs a saved movement, because each DELETE is keyed by the
        ' movement id and the collaborator id.
        If CDbl(IIf(IsNumeric(Txt_Codigo_Principal.Text), Txt_Codigo_Principal.Text, 0)) > 0 Then
            If MessageBox.Show("Deseja excluir o registro selecionado?", classPrincipal.strTituloMensagem, MessageBoxButtons.YesNo,
               MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                For Each item As ListViewItem In Lst_Colaboradores.SelectedItems
                    ' Column 0 of the list row holds the collaborator id. Non-numeric text becomes
                    ' 0, which matches no row.
                    int_Id = IIf(IsNumeric(item.SubItems(0).Text), item.SubItems(0).Text, 0)
                    Dim strSQL As String = "DELETE FROM `movto_veiculo_det` WHERE `id_movto_veiculo` = " & CDbl(Txt_Codigo_Principal.Text) & " AND `id_colaborador` = " & int_Id
                    ' The history entry and the removal from the list happen only when the DELETE
                    ' reports success. One confirmation message is shown per row deleted.
                    If classMySQL.Executar(strSQL, True, True, 0) Then
                        AddHistorico(Txt_Codigo_Principal.Text, "EXCLUSÃO DE COLABORADOR (" & item.SubItems(1).Text & ")")
                        item.Remove()
                        MessageBox.Show("Registro excluído com sucesso.", classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Next

                ' The collaborator boxes are cleared after the loop whether or not any row was
                ' deleted.
                Txt_Codigo_Principal_Colaborador.Clear()
                Txt_Codigo_Colaborador.Clear()
                Txt_Nome_Colaborador.Clear()
            End If
        End If
    End Sub

    Private Sub Btn_Add_Os_Click(sender As Object, e As EventArgs) Handles Btn_Add_Os.Click
        SalvarOS()
    End Sub

    Private Sub Btn_Del_Os_Click(sender As Object, e As EventArgs) Handles Btn_Del_Os.Click
        Dim int_Id As Double = 0
        ' Unlike the collaborator case, this does not check for a loaded movement, because the
        ' DELETE targets the link row by its own id from column 0.
        If MessageBox.Show("Deseja excluir o registro selecionado?", classPrincipal.strTituloMensagem, MessageBoxButtons.YesNo,
           MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            For Each item As ListViewItem In Lst_OS.SelectedItems
                int_Id = IIf(IsNumeric(item.SubItems(0).Text), item.SubItems(0).Text, 0)
                Dim strSQL As String = "DELETE FROM `movto_veiculo_os` WHERE `id` = " & int_Id
                If classMySQL.Executar(strSQL, True, True, 0) Then
                    item.Remove()
                    MessageBox.Show("Registro excluído com sucesso.", classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Next

            Txt_Protocolo_OS.Clear()
            Txt_Id_Os.Clear()
            Txt_Codigo_Movto_OS.Clear()
            Txt_Descricao_OS.Clear()
        End If
    End Sub

    Private Sub Btn_Add_Ordem_Click(sender As Object, e As EventArgs) Handles Btn_Add_Ordem.Click
        If Txt_Codigo_Ordem.Text.Length > 0 Then
            AddListOrdem()
        End If
    End Sub

    Private Sub Btn_Del_Ordem_Click(sender As Object, e As EventArgs) Handles Btn_Del_Ordem.Click
        Dim int_Id As Double = 0
        ' No confirmation is asked here; each selected order link is deleted at once. The history
        ' text comes from the order edit boxes, not from the list row.
        For Each item As ListViewItem In Lst_Ordem.SelectedItems
            int_Id = IIf(IsNumeric(item.SubItems(0).Text), item.SubItems(0).Text, 0)
            ' Val gives 0 for an empty or non-numeric movement code.
            Dim strSQL As String = "DELETE FROM `movto_veiculo_ordem` WHERE `id_ordem`=" & int_Id & " AND `id_movto_veiculo` = " & Val(Txt_Codigo_Principal.Text)
            If classMySQL.Executar(strSQL, True, True, 0) Then
                AddHistorico(Txt_Codigo_Principal.Text, Txt_Tipo_Ordem.Text & " REMOVIDA (ORDEM: " & Txt_Ordem.Text & " / SUB-ORDEM: " & Txt_Sub_Ordem.Text & ")")
                item.Remove()
                Txt_Codigo_Ordem.Clear()
                Txt_Descricao_Ordem.Clear()
                Txt_Ordem.Clear()
                Txt_Sub_Ordem.Clear()
                Txt_Tipo_Ordem.Clear()
                Txt_Codigo_Ordem_Det.Clear()
                Chk_ODD.Checked = False
            End If
        Next

        ' Verifica se existem ordens associadas ao movimento de veículo, caso negativo marcar o movimento como viagem para campanha (tipo e ODD)
        If Lst_Ordem.Items.Count < 1 Then
            Txt_Tipo_Ordem_Cabec.Clear()
            Txt_ODD_Cabec.Clear()
            ' An empty or non-numeric movement code turns into id 0 in this UPDATE.
            Dim strSQL As String = "UPDATE `movto_veiculo` SET `tipo` = NULL, `odd` = 0 WHERE `id` = " & CDbl(IIf(IsNumeric(Txt_Codigo_Principal.Text), Txt_Codigo_Principal.Text, 0))
            classMySQL.Executar(strSQL, True, True, 0)
        End If
    End Sub

#End Region

#Region " Txt - GotFocus, KeyPress, KeyDown - Sub "

    Private Sub Txt_GotFocus(sender As Object, e As EventArgs) Handles Txt_Km_Chegada.GotFocus,
                                                                           Txt_Km_Saida.GotFocus,
                                                                           Txt_Hora_Chegada.GotFocus,
                                                                           Txt_Hora_Saida.GotFocus,
                                                                           Txt_Codigo_Ordem.GotFocus,
                                                                           Txt_Codigo_Colaborador.GotFocus,
                                                                           Txt_Codigo_Veiculo.GotFocus,
                                                                           Txt_Indicativo.GotFocus
        ' sender is typed Object, so SelectAll is a late-bound call. Any control added to this
        ' Handles list must have that method.
        sender.SelectAll()
    End Sub

    Private Sub Txt_Integer_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Codigo_Ordem.KeyPress,
                                                                                           Txt_Codigo_Colaborador.KeyPress,
                                                                                           Txt_Codigo.KeyPress,
                                                                                           Txt_Codigo_Veiculo.KeyPress
        classPrincipal.SomenteInteger(e.KeyChar, sender, False)
    End Sub

    Private Sub Txt_Codigo_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Codigo.KeyDown
        If e.KeyCode = Keys.F3 Then
            Tsp_Barra_Opcao_Tsb_Pesquisar.PerformClick()
        ElseIf e.KeyCode = Keys.Enter And sender.Text.Length > 0 Then
            Call Localizar(IIf(IsNumeric(sender.Text), sender.Text, 0))
        End If
    End Sub

    Private Sub Txt_Codigo_Veiculo_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Codigo_Veiculo.KeyDown
        If e.KeyCode = Keys.F3 Then
            Btn_Localiza_Veiculo.PerformClick()
        ElseIf e.KeyCode = Keys.Enter And sender.Text.Length > 0 Then
            ' Numeric entry loads by vehicle id; the indicativo box below searches by its text
            ' instead.
            Call LocalizarVeiculoID(IIf(IsNumeric(sender.Text), sender.Text, 0))
        End If
    End Sub

    Private Sub Txt_Indicativo_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Indicativo.KeyDown
        If e.KeyCode = Keys.Enter And sender.Text.Length > 0 Then
            Call LocalizarVeiculo(sender.Text)
        End If
    End Sub

    Private Sub Txt_Codigo_Ordem_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Codigo_Ordem.KeyDown
        If e.KeyCode = Keys.F3 Then
            ' SuppressKeyPress stops F3 and Enter from reaching the text box as keystrokes. The
            ' other code boxes let them through.
            e.SuppressKeyPress = True
            Btn_Localiza_Ordem_Sub_Ordem.PerformClick()
        ElseIf e.KeyCode = Keys.Enter And sender.Text.Length > 0 Then
            e.SuppressKeyPress = True
            Call LocalizarOrdem(IIf(IsNumeric(sender.Text), sender.Text, 0))
        End If
    End Sub

#End Region

    Private Sub FrmMovtoVeiculo_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If Me.Owner IsNot Nothing Then
            ' The owner is brought back to the front so focus returns to the window that opened
            ' this form.
            Me.Owner.BringToFront()
        End If
        MyBase.Dispose()
    End Sub

    Private Sub FrmMovtoVeiculo_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The check runs only for a loaded record and only when the description differs from
        ' istr_Descricao.
        If Not Txt_Codigo_Principal.Text.Length <= 0 Then
            If Not istr_Descricao = Txt_Descricao.Text Then
                If MessageBox.Show("O campo Descrição sofreu alterações mas o registro não foi salvo." & vbNewLine & vbNewLine &
                                "Deseja salvar antes de sair?", classPrincipal.strTituloMensagem, MessageBoxButtons.YesNo,
                                MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                    ' Closing goes on after saving, because e.Cancel is never set. Choosing No
                    ' logs the discarded edit in the history instead.
                    Salvar(False)
                Else
                    AddHistorico(Txt_Codigo_Principal.Text, "CAMPO DESCRIÇÃO SOFREU ALTERAÇÕES, USUÁRIO FECHOU SEM SALVAR")
                End If
            End If

        End If
    End Sub

    Private Sub FrmMovtoVeiculo_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Ctrl+N, S, U, I, P and F fire the toolbar buttons for new, save, void, print, search and
        ' close. SuppressKeyPress keeps the letter from being typed into the focused box. A
        ' form-level KeyDown sees keys typed in child controls only when KeyPreview is on.
        If e.Control Then
            Select Case e.KeyCode
                Case Keys.N
                    e.SuppressKeyPress = True
                    Tsp_Barra_Opcao_Tsb_Novo.PerformClick()
                Case Keys.S
                    e.SuppressKeyPress = True
                    Tsp_Barra_Opcao_Tsb_Salvar.PerformClick()
                Case Keys.U
                    e.SuppressKeyPress = True
                    Tsp_Barra_Opcao_Tsb_Inutilizar.PerformClick()
                Case Keys.I
                    e.SuppressKeyPress = True
                    Tsp_Barra_Opcao_Tsb_Imprimir.PerformClick()
                Case Keys.P
                    e.SuppressKeyPress = True
                    Tsp_Barra_Opcao_Tsb_Pesquisar.PerformClick()
                Case Keys.F
                    e.SuppressKeyPress = True
                    Tsp_Barra_Opcao_Tsb_Fechar.PerformClick()
            End Select
        End If
    End Sub
End Class
