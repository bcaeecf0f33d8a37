' Event handlers for a form that records a cost against a vehicle, together with the products that
' make up that cost. The buttons clear or search the vehicle, product and supplier entries, and
' the key and focus handlers send F3 to those searches and typed codes to the Localizar lookups.
' Adding or removing a product writes straight to `custo_outros_det` under the cost id held in
' Txt_Codigo_Principal, and Lst_Produtos changes only after Executar reports success. Adding a
' product needs a saved cost, so an unsaved cost is first offered to Salvar. BloquearCampos
' enables or disables the editing controls as one group.
Imports Modulos.classPrincipal
Imports Modulos.classMySQL

Partial Public Class frmLancamentoCusto
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets the product entry boxes and puts focus back on the code box. Add and delete both call
    ''' it through PerformClick, so the next product starts from empty boxes.
    ''' </summary>
    Private Sub Btn_Limpa_Produto_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Limpa_Produto.Click
        Txt_Codigo_Produto.Clear()
        Txt_Descricao_Produto.Clear()
        Txt_Unidade_Produto.Clear()
        Txt_Quantidade_Produto.Clear()
        Txt_Valor_Total_Produto.Clear()
        Txt_Codigo_Produto.Select()
    End Sub

    ''' <summary>
    ''' Clears the principal supplier code along with the typed code and description, so the three
    ''' stay in step before a new supplier is entered.
    ''' </summary>
    Private Sub Btn_Limpa_Fornecedor_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Limpa_Fornecedor.Click
        Txt_Codigo_Fornecedor_Principal.Clear()
        Txt_Codigo_Fornecedor.Clear()
        Txt_Descricao_Fornecedor.Clear()

        Txt_Codigo_Fornecedor.Select()
    End Sub

    Private Sub Btn_Localizar_Veiculo_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Localizar_Veiculo.Click
        ' Passes the condition `ativo` = 1 to the vehicle search as its filter.
        Call PesquisarVeiculo(Me, "LocalizarVeiculo", "`ativo` = 1")
    End Sub

    Private Sub Btn_Localizar_Produto_Click(sender As System.Object, e As EventArgs) Handles Btn_Localizar_Produto.Click
        ' The product search gets an empty condition, unlike the vehicle search above.
        Call PesquisarProduto(Me, "LocalizarProduto", "")
    End Sub

    Private Sub Btn_Localizar_Fornecedor_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Localizar_Fornecedor.Click
        Dim pStrEsquemaAlmox As String

        ' The bd.integracao.almox setting is read here and passed to the supplier search. A blank
        ' or all-space value shows an information message and no search runs.
        pStrEsquemaAlmox = GetConfig("bd.integracao.almox", Nothing, "", "")
        If pStrEsquemaAlmox.Trim.Length < 1 Then
            MessageBox.Show("A propriedade bd.integracao.almox não foi configurada." &
                            vbNewLine & "Adicione-a nas configurações para pesquisar fornecedores do almox.NET",
                            "Parâmetro não encontrado", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Call PesquisarFornecedor(Me, "LocalizarFornecedor", pStrEsquemaAlmox, "", "nome")
    End Sub

    Private Sub Btn_Atualizar_Tipo_Custo_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Atualizar_Tipo_Custo.Click
        ' Reloads the cost-type combo so that types added elsewhere can be picked without
        ' reopening the form.
        CarregaComboTipoCusto()
    End Sub

    Private Sub Btn_Adicionar_Produto_Click(sender As System.Object, e As EventArgs) Handles Btn_Adicionar_Produto.Click
        ' Despite its prefix this is a Double. It holds the product code used for both
        ' `id_produto` and the description helper.
        Dim pIntCodigoProduto As Double = 0.0F
        Dim pBooContinuar As Boolean = True
        Dim pStrMySQL As String = String.Empty

        Try
            ' An empty Txt_Codigo_Principal means the cost has no id yet, so a detail row would
            ' have no `id_custo`. If the user declines to save, pBooContinuar becomes False and
            ' nothing below runs.
            If Txt_Codigo_Principal.Text.Trim.Length = 0 Then
                If MessageBox.Show("Você precisa salvar o custo antes de adicionar os produtos!" & vbNewLine & vbNewLine &
                                   "Deseja salvá-lo agora?", strTituloMensagem, MessageBoxButtons.YesNo, MessageBoxIcon.Question,
                                   MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then

                    ' After the save, pBooContinuar stays True, so the checks and the insert below
                    ' run in the same click.
                    Call Salvar()
                Else
                    pBooContinuar = False
                End If
            End If
            If pBooContinuar Then
                ' Each value goes through IIf(IsNumeric(...), text, 0), so non-numeric text counts
                ' as zero instead of making CDbl throw. The checks run in the order quantity,
                ' total, code and stop at the first failure, focusing that box. For example, a
                ' quantity of "abc" becomes 0 and shows the first warning.
                If CDbl(IIf(IsNumeric(Txt_Quantidade_Produto.Text), Txt_Quantidade_Produto.Text, 0)) = 0 Then
                    MessageBox.Show("A quantidade não pode ser zero!", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Txt_Quantidade_Produto.Select()
                    pBooContinuar = False
                ElseIf CDbl(IIf(IsNumeric(Txt_Valor_Total_Produto.Text), Txt_Valor_Total_Produto.Text, 0)) = 0 Then
                    MessageBox.Show("O valor total do produto não pode ser zero!", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Txt_Valor_Total_Produto.Select()
                    pBooContinuar = False
                ElseIf CDbl(IIf(IsNumeric(Txt_Codigo_Produto.Text), Txt_Codigo_Produto.Text, 0)) = 0 Then
                    MessageBox.Show("O código do produto não pode ser zero!", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Txt_Codigo_Produto.Select()
                    pBooContinuar = False
                End If
            End If

            If pBooContinuar Then
                ' The first column holds the code padded to five digits. Both sides are compared
                ' as integers, so "00042" in the list matches a typed "42". A match exits before
                ' any insert.
                For Each pLitItem As ListViewItem In Lst_Produtos.Items
                    If CInt(pLitItem.SubItems(0).Text) = CType(Txt_Codigo_Produto.Text, Integer) Then
                        MsgBox("Esse produto já está selecionado para esse veículo.", MsgBoxStyle.Information, "Atenção")
                        Exit Sub
                    End If
                Next pLitItem

                pIntCodigoProduto = CDbl(Txt_Codigo_Produto.Text)

                ' Builds a MySQL INSERT ... SET statement. Numbers are concatenated directly and
                ' text goes through the SetStringMySql helpers.
                pStrMySQL = "INSERT INTO `custo_outros_det` SET" & vbNewLine
                pStrMySQL &= "  `id_custo` = " & CDbl(Txt_Codigo_Principal.Text) & vbNewLine
                pStrMySQL &= ", `id_produto` = " & (pIntCodigoProduto) & vbNewLine
                pStrMySQL &= ", `descricao_produto` = " & SetStringMySql_Id(pIntCodigoProduto, Txt_Descricao_Produto.Text, False) & vbNewLine
                pStrMySQL &= ", `unidade_produto` = '" & SetStringMySql(Txt_Unidade_Produto.Text, False) & "'" & vbNewLine
                pStrMySQL &= ", `quantidade_produto` = " & SetDoubleMySql(IIf(IsNumeric(Txt_Quantidade_Produto.Text), Txt_Quantidade_Produto.Text, 0)) & vbNewLine
                ' The unit price is total divided by quantity, for example 150 / 4 = 37.5. The
                ' quantity was already checked to be nonzero above, so the division has a nonzero
                ' divisor.
                pStrMySQL &= ", `valor_unitario_produto` = " & SetDoubleMySql(CDbl(IIf(IsNumeric(Txt_Valor_Total_Produto.Text), Txt_Valor_Total_Produto.Text, 0)) / CDbl(IIf(IsNumeric(Txt_Quantidade_Produto.Text), Txt_Quantidade_Produto.Text, 0))) & vbNewLine
                pStrMySQL &= ", `valor_total_produto` = " & SetDoubleMySql(IIf(IsNumeric(Txt_Valor_Total_Produto.Text), Txt_Valor_Total_Produto.Text, 0))

                ' The list is changed only when Executar returns True, which keeps it matched to
                ' the table. On False a message is shown and the boxes keep their values so the
                ' user can retry.
                If Executar(pStrMySQL, True, True, 0) Then
                    With Lst_Produtos.Items
                        ' Column order: 0 is the code padded as "00000", 1 the description, 2 the
                        ' unit, 3 the quantity as typed, 4 the unit price and 5 the total, both in
                        ' "Standard" format. Lst_Produtos_Click reads columns by these indexes, so
                        ' the order must stay the same.
                        .Add(Format(CInt(Txt_Codigo_Produto.Text), "00000"))
                        .Item(.Count - 1).SubItems.Add(Txt_Descricao_Produto.Text)
                        .Item(.Count - 1).SubItems.Add(Txt_Unidade_Produto.Text)
                        .Item(.Count - 1).SubItems.Add(Txt_Quantidade_Produto.Text)
                        .Item(.Count - 1).SubItems.Add(Format(CDbl(IIf(IsNumeric(Txt_Valor_Total_Produto.Text), Txt_Valor_Total_Produto.Text, 0)) / CDbl(IIf(IsNumeric(Txt_Quantidade_Produto.Text), Txt_Quantidade_Produto.Text, 0)), "Standard"))
                        .Item(.Count - 1).SubItems.Add(Format(CDbl(IIf(IsNumeric(Txt_Valor_Total_Produto.Text), Txt_Valor_Total_Produto.Text, 0)), "Standard"))
                    End With

                    ' Clears the entry boxes only after a successful insert.
                    Btn_Limpa_Produto.PerformClick()
                Else
                    MessageBox.Show("Ocorreu um erro ao incluir o produto!", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            ' When dbConnection has errors, the last one in its Errors collection is shown.
            ' Otherwise the exception's own message is shown.
            With dbConnection
                If .Errors.Count > 0 Then
                    MessageBox.Show("Erro: " & .Errors(.Errors.Count - 1).Description, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Erro: " & ex.Message, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End With
        End Try
    End Sub

    Private Sub Btn_Excluir_Produto_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Excluir_Produto.Click
        Try
            ' Deletion runs only for a cost whose code is numeric and above zero. Each selected
            ' row is deleted by `id_custo` plus `id_produto`.
            If CDbl(IIf(IsNumeric(Txt_Codigo_Principal.Text), Txt_Codigo_Principal.Text, 0)) > 0 Then
                For Each pLitItem As ListViewItem In Lst_Produtos.SelectedItems
                    ' Rows whose first column is not a positive number are skipped and no DELETE
                    ' is sent for them.
                    If CInt(IIf(IsNumeric(pLitItem.SubItems(0).Text), pLitItem.SubItems(0).Text, 0)) > 0 Then
                        Dim pStrMySQL As String

                        pStrMySQL = "DELETE FROM `custo_outros_det` WHERE `id_custo` = " & CDbl(Txt_Codigo_Principal.Text) &
                                    " AND `id_produto` = " & CInt(pLitItem.SubItems(0).Text)

                        ' The list row is removed only when the DELETE succeeds, so a failed
                        ' delete leaves the row visible.
                        If Executar(pStrMySQL, True, True, 0) Then pLitItem.Remove()
                    End If
                Next pLitItem

                Btn_Limpa_Produto.PerformClick()
            End If
        Catch ex As Exception
            With dbConnection
                If .Errors.Count > 0 Then
                    MessageBox.Show("Erro: " & .Errors(.Errors.Count - 1).Description, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Erro: " & ex.Message, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End With
        End Try
    End Sub

    ''' <summary>
    ''' Selecting the whole text on focus lets a typed value replace the old one instead of being
    ''' appended to it. The call is late-bound on the Object sender.
    ''' </summary>
    Private Sub Txt_GotFocus(sender As Object, e As System.EventArgs) _
            Handles Txt_Codigo_Custo.GotFocus,
            Txt_Codigo_Veiculo.GotFocus, Txt_Indicativo.GotFocus,
            Txt_Valor_Custo.GotFocus,
            Txt_Codigo_Fornecedor.GotFocus,
            Txt_Valor_Total_Nf.GotFocus,
            Txt_Codigo_Produto.GotFocus,
            Txt_Quantidade_Produto.GotFocus,
            Txt_Valor_Total_Produto.GotFocus,
            Txt_Km_Instalacao_MP.GotFocus,
            Txt_Km_Proxima_Instalacao_MP.GotFocus

        sender.SelectAll()

    End Sub

    Private Sub Txt_Integer_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) _
            Handles Txt_Codigo_Custo.KeyPress,
            Txt_Codigo_Veiculo.KeyPress,
            Txt_Codigo_Fornecedor.KeyPress,
            Txt_Codigo_Produto.KeyPress,
            Txt_Km_Instalacao_MP.KeyPress,
            Txt_Km_Proxima_Instalacao_MP.KeyPress

        ' The code and km boxes share this key filter through SomenteInteger, while the money and
        ' quantity boxes below use SomenteDouble.
        SomenteInteger(e.KeyChar, CType(sender, Windows.Forms.TextBox), False)
    End Sub

    Private Sub Txt_Double_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) _
            Handles Txt_Valor_Custo.KeyPress,
            Txt_Valor_Total_Nf.KeyPress,
            Txt_Quantidade_Produto.KeyPress,
            Txt_Valor_Total_Produto.KeyPress

        SomenteDouble(e.KeyChar, CType(sender, Windows.Forms.TextBox), False)
    End Sub

    Private Sub Txt_Codigo_Custo_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Txt_Codigo_Custo.KeyDown
        ' F3 opens the cost search through the toolbar button. Enter with text looks up the cost,
        ' and non-numeric text is sent as 0.
        If e.KeyCode = Keys.F3 Then
            Tsp_Barra_Opcao_Tsb_Pesquisar.PerformClick()
        ElseIf e.KeyCode = Keys.Enter And sender.Text.Length > 0 Then
            LocalizarCusto(IIf(IsNumeric(sender.Text), sender.Text, 0))
        End If
    End Sub

    Private Sub Txt_Codigo_Veiculo_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Txt_Codigo_Veiculo.KeyDown
        ' Key combinations that include Ctrl are ignored here. F3 opens the same vehicle search
        ' from both the code box and the indicativo box.
        If Not e.Control Then
            If e.KeyCode = Keys.F3 Then
                Btn_Localizar_Veiculo.PerformClick()
            ElseIf e.KeyCode = Keys.Enter And sender.Text.Length > 0 Then
                LocalizarVeiculo(IIf(IsNumeric(sender.Text), sender.Text, 0))
            End If
        End If
    End Sub

    Private Sub Txt_Indicativo_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Txt_Indicativo.KeyDown
        If Not e.Control Then
            If e.KeyCode = Keys.F3 Then
                Btn_Localizar_Veiculo.PerformClick()
            ElseIf e.KeyCode = Keys.Enter And sender.Text.Length > 0 Then
                ' The indicativo is passed as typed, with no numeric conversion.
                LocalizarVeiculoIndicativo(sender.Text)
            End If
        End If
    End Sub

    Private Sub Txt_Codigo_Fornecedor_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Txt_Codigo_Fornecedor.KeyDown
        ' The supplier lookup follows the vehicle pattern: Ctrl combinations are ignored and
        ' non-numeric codes become 0.
        If Not e.Control Then
            If e.KeyCode = Keys.F3 Then
                Btn_Localizar_Fornecedor.PerformClick()
            ElseIf e.KeyCode = Keys.Enter And sender.Text.Length > 0 Then
                LocalizarFornecedor(IIf(IsNumeric(sender.Text), sender.Text, 0))
            End If
        End If
    End Sub

    Private Sub Txt_Codigo_Produto_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Txt_Codigo_Produto.KeyDown
        ' Unlike the vehicle and supplier boxes, the product box has no Ctrl check.
        If e.KeyCode = Keys.F3 Then
            Btn_Localizar_Produto.PerformClick()
        ElseIf e.KeyCode = Keys.Enter And sender.Text.Length > 0 Then
            LocalizarProduto(IIf(IsNumeric(sender.Text), sender.Text, 0))
        End If
    End Sub

    Private Sub Txt_Codigo_Custo_LostFocus(sender As Object, e As System.EventArgs) Handles Txt_Codigo_Custo.LostFocus
        ' The code is copied into Txt_Codigo_Principal even when blank, so clearing this box also
        ' clears the id that product add and delete depend on. The lookup then runs again on
        ' leaving, even after Enter already triggered it.
        Txt_Codigo_Principal.Text = Txt_Codigo_Custo.Text
        If Txt_Codigo_Custo.Text <> "" Then LocalizarCusto(IIf(IsNumeric(Txt_Codigo_Custo.Text), Txt_Codigo_Custo.Text, 0))
    End Sub

    Private Sub Txt_Indicativo_LostFocus(sender As Object, e As System.EventArgs) Handles Txt_Indicativo.LostFocus
        If sender.Text.Length > 0 Then
            LocalizarVeiculoIndicativo(sender.Text)
        End If
    End Sub

    Private Sub Txt_Codigo_Veiculo_LostFocus(sender As Object, e As System.EventArgs) Handles Txt_Codigo_Veiculo.LostFocus
        ' The vehicle code is mirrored into Txt_Codigo_Veiculo_Principal before the lookup, and a
        ' blank box also blanks the principal field.
        Txt_Codigo_Veiculo_Principal.Text = Txt_Codigo_Veiculo.Text
        If Txt_Codigo_Veiculo.Text <> "" Then LocalizarVeiculo(IIf(IsNumeric(Txt_Codigo_Veiculo.Text), Txt_Codigo_Veiculo.Text, 0))
    End Sub

    Private Sub Txt_Double_LostFocus(sender As Object, e As System.EventArgs) _
            Handles Txt_Valor_Custo.LostFocus,
            Txt_Valor_Total_Nf.LostFocus,
            Txt_Valor_Total_Produto.LostFocus,
            Txt_Quantidade_Produto.LostFocus

        ' An empty or non-numeric box (a lone separator, say) shows "0,00". Anything else is
        ' reformatted with "Standard", which gives two decimals and group separators in the current
        ' culture. For example, under a comma-decimal culture 1234,5 becomes 1.234,50.
        If sender.Text().Trim().Length = 0 Or Not IsNumeric(sender.Text()) Then
            ' The fallback text is fixed with a comma decimal separator.
            sender.Text = "0,00"
        Else
            sender.Text = Format(Convert.ToDouble(sender.Text()), "Standard")
        End If
    End Sub

    Private Sub Txt_Integer_LostFocus(sender As Object, e As System.EventArgs) _
            Handles Txt_Km_Instalacao_MP.LostFocus,
            Txt_Km_Proxima_Instalacao_MP.LostFocus

        ' Only a blank box is replaced with "0". Other text is left as it is.
        If sender.Text().Trim().Length = 0 Then sender.Text = "0"
    End Sub

    Private Sub Lst_Produtos_Click(sender As System.Object, e As System.EventArgs) Handles Lst_Produtos.Click
        With Lst_Produtos.SelectedItems

            ' Only a single selected row is copied back into the entry boxes. Column 4, the unit
            ' price, is skipped because adding a product recomputes it from total divided by
            ' quantity.
            If .Count = 1 Then
                Txt_Codigo_Produto.Text = .Item(0).SubItems(0).Text
                Txt_Descricao_Produto.Text = .Item(0).SubItems(1).Text
                Txt_Unidade_Produto.Text = .Item(0).SubItems(2).Text
                Txt_Quantidade_Produto.Text = .Item(0).SubItems(3).Text
                Txt_Valor_Total_Produto.Text = .Item(0).SubItems(5).Text

            End If
        End With
    End Sub

    ''' <summary>
    ''' True disables the save and delete toolbar buttons and all data-entry controls, and False
    ''' enables them. The search toolbar button is not touched, so lookups stay available while the
    ''' form is locked.
    ''' </summary>
    Private Sub BloquearCampos(pBloquear As Boolean)
        '##### INICIO BARRA DE LOCALIZAR:

        Tsp_Barra_Opcao_Tsb_Salvar.Enabled = Not pBloquear
        Tsp_Barra_Opcao_Tsb_Excluir.Enabled = Not pBloquear

        '##### INICIO DADOS DO CUSTO

        Lbl_Data_Custo.Enabled = Not pBloquear
        Dtp_Data_Lancamento.Enabled = Not pBloquear
        Lbl_Tipo_Custo.Enabled = Not pBloquear
        Cmb_Tipo_Custo.Enabled = Not pBloquear
        Btn_Atualizar_Tipo_Custo.Enabled = Not pBloquear
        Lbl_Valor_Custo.Enabled = Not pBloquear
        Txt_Valor_Custo.Enabled = Not pBloquear

        '##### INICIO DOS GRUPOS:

        Gbx_Veiculo.Enabled = Not pBloquear
        Gbx_Veiculo_Observacao.Enabled = Not pBloquear
        Gbx_Dados_Nota_Fiscal.Enabled = Not pBloquear
        Gbx_Produtos.Enabled = Not pBloquear
        Gbx_Veiculo_Manutencao.Enabled = Not pBloquear
        Gbx_Servico.Enabled = Not pBloquear
        Gbx_Dados_Manutencao.Enabled = Not pBloquear


    End Sub
End Class
