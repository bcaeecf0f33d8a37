' Loads one cost entry by id from MySQL through ADODB recordsets and spreads it over the form's
' entry, invoice, supplier, cost type and periodic maintenance fields, then fills the product list
' from the detail table. LocalizarCusto clears the form and runs a single joined query. It calls
' LocalizaDetalhes for the line items, then compares the entry's year-month with the configured
' "ano_mes" value to lock or unlock the fields. Both methods report exceptions in a message box,
' preferring the last ADO connection error over the .NET message. Nothing is returned: the result
' is the state of the form.
Imports ADODB
Imports Modulos

Partial Public Class frmLancamentoCusto
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Id_Custo is concatenated straight into the SQL and also shown padded to five digits, so 42
    ''' appears as "00042".
    ''' </summary>
    Public Sub LocalizarCusto(ByVal Id_Custo As Double)
        ' The configured value is converted to Integer here and later compared numerically with
        ' the entry's yyyyMM value, so both must use the same six-digit year-then-month layout.
        Dim Ano_Mes As Integer = classPrincipal.GetConfig("ano_mes", Nothing, "", "")
        Dim Lancamento As Integer = 0
        Dim strSQL As String = String.Empty
        Dim rstBusca As Recordset = New Recordset
        Try
            Call classPrincipal.LimparForm(Me)
            ' The LEFT JOINs keep the cost row even when it has no vehicle or maintenance record;
            ' in that case the maintenance columns come back null and are handled field by field
            ' below. If several maintenance rows match, only the first returned row is read.
            strSQL = "SELECT `t1`.*, IFNULL(`t2`.`indicativo`,'') `indicativo`, IFNULL(`t2`.`placa`,'') `placa`, " & vbNewLine & _
                     "`t3`.`data_manutencao_periodica`, `t3`.`km_manutencao_periodica`, `t3`.`data_proxima_manutencao_periodica`, " & vbNewLine & _
                     "`t3`.`km_proxima_manutencao_periodica`, `t3`.`observacao_manutencao_periodica` " & vbNewLine & _
                     "FROM `custo_outros` `t1` " & vbNewLine & _
                     "LEFT JOIN `veiculo` `t2` ON(`t2`.`id` = `t1`.`id_veiculo`) " & vbNewLine & _
                     "LEFT JOIN `manutencao_periodica` `t3` ON(`t1`.`id` = `t3`.`id_custo_outros`) " & vbNewLine & _
                     "WHERE `t1`.`id` = " & Id_Custo
            ' Consultar returns False on failure, which leads to the error message and a form
            ' reset in the Else branch.
            If (classMySQL.Consultar(strSQL, rstBusca, True, True)) Then
                With rstBusca
                    If .State = ObjectStateEnum.adStateOpen Then
                        If .RecordCount > 0 Then
                            Txt_Codigo_Principal.Text = Format(Id_Custo, "00000")
                            Txt_Codigo_Custo.Text = Txt_Codigo_Principal.Text
                            ' A null entry date falls back to 01/01/1900, whose yyyyMM value is
                            ' lower than any realistic closing month, so such an entry ends up
                            ' locked by the check at the end.
                            Dtp_Data_Lancamento.Value = IIf(IsDBNull(.Fields!data.Value), "01/01/1900", .Fields!data.Value)
                            ' "Standard" formats with two decimals and group separators for the
                            ' current culture.
                            Txt_Valor_Custo.Text = Format(CDbl(IIf(IsDBNull(.Fields!valor.Value), 0, .Fields!valor.Value)), "Standard")
                            Txt_Codigo_Veiculo_Principal.Text = Format(CDbl(IIf(IsDBNull(.Fields!id_veiculo.Value), 0, .Fields!id_veiculo.Value)), "00000")
                            Txt_Codigo_Veiculo.Text = Txt_Codigo_Veiculo_Principal.Text
                            Txt_Descricao_Veiculo.Text = IIf(IsDBNull(.Fields!descricao_veiculo.Value), "", .Fields!descricao_veiculo.Value)
                            Txt_Observacoes.Text = IIf(IsDBNull(.Fields!observacoes.Value), "", .Fields!observacoes.Value)

                            Txt_Indicativo.Text = IIf(IsDBNull(.Fields!indicativo.Value), "", .Fields!indicativo.Value)
                            Txt_Placa.Text = IIf(IsDBNull(.Fields!placa.Value), "", .Fields!placa.Value)

                            Txt_Numero_Nf.Text = IIf(IsDBNull(.Fields!numero_nf.Value), "", .Fields!numero_nf.Value)
                            ' A missing invoice date is represented by leaving the picker
                            ' unchecked; its Value is only set to Now because the picker cannot be
                            ' empty.
                            If (IsDBNull(.Fields!data_nf.Value)) Then
                                Dtp_Data_Emissao_Nf.Value = Now
                                Dtp_Data_Emissao_Nf.Checked = False
                            Else
                                Dtp_Data_Emissao_Nf.Value = .Fields!data_nf.Value
                                Dtp_Data_Emissao_Nf.Checked = True
                            End If
                            ' A null CFOP is displayed as 0 rather than left blank.
                            Txt_Cfop_Nf.Text = IIf(IsDBNull(.Fields!cfop.Value), 0, .Fields!cfop.Value)
                            Txt_Valor_Total_Nf.Text = Format(CDbl(IIf(IsDBNull(.Fields!valor_nf.Value), 0, .Fields!valor_nf.Value)), "Standard")

                            ' A null supplier leaves both code boxes empty instead of showing
                            ' "00000", so the null test inside the Else IIf can never pick its 0
                            ' branch.
                            If IsDBNull(.Fields!id_fornecedor.Value) Then
                                Txt_Codigo_Fornecedor_Principal.Clear()
                                Txt_Codigo_Fornecedor.Clear()
                            Else
                                Txt_Codigo_Fornecedor_Principal.Text = Format(CDbl(IIf(IsDBNull(.Fields!id_fornecedor.Value), 0, .Fields!id_fornecedor.Value)), "00000")
                                Txt_Codigo_Fornecedor.Text = Txt_Codigo_Fornecedor_Principal.Text
                            End If
                            Txt_Descricao_Fornecedor.Text = IIf(IsDBNull(.Fields!descricao_fornecedor.Value), "", .Fields!descricao_fornecedor.Value)

                            If Not IsDBNull(.Fields!id_tipo_custo.Value) Then
                                ' FindString returns the first item that starts with the padded id
                                ' and " - ", for example id 7 matches "007 - …"; with no match it
                                ' returns -1, which clears the selection.
                                Cmb_Tipo_Custo.SelectedIndex = Cmb_Tipo_Custo.FindString(Format(.Fields!id_tipo_custo.Value, "000") & " - ")
                            End If
                            ' The maintenance fields reuse the codes already loaded; ToString on a
                            ' DBNull value yields an empty string, so null columns show as blank
                            ' here.
                            Txt_Codigo_Veiculo_MP.Text = Txt_Codigo_Veiculo_Principal.Text
                            Txt_Descricao_Veiculo_MP.Text = .Fields!descricao_veiculo.Value.ToString
                            Txt_Codigo_Servico_MP.Text = .Fields!id_tipo_custo.Value.ToString
                            Txt_Descricao_Servico_MP.Text = .Fields!descricao_tipo_custo.Value.ToString
                            If (IsDBNull(.Fields!data_manutencao_periodica.Value)) Then
                                ' A custom format made only of spaces makes the picker display
                                ' nothing, standing in for an empty date together with Checked =
                                ' False.
                                Dtp_Data_Instalacao_MP.Format = DateTimePickerFormat.Custom
                                Dtp_Data_Instalacao_MP.CustomFormat = "          "
                                Dtp_Data_Instalacao_MP.Checked = False
                            Else
                                ' Format is set back to Short explicitly because an earlier load
                                ' may have left the blank custom format in place.
                                Dtp_Data_Instalacao_MP.Format = DateTimePickerFormat.Short
                                Dtp_Data_Instalacao_MP.Value = .Fields!data_manutencao_periodica.Value
                                Dtp_Data_Instalacao_MP.Checked = True
                            End If
                            Txt_Km_Instalacao_MP.Text = .Fields!km_manutencao_periodica.Value.ToString
                            If (IsDBNull(.Fields!data_proxima_manutencao_periodica.Value)) Then
                                Dtp_Data_Proxima_Instalacao_MP.Format = DateTimePickerFormat.Custom
                                Dtp_Data_Proxima_Instalacao_MP.CustomFormat = "          "
                                Dtp_Data_Proxima_Instalacao_MP.Checked = False
                            Else
                                Dtp_Data_Proxima_Instalacao_MP.Format = DateTimePickerFormat.Short
                                Dtp_Data_Proxima_Instalacao_MP.Value = .Fields!data_proxima_manutencao_periodica.Value
                                Dtp_Data_Proxima_Instalacao_MP.Checked = True
                            End If
                            Txt_Km_Proxima_Instalacao_MP.Text = .Fields!km_proxima_manutencao_periodica.Value.ToString
                            ' A null observation already becomes an empty string through ToString;
                            ' the comparison with "NULL" only catches a stored literal text.
                            Txt_Observacao_MP.Text = IIf(.Fields!observacao_manutencao_periodica.Value.ToString = "NULL", "", .Fields!observacao_manutencao_periodica.Value.ToString)

                            ' FAZ A LOCALIZAÇÃO DOS DETALHES
                            Call LocalizaDetalhes(Id_Custo)

                            ' The yyyyMM text converts implicitly to an Integer, so comparing
                            ' integers orders months chronologically because the four year digits
                            ' dominate. The message rebuilds "MM/yyyy" from Right 2 and Left 4 of
                            ' that number.
                            Lancamento = Format(Dtp_Data_Lancamento.Value, "yyyyMM")
                            If (Lancamento < Ano_Mes) Then
                                MessageBox.Show("Este custo não pode sofrer alterações, pois o mês " & Strings.Right(Lancamento, 2) & "/" & Strings.Left(Lancamento, 4) & " está fechado!", classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                ' Locking happens after the fields and details are filled, so a
                                ' closed entry is still displayed in full but cannot be edited.
                                Call BloquearCampos(True)
                            Else
                                Call BloquearCampos(False)
                            End If
                        Else
                            MessageBox.Show("Custo não cadastrado!", classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Call classPrincipal.LimparForm(Me)
                        End If
                        ' The recordset is only closed when it was opened; the Finally block just
                        ' drops the reference.
                        .Close()
                    End If
                End With
            Else
                MessageBox.Show("Ocorreu um erro ao pesquisar o custo!", classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Call classPrincipal.LimparForm(Me)
            End If
        Catch ex As Exception
            ' ADO keeps provider errors on the shared connection, so the most recent one is shown
            ' when present because it is usually more specific than the exception text.
            With classMySQL.dbConnection
                If .Errors.Count > 0 Then
                    MessageBox.Show("Erro: " & .Errors(.Errors.Count - 1).Description, classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Erro: " & ex.Message, classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End With
        Finally
            rstBusca = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' LocalizaDetalhes only appends rows to Lst_Produtos and never clears the list, so it relies
    ''' on the form having been cleared beforehand, as LocalizarCusto does.
    ''' </summary>
    Private Sub LocalizaDetalhes(ByVal Id As Double)
        Dim Produto As Double = 0
        Dim Descricao_produto As String = String.Empty
        Dim Unidade_Produto As String = String.Empty
        Dim Quantidade As Double = 0
        Dim Valor_Unitario As Double = 0
        Dim Valor_Total As Double = 0
        Dim strSQL As String = String.Empty
        Dim rstDetalhe As Recordset = New Recordset
        Try
            ' Every detail row linked to the cost id is returned; zero rows simply leave the list
            ' as it was.
            strSQL = "SELECT * FROM `custo_outros_det` WHERE `id_custo` = " & Id
            If (classMySQL.Consultar(strSQL, rstDetalhe, True, True)) Then
                With rstDetalhe
                    If .State = ObjectStateEnum.adStateOpen Then
                        If .RecordCount > 0 Then
                            Do While (Not (.EOF))
                                ' Null numeric columns become 0 and null text columns become empty
                                ' strings, so each row always gets all six columns.
                                Produto = IIf(IsDBNull(.Fields!id_produto.Value), 0, .Fields!id_produto.Value)
                                Descricao_produto = IIf(IsDBNull(.Fields!descricao_produto.Value), "", .Fields!descricao_produto.Value)
                                Unidade_Produto = IIf(IsDBNull(.Fields!unidade_produto.Value), "", .Fields!unidade_produto.Value)
                                Quantidade = IIf(IsDBNull(.Fields!quantidade_produto.Value), 0, .Fields!quantidade_produto.Value)
                                Valor_Unitario = IIf(IsDBNull(.Fields!valor_unitario_produto.Value), 0, .Fields!valor_unitario_produto.Value)
                                Valor_Total = IIf(IsDBNull(.Fields!valor_total_produto.Value), 0, .Fields!valor_total_produto.Value)

                                With Me.Lst_Produtos.Items
                                    ' The first column is the product code padded to five digits.
                                    ' Each SubItems.Add then targets the item just added, in the
                                    ' order description, unit, quantity, unit value, total. The
                                    ' total is the stored column, not quantity times unit value.
                                    .Add(Format(Produto, "00000"))
                                    .Item(Me.Lst_Produtos.Items.Count - 1).SubItems.Add(Descricao_produto)
                                    .Item(Me.Lst_Produtos.Items.Count - 1).SubItems.Add(Unidade_Produto)
                                    .Item(Me.Lst_Produtos.Items.Count - 1).SubItems.Add(Format(Quantidade, "Standard"))
                                    .Item(Me.Lst_Produtos.Items.Count - 1).SubItems.Add(Format(Valor_Unitario, "Standard"))
                                    .Item(Me.Lst_Produtos.Items.Count - 1).SubItems.Add(Format(Valor_Total, "Standard"))
                                End With
                                ' Without MoveNext the EOF test never changes and the loop would
                                ' not end.
                                .MoveNext()
                            Loop
                        End If
                        .Close()
                    End If
                End With
            End If
        Catch ex As Exception
            ' A False result from Consultar falls through without any message; only exceptions are
            ' reported here, using the same ADO-first rule as in LocalizarCusto.
            With classMySQL.dbConnection
                If .Errors.Count > 0 Then
                    MessageBox.Show("Erro: " & .Errors(.Errors.Count - 1).Description, classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Erro: " & ex.Message, classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End With
        Finally
            rstDetalhe = Nothing
        End Try
    End Sub

End Class
