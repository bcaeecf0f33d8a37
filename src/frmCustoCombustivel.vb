' Records fuel cost entries for vehicles in the custo_combustivel table, each optionally linked to
' an open fuel requisition and to a supplier read from a second database named by the
' bd.integracao.almox setting. Loading a requisition loads its vehicle, loading a vehicle fills
' Lst_Lancto with that vehicle's entries, and selecting a row loads that entry into the edit
' fields through LocalizarDadosNF. Salvar inserts when Txt_Codigo_Lcto holds no positive number
' and updates otherwise, then writes off the linked requisition, refreshes the list row and clears
' the edit fields. The ano_mes setting, a yyyyMM number, locks entries dated in an earlier month:
' they cannot be loaded for editing, saved or deleted.
Imports Modulos
Public Class frmCustoCombustivel

    ''' <summary>
    ''' Takes the owner's icon when the form is opened with an owner; without one the form keeps its
    ''' own icon.
    ''' </summary>
    Private Sub FrmCustoCombustivel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not Me.Owner Is Nothing Then
            Me.Icon = Me.Owner.Icon
        End If
    End Sub
    Private Sub Tsp_Barra_Opcao_Tsb_Fechar_Click(sender As Object, e As EventArgs) Handles Tsp_Barra_Opcao_Tsb_Fechar.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Novo and the vehicle clear button both reset the whole form through LimparForm, while the
    ''' supplier and requisition clear buttons below empty only their own fields.
    ''' </summary>
    Private Sub Tsp_Barra_Opcao_Tsb_Novo_Click(sender As Object, e As EventArgs) Handles Tsp_Barra_Opcao_Tsb_Novo.Click
        LimparForm(Me)
    End Sub
    Private Sub Btn_Limpa_Veiculo_Click(sender As Object, e As EventArgs) Handles Btn_Limpa_Veiculo.Click
        LimparForm(Me)
    End Sub
    Private Sub Btn_Limpa_Fornecedor_Click(sender As Object, e As EventArgs) Handles Btn_Limpa_Fornecedor.Click
        Txt_Codigo_Fornecedor.Clear()
        Txt_Descricao_Fornecedor.Clear()
    End Sub
    ''' <summary>
    ''' Emptying the requisition code also changes how LocalizarVeiculo and
    ''' LocalizarVeiculoIndicativo behave, since they reset the whole form only when that code is
    ''' empty or zero.
    ''' </summary>
    Private Sub Btn_Limpa_Requisicao_Click(sender As Object, e As EventArgs) Handles Btn_Limpa_Requisicao.Click
        Txt_Codigo_Requisicao.Clear()
        Txt_DataReq.Clear()
        Txt_Requisitante.Clear()
        Txt_Motorista.Clear()

    End Sub

    ''' <summary>
    ''' The search offers only active vehicles; F3 in the vehicle code field triggers this same
    ''' click.
    ''' </summary>
    Private Sub Btn_Localiza_Veiculo_Click(sender As Object, e As EventArgs) Handles Btn_Localiza_Veiculo.Click
        PesquisarVeiculo(Me, "LocalizarVeiculo", "`ativo` = 1")
    End Sub
    Private Sub Btn_Localiza_Fornecedor_Click(sender As Object, e As EventArgs) Handles Btn_Localiza_Fornecedor.Click
        ' The supplier table lives in the database named by bd.integracao.almox, so without that
        ' setting the search is not opened at all.
        Dim bd_almox As String = GetConfig("bd.integracao.almox", , "", "")
        If (bd_almox.Trim.Length < 1) Then
            MessageBox.Show("A propriedade bd.integracao.almox não foi configurada." + vbNewLine + "Adicione-a nas configurações para pesquisar fornecedores do almox.NET", "Parâmetro não encontrado", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        PesquisarFornecedor(Me, "LocalizarFornecedor", bd_almox, "", "nome")
    End Sub

    Private Sub Btn_Localiza_Requisicao_Click(sender As Object, e As EventArgs) Handles Btn_Localiza_Requisicao.Click
        ' Only requisitions neither cancelled nor written off are offered; Salvar sets data_baixa,
        ' so a requisition drops out of this search once an entry has been saved against it.
        PesquisaRequisicaoComb(Me, "LocalizarRequisicao", "(ISNULL(`data_cancelamento`) AND ISNULL(`data_baixa`))")
    End Sub
    Private Sub Btn_Add_Lancto_Click(sender As Object, e As EventArgs) Handles Btn_Add_Lancto.Click
        Salvar()
    End Sub

    ''' <summary>
    ''' Each selected entry is checked and deleted on its own, so a mixed selection removes the
    ''' open-month rows and shows one warning for each closed-month row.
    ''' </summary>
    Private Sub Btn_Del_Lancto_Click(sender As Object, e As EventArgs) Handles Btn_Del_Lancto.Click
        With Lst_Lancto
            If .SelectedItems.Count > 0 Then
                If MsgBox("Deseja excluir o lançamento selecionado?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Exclusão") = MsgBoxResult.Yes Then
                    ' Rows from before ano_mes belong to a closed month and are kept.
                    Dim ano_mes As Integer = GetConfig("ano_mes")
                    For Each Item As ListViewItem In Lst_Lancto.SelectedItems
                        ' Column 1 holds the date as dd/MM/yyyy, as written by LocalizarDetalhes
                        ' and Add_ListView. Because yyyyMM compares as a plain integer, December
                        ' of one year (YYYY12) is below January of the next, so the check also
                        ' works across year boundaries.
                        Dim data As Date = Convert.ToDateTime(Item.SubItems(1).Text)
                        If CInt(Format(data, "yyyyMM")) < ano_mes Then
                            MessageBox.Show("O mês " & Format(data, "MM/yyyy") & " está fechado e o lançamento não pode ser excluído!", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Continue For
                        End If
                        ' Column 0 holds the entry id, as written by LocalizarDetalhes and
                        ' Add_ListView.
                        Dim sqlCommand As String = "DELETE FROM `custo_combustivel` WHERE `id` = " & CDbl(IIf(IsNumeric(Item.SubItems(0).Text), Item.SubItems(0).Text, 0))
                        classMySQL.Executar(sqlCommand)
                        Item.Remove()
                    Next
                    ' The edit fields are cleared after deletion, so the id of a deleted entry is
                    ' not left in Txt_Codigo_Lcto, where Salvar would treat it as an update.
                    LimparDadosNF()
                End If
            End If
        End With
    End Sub
    Private Sub Txt_GotFocus(sender As Object, e As EventArgs) Handles Txt_Codigo_Requisicao.GotFocus,
                                                                        Txt_Codigo_Fornecedor.GotFocus,
                                                                        Txt_Codigo_Veiculo.GotFocus,
                                                                        Txt_Indicativo.GotFocus,
                                                                        Txt_KmOdometro.GotFocus,
                                                                        Txt_Quantidade.GotFocus,
                                                                        Txt_Valor_Unitario.GotFocus

        ' Selecting the whole text on focus lets a new value replace the old one, such as the 0
        ' that LimparDadosNF leaves in the measure fields; the call is late-bound on sender.
        sender.SelectAll()
    End Sub
    Private Sub Txt_Integer_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Codigo_Requisicao.KeyPress, Txt_Codigo_Fornecedor.KeyPress, Txt_Codigo_Veiculo.KeyPress
        ' Code fields filter keys through SomenteInteger and the measure fields below through
        ' SomenteDouble; both receive the key and the text box itself.
        SomenteInteger(e.KeyChar, sender)
    End Sub
    Private Sub Txt_Double_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
                                        Handles Txt_KmOdometro.KeyPress, Txt_Quantidade.KeyPress, Txt_Valor_Unitario.KeyPress
        SomenteDouble(e.KeyChar, sender)
    End Sub
    ''' <summary>
    ''' F3 opens the search, while Enter looks up the typed code directly, with non-numeric text
    ''' sent as 0. Leading zeros are harmless: "00042" converts to 42.
    ''' </summary>
    Private Sub Txt_Codigo_Veiculo_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Txt_Codigo_Veiculo.KeyDown
        With sender
            If (e.KeyCode = Keys.F3) Then
                Btn_Localiza_Veiculo.PerformClick()
            ElseIf (e.KeyCode = Keys.Enter) And (.Text.Length > 0) Then
                LocalizarVeiculo(IIf(IsNumeric(.Text), .Text, 0))
            End If
        End With
    End Sub
    Private Sub Txt_Indicativo_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Txt_Indicativo.KeyDown
        With sender
            ' The indicativo is matched as text, escaped through SetStringMySql, and only among
            ' active vehicles.
            If (e.KeyCode = Keys.Enter) And (.Text.Length > 0) Then LocalizarVeiculoIndicativo(.Text)
        End With
    End Sub
    ''' <summary>
    ''' Same keys as the vehicle code field: F3 runs the button's search, including its setting
    ''' check, and Enter loads the supplier with the typed code.
    ''' </summary>
    Private Sub Txt_Codigo_Fornecedor_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Txt_Codigo_Fornecedor.KeyDown
        With sender
            If (e.KeyCode = Keys.F3) Then
                Btn_Localiza_Fornecedor.PerformClick()
            ElseIf (e.KeyCode = Keys.Enter) And (.Text.Length > 0) Then
                LocalizarFornecedor(IIf(IsNumeric(.Text), .Text, 0))
            End If
        End With
    End Sub
    Private Sub Txt_Codigo_Requisicao_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Txt_Codigo_Requisicao.KeyDown
        With sender
            If (e.KeyCode = Keys.F3) Then
                ' F3 here calls the search directly, using the same open-requisition filter as the
                ' Localiza button.
                PesquisaRequisicaoComb(Me, "LocalizarRequisicao", "(ISNULL(`data_cancelamento`) AND ISNULL(`data_baixa`))")
            ElseIf (e.KeyCode = Keys.Enter) And (.Text.Length > 0) Then
                ' Enter loads the requisition, which in turn loads its vehicle and that vehicle's
                ' list of entries.
                LocalizarRequisicao(IIf(IsNumeric(.Text), .Text, 0))
            End If
        End With
    End Sub
    ''' <summary>
    ''' Km_Rodado is the distance since the vehicle's stored km: an odometer reading of 15230 with
    ''' Txt_KmAtual at 15000 gives 230. A reading below the stored km, or any non-numeric field,
    ''' gives 0 instead of a negative distance.
    ''' </summary>
    Private Sub Txt_KmOdometro_Leave(sender As Object, e As EventArgs) Handles Txt_KmOdometro.Leave
        If Not IsNumeric(Txt_KmOdometro.Text) Or Not IsNumeric(Txt_KmAtual.Text) Then
            Txt_Km_Rodado.Text = "0"
            Exit Sub
        End If
        If (Convert.ToDouble(Txt_KmOdometro.Text) < Convert.ToDouble(Txt_KmAtual.Text)) Then
            Txt_Km_Rodado.Text = "0"
        Else
            Txt_Km_Rodado.Text = Convert.ToDouble(Txt_KmOdometro.Text) - Convert.ToDouble(Txt_KmAtual.Text)
        End If
    End Sub
    ''' <summary>
    ''' The total is recomputed only when leaving the unit price, and only when quantity and unit
    ''' price are both positive; otherwise it keeps whatever it held. Example: 40 litres at 5,79
    ''' gives 231,6, which the Standard format shows with two decimals as 231,60 in a comma-decimal
    ''' culture.
    ''' </summary>
    Private Sub Txt_Valor_Unitario_Leave(sender As Object, e As EventArgs) Handles Txt_Valor_Unitario.Leave
        If Not IsNumeric(Txt_Quantidade.Text) Or Not IsNumeric(Txt_Valor_Unitario.Text) Then Exit Sub
        If (Convert.ToDouble(Txt_Quantidade.Text) > 0) And (Convert.ToDouble(Txt_Valor_Unitario.Text) > 0) Then
            Txt_Valor_Total.Text = Format(Convert.ToDouble(Txt_Quantidade.Text) * Convert.ToDouble(Txt_Valor_Unitario.Text), "Standard")
        End If
    End Sub
    ''' <summary>
    ''' Limpa os dados do lançamento corrente
    ''' </summary>
    Private Sub LimparDadosNF()
        ' Emptying Txt_Codigo_Lcto makes the next Salvar an insert. The vehicle and requisition
        ' fields are left alone, so several entries can be typed for the same vehicle in a row.
        Txt_Codigo_Lcto.Clear()
        Txt_Data.Value = Now
        Txt_KmOdometro.Text = "0"
        Txt_Km_Rodado.Text = "0"
        Txt_Quantidade.Text = "0"
        Txt_Valor_Unitario.Text = "0,00000"
        Txt_Valor_Total.Text = "0,00"
        Txt_Codigo_Fornecedor.Clear()
        Txt_Descricao_Fornecedor.Clear()
    End Sub

    ''' <summary>
    ''' Closed-month rows are never loaded into the edit fields. With several rows selected, each
    ''' one loads or clears the fields in turn, so the fields end up reflecting the last selected
    ''' row.
    ''' </summary>
    Private Sub Lst_Lancto_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Lst_Lancto.SelectedIndexChanged
        Dim ano_mes As Integer = GetConfig("ano_mes")
        Dim ano_mes_data As Integer = 0
        With Lst_Lancto
            If .SelectedItems.Count > 0 Then
                For Each Item As ListViewItem In .SelectedItems
                    ' The date is parsed back from the dd/MM/yyyy text in column 1, so that text
                    ' must be readable by Convert.ToDateTime in the current culture.
                    ano_mes_data = Format(Convert.ToDateTime(Item.SubItems(1).Text), "yyyyMM")
                    If ano_mes_data < ano_mes Then
                        LimparDadosNF()
                    Else
                        LocalizarDadosNF(IIf(IsNumeric(Item.SubItems(0).Text), Item.SubItems(0).Text, 0))
                    End If
                Next
            End If
        End With
    End Sub

    ''' <summary>
    ''' Localiza e carrega os dados do veiculo
    ''' </summary>
    ''' <param name="indicativo">Valor string do indicativo</param>
    Public Sub LocalizarVeiculoIndicativo(indicativo As String)
        Dim sqlCommand As String = String.Empty
        Dim Recordeset As New ADODB.Recordset
        Try
            ' The vehicle fields are cleared first, so a failed lookup does not leave the previous
            ' vehicle's code, description or plate on screen.
            Txt_Codigo_Veiculo.Clear()
            Txt_Descricao_Veiculo.Clear()
            Txt_Placa.Clear()
            ' With no requisition loaded, the whole form is reset before the lookup. With one
            ' loaded, its fields are kept, which matters because LocalizarRequisicao fills them
            ' and then calls LocalizarVeiculo.
            If (IIf(IsNumeric(Txt_Codigo_Requisicao.Text), Txt_Codigo_Requisicao.Text, 0) = 0) Then LimparForm(Me)
            sqlCommand = "SELECT `id`, `placa`, `descricao`, `km`, `munck` FROM `veiculo` WHERE `ativo` = 1 AND `indicativo`= '" & SetStringMySql(indicativo) & "'"
            If Consultar(sqlCommand, Recordeset, True) Then
                With Recordeset
                    If .State = ADODB.ObjectStateEnum.adStateOpen Then
                        If .RecordCount > 0 Then
                            ' The id is shown padded to five digits, so 42 becomes 00042;
                            ' IsNumeric accepts 00042, and the value reaches LocalizarDetalhes as
                            ' 42.
                            Txt_Codigo_Veiculo.Text = CDbl(IIf(IsDBNull(.Fields("id").Value), 0, .Fields("id").Value)).ToString.PadLeft(5, "0")
                            Txt_Descricao_Veiculo.Text = IIf(IsDBNull(.Fields("descricao").Value), "", .Fields("descricao").Value)
                            Txt_Placa.Text = IIf(IsDBNull(.Fields("placa").Value), "", .Fields("placa").Value)
                            ' Txt_KmAtual holds the vehicle's stored km, which
                            ' Txt_KmOdometro_Leave subtracts from the new odometer reading.
                            Txt_KmAtual.Text = CDbl(IIf(IsDBNull(.Fields("km").Value), 0, .Fields("km").Value))
                            LocalizarDetalhes(IIf(IsNumeric(Txt_Codigo_Veiculo.Text), Txt_Codigo_Veiculo.Text, 0))
                        Else
                            MessageBox.Show("Veículo não cadastrado ou desativado!", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                        ' The recordset is closed only when it was opened; the Finally block then
                        ' drops the reference.
                        .Close()
                    End If
                End With
            End If
            ' Focus returns to the indicativo with its text selected, ready for the next lookup.
            Txt_Indicativo.Select()
            Txt_Indicativo.SelectAll()
        Catch ex As Exception
            ' Any failure is shown to the user. The last error on the ADO connection is preferred,
            ' since it carries the database's description, and the exception message is used when
            ' the connection lists no errors.
            With classMySQL.dbConnection
                If (.Errors.Count > 0) Then
                    MessageBox.Show("Erro: " & .Errors.Item(.Errors.Count - 1).Description, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Erro: " & ex.Message, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End With
        Finally
            Recordeset = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Localiza e carrega os dados do veiculo
    ''' </summary>
    ''' <param name="id">Código do veiculo</param>
    Public Sub LocalizarVeiculo(id As Double)
        Dim sqlCommand As String = String.Empty
        Dim Recordeset As New ADODB.Recordset
        Try
            Txt_Descricao_Veiculo.Clear()
            Txt_Placa.Clear()
            Txt_Indicativo.Clear()
            If (IIf(IsNumeric(Txt_Codigo_Requisicao.Text), Txt_Codigo_Requisicao.Text, 0) = 0) Then LimparForm(Me)
            ' The numeric id is concatenated into the SQL. Only active vehicles match, so a
            ' deactivated vehicle is reported the same way as an unknown one.
            sqlCommand = "SELECT `id`, `indicativo`, `placa`, `descricao`, `km`, `munck` FROM `veiculo` WHERE `ativo` = 1 AND `id` = " & id
            If Consultar(sqlCommand, Recordeset, True) Then
                With Recordeset
                    If .State = ADODB.ObjectStateEnum.adStateOpen Then
                        If .RecordCount > 0 Then
                            Txt_Codigo_Veiculo.Text = CDbl(IIf(IsDBNull(.Fields("id").Value), 0, .Fields("id").Value)).ToString.PadLeft(5, "0")
                            Txt_Indicativo.Text = IIf(IsDBNull(.Fields("indicativo").Value), "", .Fields("indicativo").Value)
                            Txt_Descricao_Veiculo.Text = IIf(IsDBNull(.Fields("descricao").Value), "", .Fields("descricao").Value)
                            Txt_Placa.Text = IIf(IsDBNull(.Fields("placa").Value), "", .Fields("placa").Value)
                            Txt_KmAtual.Text = CDbl(IIf(IsDBNull(.Fields("km").Value), 0, .Fields("km").Value))
                            ' Uses the id argument rather than the padded text written just above.
                            LocalizarDetalhes(id)
                        Else
                            MessageBox.Show("Veículo não cadastrado ou desativado!", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                        .Close()
                    End If
                End With
            End If
            ' Focus returns to the code field with its text selected.
            Txt_Codigo_Veiculo.Select()
            Txt_Codigo_Veiculo.SelectAll()
        Catch ex As Exception
            With classMySQL.dbConnection
                If (.Errors.Count > 0) Then
                    MessageBox.Show("Erro: " & .Errors(.Errors.Count - 1).Description, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Erro: " & ex.Message, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End With
        Finally
            Recordeset = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Localiza e carrega os lançamentos de combustível do veiculo
    ''' </summary>
    ''' <param name="id_veiculo">Código do veiculo</param>
    Private Sub LocalizarDetalhes(id_veiculo As Double)
        Dim id As Double = 0
        Dim data As Date
        Dim km As Double = 0
        Dim km_rodado As Double = 0
        Dim quantidade As Double = 0
        Dim valor_unitario As Double = 0
        Dim valor_total As Double = 0
        ' Read once per call; each row's yyyyMM is compared against it to mark closed months.
        Dim ano_mes As Integer = GetConfig("ano_mes")
        Dim ano_mes_data As Integer = 0
        Dim sqlCommand As String = String.Empty
        Dim Recordeset As New ADODB.Recordset
        Try
            ' The list is cleared before the query, so a vehicle with no entries, or a failed
            ' query, leaves it empty.
            Lst_Lancto.Items.Clear()
            ' Rows arrive oldest first, so the list starts in date order; Add_ListView later
            ' appends saved entries at the end regardless of their date.
            sqlCommand = "SELECT * FROM `custo_combustivel` WHERE `id_veiculo` = " & id_veiculo & " ORDER BY `data` ASC "
            If Consultar(sqlCommand, Recordeset, True) Then
                With Recordeset
                    If .State = ADODB.ObjectStateEnum.adStateOpen Then
                        If .RecordCount > 0 Then
                            While Not .EOF
                                id = IIf(IsDBNull(.Fields("id").Value), 0, .Fields("id").Value)
                                ' A null date becomes the 1900 placeholder, which falls in a
                                ' closed month for any ano_mes later than 190001.
                                data = IIf(IsDBNull(.Fields("data").Value), "01/01/1900", .Fields("data").Value)
                                km = IIf(IsDBNull(.Fields("km").Value), 0, .Fields("km").Value)
                                km_rodado = IIf(IsDBNull(.Fields("km_rodado").Value), 0, .Fields("km_rodado").Value)
                                quantidade = IIf(IsDBNull(.Fields("quantidade").Value), 0, .Fields("quantidade").Value)
                                valor_unitario = IIf(IsDBNull(.Fields("valor_unitario").Value), 0, .Fields("valor_unitario").Value)
                                valor_total = IIf(IsDBNull(.Fields("valor_total").Value), 0, .Fields("valor_total").Value)

                                ano_mes_data = Format(data, "yyyyMM")
                                With Lst_Lancto.Items
                                    ' Closed-month rows get image index 0 from the list's image
                                    ' list; open rows get no image.
                                    If ano_mes_data < ano_mes Then
                                        .Add(id.ToString, 0)
                                    Else
                                        .Add(id.ToString)
                                    End If
                                    ' The columns follow a fixed order that other methods index
                                    ' into: 0 id, 1 date, then km, km_rodado, quantity, unit price
                                    ' and total.
                                    .Item(.Count - 1).SubItems.Add(Format(data, "dd/MM/yyyy"))
                                    .Item(.Count - 1).SubItems.Add(km.ToString)
                                    .Item(.Count - 1).SubItems.Add(km_rodado.ToString)
                                    ' Quantity and unit price are shown with five decimals, so 40
                                    ' appears as 40,00000 in a comma-decimal culture.
                                    .Item(.Count - 1).SubItems.Add(Format(quantidade, "#,#####0.00000")) ' Quantidade
                                    .Item(.Count - 1).SubItems.Add(Format(valor_unitario, "#,#####0.00000")) ' Valor Unitário
                                    .Item(.Count - 1).SubItems.Add(Format(valor_total, "Standard"))
                                End With
                                .MoveNext()
                            End While
                        Else
                            ' This message appears for any vehicle without entries, including
                            ' straight after a successful vehicle lookup.
                            MessageBox.Show("Custo de combustível não localizada!", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                        .Close()
                    End If
                End With
            End If
        Catch ex As Exception
            With classMySQL.dbConnection
                If (.Errors.Count > 0) Then
                    MessageBox.Show("Erro: " & .Errors(.Errors.Count - 1).Description, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Erro: " & ex.Message, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End With
        Finally
            Recordeset = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Localiza e carrega os dados do fornecedor
    ''' </summary>
    ''' <param name="id">Código do fornecedor</param>
    Public Sub LocalizarFornecedor(id As Double)
        ' The setting is checked on every call, because pressing Enter in the code field reaches
        ' this method without going through the button's check.
        Dim bd_almox As String = GetConfig("bd.integracao.almox", , "", "")
        If (bd_almox.Length < 1) Then
            MessageBox.Show("A propriedade bd.integracao.almox não foi configurada." + vbNewLine + "Adicione-a nas configurações para pesquisar fornecedores do almox.NET", "Parâmetro não encontrado", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim sqlCommand As String = String.Empty
        Dim Recordeset As New ADODB.Recordset
        Try
            Txt_Codigo_Fornecedor.Clear()
            Txt_Descricao_Fornecedor.Clear()
            ' The table name is qualified with the configured database, so suppliers are read from
            ' that database while entries are written to the current one.
            sqlCommand = "SELECT `nome` FROM " & bd_almox & ".`fornecedor` WHERE `ativo` = 1 AND `id` = " & id
            If Consultar(sqlCommand, Recordeset, True) Then
                With Recordeset
                    If .State = ADODB.ObjectStateEnum.adStateOpen Then
                        If .RecordCount > 0 Then
                            ' The id is shown padded to five digits, so 7 becomes 00007, however
                            ' it was typed.
                            Txt_Codigo_Fornecedor.Text = Format(id, "00000")
                            Txt_Descricao_Fornecedor.Text = IIf(IsDBNull(.Fields("nome").Value), "", .Fields("nome").Value)
                        Else
                            MessageBox.Show("Posto não cadastrado ou desativado!", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                        .Close()
                    End If
                End With
            End If
            Txt_Codigo_Fornecedor.Select()
            Txt_Descricao_Fornecedor.SelectAll()
        Catch ex As Exception
            With classMySQL.dbConnection
                If (.Errors.Count > 0) Then
                    MessageBox.Show("Erro: " & .Errors(.Errors.Count - 1).Description, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Erro: " & ex.Message, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End With
        Finally
            Recordeset = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Localiza e carrega os dados da requisição de combustivel
    ''' </summary>
    ''' <param name="id">Código da requisição de combustível</param>
    Public Sub LocalizarRequisicao(id As Double)
        Dim sqlCommand As String = String.Empty
        Dim Recordeset As New ADODB.Recordset
        Try
            ' The requisition fields are refilled below before the vehicle lookup, so
            ' LocalizarVeiculo sees a requisition code and does not reset the form.
            Txt_Codigo_Requisicao.Clear()
            Txt_DataReq.Clear()
            Txt_Requisitante.Clear()
            Txt_Motorista.Clear()
            ' Only requisitions that are still open match; cancelled or already written-off ones
            ' are reported as not found.
            sqlCommand = "SELECT `data`, `descricao_motorista`, `descricao_requisitante`, `id_veiculo` " & vbNewLine &
                            "FROM `requisicao` " & vbNewLine &
                            "WHERE `id` = " & id & vbNewLine &
                            " AND (ISNULL(`data_cancelamento`) AND ISNULL(`data_baixa`))"
            If Consultar(sqlCommand, Recordeset, True) Then
                With Recordeset
                    If .State = ADODB.ObjectStateEnum.adStateOpen Then
                        If .RecordCount > 0 Then
                            Txt_Codigo_Requisicao.Text = Format(id, "00000")
                            ' A null date is shown as the 1900 placeholder.
                            Txt_DataReq.Text = Format(CDate(IIf(IsDBNull(.Fields("data").Value), "01/01/1900", .Fields("data").Value)), "dd/MM/yyyy")
                            Txt_Requisitante.Text = IIf(IsDBNull(.Fields("descricao_requisitante").Value), "", .Fields("descricao_requisitante").Value)
                            Txt_Motorista.Text = IIf(IsDBNull(.Fields("descricao_motorista").Value), "", .Fields("descricao_motorista").Value)
                            ' Loading the vehicle also reloads its list of entries; a null vehicle
                            ' id is passed as 0.
                            LocalizarVeiculo(IIf(IsDBNull(.Fields("id_veiculo").Value), 0, .Fields("id_veiculo").Value))
                        Else
                            MessageBox.Show("Requisição não localizada!", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                        .Close()
                    End If
                End With
            End If
        Catch ex As Exception
            With classMySQL.dbConnection
                If (.Errors.Count > 0) Then
                    MessageBox.Show("Erro: " & .Errors(.Errors.Count - 1).Description, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Erro: " & ex.Message, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End With
        Finally
            Recordeset = Nothing
        End Try

    End Sub
    ''' <summary>
    ''' Localiza e carrega os dados da Nota Fiscal
    ''' </summary>
    ''' <param name="id">Código da Nota Fiscal</param>
    Private Sub LocalizarDadosNF(id As Double)
        Dim sqlCommand As String = String.Empty
        Dim Recordeset As New ADODB.Recordset
        Try
            ' The edit fields are cleared first, so a missing entry leaves them blank rather than
            ' still showing the previous row.
            LimparDadosNF()
            sqlCommand = "SELECT * FROM `custo_combustivel` WHERE `id` = " & id
            If Consultar(sqlCommand, Recordeset, True) Then
                With Recordeset
                    If .State = ADODB.ObjectStateEnum.adStateOpen Then
                        If .RecordCount > 0 Then
                            ' Filling Txt_Codigo_Lcto with the unpadded id makes the next Salvar
                            ' an UPDATE of this row, and lets Add_ListView find the list row by
                            ' the same text.
                            Txt_Codigo_Lcto.Text = CDbl(IIf(IsDBNull(.Fields("id").Value), 0, .Fields("id").Value))
                            Txt_Data.Value = Format(CDate(IIf(IsDBNull(.Fields("data").Value), "01/01/1900", .Fields("data").Value)), "dd/MM/yyyy")
                            Txt_KmOdometro.Text = CDbl(IIf(IsDBNull(.Fields("km").Value), 0, .Fields("km").Value))
                            Txt_Km_Rodado.Text = CDbl(IIf(IsDBNull(.Fields("km_rodado").Value), 0, .Fields("km_rodado").Value))
                            Txt_Quantidade.Text = Format(CDbl(IIf(IsDBNull(.Fields("quantidade").Value), 0, .Fields("quantidade").Value)), "#,#####0.00000") ' Quantidade
                            Txt_Valor_Unitario.Text = Format(CDbl(IIf(IsDBNull(.Fields("valor_unitario").Value), 0, .Fields("valor_unitario").Value)), "#,#####0.00000") ' Valor Unitário
                            Txt_Valor_Total.Text = Format(CDbl(IIf(IsDBNull(.Fields("valor_total").Value), 0, .Fields("valor_total").Value)), "Standard")
                            ' The supplier is shown from the id and name stored on the entry
                            ' itself, not looked up again in the supplier database.
                            Txt_Codigo_Fornecedor.Text = CDbl(IIf(IsDBNull(.Fields("id_fornecedor").Value), 0, .Fields("id_fornecedor").Value))
                            Txt_Descricao_Fornecedor.Text = IIf(IsDBNull(.Fields("descricao_fornecedor").Value), "", .Fields("descricao_fornecedor").Value)
                        Else
                            MessageBox.Show("Custo de combustível não localizada!", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                        .Close()
                    End If
                End With
            End If
        Catch ex As Exception
            With classMySQL.dbConnection
                If (.Errors.Count > 0) Then
                    MessageBox.Show("Erro: " & .Errors(.Errors.Count - 1).Description, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Erro: " & ex.Message, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End With
        Finally
            Recordeset = Nothing
        End Try

    End Sub

    Private Sub Salvar()
        Dim sqlCommand As String = String.Empty
        ' TestarCampos returns a message naming the missing required fields, or an empty string
        ' when all pass; it is computed now but shown only after the month check.
        Dim msgInfo As String = TestarCampos(New Control() {Txt_Data,
                                                            Txt_KmOdometro,
                                                            Txt_Quantidade,
                                                            Txt_Valor_Unitario})
        Dim ano_mes As Integer = GetConfig("ano_mes")
        ' A value that is not a date falls back to the 1900 placeholder, which lands in a closed
        ' month for any later ano_mes.
        Dim ano_mes_data As Integer = Format(CDate(IIf(IsDate(Txt_Data.Value), Txt_Data.Value, "01/01/1900")), "yyyyMM")
        Dim id_veiculo As Double = 0
        Dim id_requisicao As Double = 0
        Dim id_fornecedor As Double = 0
        Try
            ' The month check comes first: no entry, new or edited, can be saved into a month
            ' before ano_mes.
            If ano_mes_data < ano_mes Then
                MessageBox.Show("O mês " & Format(Txt_Data.Value, "MM/yyyy") & " está fechado e não pode receber novos lançamentos!", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            If (msgInfo.Length > 0) Then
                MessageBox.Show(msgInfo, "Informação requerida", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            ' Blank or non-numeric codes become 0, which the SQL below writes as NULL.
            id_veiculo = IIf(IsNumeric(Txt_Codigo_Veiculo.Text), Txt_Codigo_Veiculo.Text, 0)
            id_requisicao = IIf(IsNumeric(Txt_Codigo_Requisicao.Text), Txt_Codigo_Requisicao.Text, 0)
            id_fornecedor = IIf(IsNumeric(Txt_Codigo_Fornecedor.Text), Txt_Codigo_Fornecedor.Text, 0)

            ' The test is on the number, so an empty field, "0" and a formatted "0,00000" are all
            ' rejected here and in the two checks below.
            If CDbl(IIf(IsNumeric(Txt_KmOdometro.Text), Txt_KmOdometro.Text, 0)) = 0 Then
                msgInfo = "Hodômetro (Km) deve ser preenchido!"
                MessageBox.Show(msgInfo, "Informação requerida", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            If CDbl(IIf(IsNumeric(Txt_Quantidade.Text), Txt_Quantidade.Text, 0)) = 0 Then
                msgInfo = "Quantidade (L) deve ser preenchido!"
                MessageBox.Show(msgInfo, "Informação requerida", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            If CDbl(IIf(IsNumeric(Txt_Valor_Unitario.Text), Txt_Valor_Unitario.Text, 0)) = 0 Then
                msgInfo = "Valor unitário (R$) deve ser preenchido!"
                MessageBox.Show(msgInfo, "Informação requerida", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' A positive Txt_Codigo_Lcto, set by LocalizarDadosNF or by an earlier insert, turns
            ' the same SET list into an UPDATE; otherwise the MySQL INSERT ... SET form adds a new
            ' row.
            If IIf(IsNumeric(Txt_Codigo_Lcto.Text), Txt_Codigo_Lcto.Text, 0) > 0 Then
                sqlCommand = "UPDATE `custo_combustivel` SET" & vbNewLine
            Else
                sqlCommand = "INSERT INTO `custo_combustivel` SET" & vbNewLine
            End If

            ' Numbers go through SetDoubleMySql and text through SetStringMySql or
            ' SetStringMySql_Id, while usuario records who saved and CURRENT_TIMESTAMP records
            ' when. valor_total is taken from the box as shown, which Txt_Valor_Unitario_Leave
            ' keeps up to date. The two averages name columns instead of values: MySQL applies SET
            ' assignments left to right, so they divide the values just assigned in this
            ' statement. Example: 230 km over 40 litres gives 5,75.
            sqlCommand = sqlCommand & "  `data` = '" & SetDateMySql(Txt_Data.Value) & "'" & vbNewLine &
                                    ", `id_veiculo` = " & IIf((id_veiculo > 0), id_veiculo, "NULL") & vbNewLine &
                                    ", `descricao_veiculo` = " & SetStringMySql_Id(id_veiculo, Txt_Descricao_Veiculo.Text) & vbNewLine &
                                    ", `placa` = " & SetStringMySql_Id(id_veiculo, Txt_Placa.Text) & vbNewLine &
                                    ", `km` = " & SetDoubleMySql(IIf(IsNumeric(Txt_KmOdometro.Text), Txt_KmOdometro.Text, 0)) & vbNewLine &
                                    ", `km_rodado` = " & SetDoubleMySql(IIf(IsNumeric(Txt_Km_Rodado.Text), Txt_Km_Rodado.Text, 0)) & vbNewLine &
                                    ", `quantidade` = " & SetDoubleMySql(IIf(IsNumeric(Txt_Quantidade.Text), Txt_Quantidade.Text, 0)) & vbNewLine &
                                    ", `valor_unitario` = " & SetDoubleMySql(IIf(IsNumeric(Txt_Valor_Unitario.Text), Txt_Valor_Unitario.Text, 0)) & vbNewLine &
                                    ", `valor_total` = " & SetDoubleMySql(IIf(IsNumeric(Txt_Valor_Total.Text), Txt_Valor_Total.Text, 0)) & vbNewLine &
                                    ", `media_km_litro` = `km_rodado` / `quantidade`" & vbNewLine &
                                    ", `media_km_reais` = `km_rodado` / `valor_total`" & vbNewLine &
                                    ", `id_requisicao` = " & IIf((id_requisicao > 0), id_requisicao, "NULL") & vbNewLine &
                                    ", `id_fornecedor` = " & IIf((id_fornecedor > 0), id_fornecedor, "NULL") & vbNewLine &
                                    ", `descricao_fornecedor` = " & SetStringMySql_Id(id_fornecedor, Txt_Descricao_Fornecedor.Text) & vbNewLine &
                                    ", `id_usuario` = " & usuario.id & vbNewLine &
                                    ", `nome_usuario` = '" & SetStringMySql(usuario.nome) & "'" & vbNewLine &
                                    ", `data_usuario` = CURRENT_TIMESTAMP()"

            ' The WHERE clause is added only for an update; CType converts the id text, which the
            ' test above already found to be numeric.
            If IIf(IsNumeric(Txt_Codigo_Lcto.Text), Txt_Codigo_Lcto.Text, 0) > 0 Then
                sqlCommand = sqlCommand & vbNewLine & " WHERE `id` = " & CType(Txt_Codigo_Lcto.Text, Double)
            End If

            ' The follow-up steps run only when Executar reports success; on failure the form
            ' keeps the typed values.
            If classMySQL.Executar(sqlCommand) Then
                If IIf(IsNumeric(Txt_Codigo_Lcto.Text), Txt_Codigo_Lcto.Text, 0) = 0 Then
                    ' The new id is fetched only after an insert and before Add_ListView, which
                    ' keys the row by this text, unpadded as LocalizarDetalhes and LocalizarDadosNF
                    ' write it.
                    Txt_Codigo_Lcto.Text = GetLastInsertID("custo_combustivel")
                End If
                ' Saving against a requisition writes it off with the entry's date, which removes
                ' it from the open-requisition searches. Its fields are then cleared, so the next
                ' entry is not tied to it.
                If (id_requisicao > 0) Then
                    sqlCommand = "UPDATE `requisicao` SET `data_baixa` ='" & SetDateMySql(Txt_Data.Value) & "' WHERE `id` = " & id_requisicao
                    classMySQL.Executar(sqlCommand)
                    Txt_Codigo_Requisicao.Clear()
                    Txt_DataReq.Clear()
                    Txt_Motorista.Clear()
                    Txt_Requisitante.Clear()
                End If
                ' The saved odometer becomes the vehicle's current km on screen, so the next
                ' entry's km_rodado is measured from this reading.
                Txt_KmAtual.Text = Txt_KmOdometro.Text
                ' The list row is built from the edit fields, so it must come before LimparDadosNF
                ' clears them.
                Add_ListView()
                LimparDadosNF()
                Txt_Data.Focus()
            End If

        Catch ex As Exception
            With classMySQL.dbConnection
                If (.Errors.Count > 0) Then
                    MessageBox.Show("Erro: " & .Errors.Item(.Errors.Count - 1).Description, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Erro: " & ex.Message, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End With
        End Try
    End Sub
    Private Sub Add_ListView()
        Dim Lst_Item As ListViewItem
        Dim Item As ListViewItem
        ' Any row already carrying this id is removed, so saving an edited entry replaces its row
        ' instead of adding a second one.
        For Each Item In Lst_Lancto.Items
            If Item.SubItems(0).Text = Txt_Codigo_Lcto.Text Then
                Item.Remove()
            End If
        Next
        ' The new row goes at the end, with the same column order as LocalizarDetalhes but no
        ' closed-month image; Salvar's month check means a saved entry is never in a closed month.
        Lst_Item = Lst_Lancto.Items.Add(Txt_Codigo_Lcto.Text)
        With Lst_Item
            .SubItems.Add(Format(Txt_Data.Value, "dd/MM/yyyy"))
            .SubItems.Add(Txt_KmOdometro.Text)
            .SubItems.Add(Txt_Km_Rodado.Text)
            ' Quantity is copied as typed, while the unit price is reformatted to five decimals.
            .SubItems.Add(Txt_Quantidade.Text)
            .SubItems.Add(Format(CType(Txt_Valor_Unitario.Text, Double), "#,#####0.00000")) ' Valor_Unitário
            .SubItems.Add(Format(Txt_Valor_Total.Text, "Standard")) ' Valor Total
        End With
    End Sub
End Class
