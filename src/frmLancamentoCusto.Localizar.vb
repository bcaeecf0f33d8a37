' Handles the lookup and validation work of the cost entry form. ValidarManutencaoPeriodica checks
' the preventive maintenance date pair and km pair, and the two ValueChanged handlers restore the
' date pickers after it blanks them. CarregaComboTipoCusto fills the cost type combo, and the
' combo's change handler splits the selected item into service code and description. Lost-focus
' handlers pass typed codes to LocalizarProduto and LocalizarFornecedor, and
' LocalizarVeiculoIndicativo turns an indicativo into an id for LocalizarVeiculo. Each lookup
' queries MySQL through Modulos.classMySQL.Consultar, then fills text boxes on a hit or clears
' them on a miss.
Imports System
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Math
Imports GemBox.Spreadsheet

Partial Public Class frmLancamentoCusto
    Inherits System.Windows.Forms.Form

    'Validação da manutenção preventiva
    Private Function ValidarManutencaoPeriodica() As Boolean
        ' The result is True unless a checked date pair or a nonzero km pair is out of order. Each
        ' failure shows a warning before returning False, and an exception also gives False.
        Dim dtmDataInstalacao As DateTime = Nothing
        Dim dtmDataProxima As DateTime = Nothing
        Dim dblKmInstalacao As Double = 0
        Dim dblKmProxima As Double = 0
        Dim blnValido As Boolean = True

        Try
            'Carrega datas
            dtmDataInstalacao = Me.Dtp_Data_Instalacao_MP.Value
            ' Both values are read even when the pickers are unchecked. The Checked test below
            ' decides whether they are compared at all.
            dtmDataProxima = Me.Dtp_Data_Proxima_Instalacao_MP.Value

            'Valida datas
            If Me.Dtp_Data_Instalacao_MP.Checked = True Or Me.Dtp_Data_Proxima_Instalacao_MP.Checked = True Then
                ' If either picker is checked, both dates are compared, and the next date must be
                ' strictly later. Equal dates fail because >= treats them as not greater.
                If dtmDataInstalacao >= dtmDataProxima Then
                    MessageBox.Show("Data da próxima instalação/ troca deve ser maior que a data da instação/ troca!", Modulos.classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    blnValido = False
                End If
            Else
                ' With neither date checked, both pickers are blanked. A custom format made only
                ' of spaces shows no date, and Checked is forced False. The ValueChanged handlers
                ' below bring back the Short format once a date is picked.
                Me.Dtp_Data_Instalacao_MP.Format = DateTimePickerFormat.Custom
                Me.Dtp_Data_Instalacao_MP.CustomFormat = "          "
                Me.Dtp_Data_Instalacao_MP.Checked = False

                Me.Dtp_Data_Proxima_Instalacao_MP.Format = DateTimePickerFormat.Custom
                Me.Dtp_Data_Proxima_Instalacao_MP.CustomFormat = "          "
                Me.Dtp_Data_Proxima_Instalacao_MP.Checked = False
            End If

            'Valida kms
            If blnValido = True Then
                'Carrega Kms
                With Me.Txt_Km_Instalacao_MP
                    ' Non-numeric or empty text counts as 0. A km of 0 is left out of the check
                    ' unless the other km is positive.
                    If CDbl(IIf(IsNumeric(.Text) = True, .Text, 0)) = 0 Then
                        dblKmInstalacao = 0
                    Else
                        ' IIf returns Object, and assigning it to the Double converts the text.
                        dblKmInstalacao = IIf(IsNumeric(.Text) = True, .Text, 0)
                    End If
                End With

                With Me.Txt_Km_Proxima_Instalacao_MP
                    If CDbl(IIf(IsNumeric(.Text) = True, .Text, 0)) = 0 Then
                        dblKmProxima = 0
                    Else
                        dblKmProxima = IIf(IsNumeric(.Text) = True, .Text, 0)
                    End If
                End With

                'Valida os dados
                If dblKmInstalacao > 0 Or dblKmProxima > 0 Then
                    ' Once either km is positive, both are compared. An install km of 5000 with a
                    ' next km of 0 fails since 5000 >= 0, while 0 with 10000 passes.
                    If dblKmInstalacao >= dblKmProxima Then
                        MessageBox.Show("KM da próxima instalação/ troca deve ser maior que o KM da instação/ troca!", Modulos.classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        blnValido = False
                    End If
                End If
            End If

            ' Assigning to the function name sets the return value.
            ValidarManutencaoPeriodica = blnValido
        Catch ex As Exception
            ' Any conversion or control error is reported as a data error, and the entry is
            ' treated as invalid.
            MessageBox.Show("Ocorreu um erro de dados na validação periódica!" & vbCrLf & "Reveja seus dados", Modulos.classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ValidarManutencaoPeriodica = False
        End Try
    End Function

    ''' <summary>
    ''' Any change of value switches the picker back to the Short format, undoing the blank custom
    ''' format set by ValidarManutencaoPeriodica.
    ''' </summary>
    Private Sub Dtp_Data_Instalacao_MP_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Dtp_Data_Instalacao_MP.ValueChanged
        Try
            Me.Dtp_Data_Instalacao_MP.Format = DateTimePickerFormat.Short
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same restore as the installation picker, for the next-installation date.
    ''' </summary>
    Private Sub Dtp_Data_Proxima_Instalacao_MP_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Dtp_Data_Proxima_Instalacao_MP.ValueChanged
        Try
            Me.Dtp_Data_Proxima_Instalacao_MP.Format = DateTimePickerFormat.Short
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Cmb_Tipo_Custo_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_Tipo_Custo.SelectedValueChanged
        Try
            If Me.Cmb_Tipo_Custo.Text <> "" Then
                ' The first three characters are the zero-padded id written by
                ' CarregaComboTipoCusto. For id 7 the item starts with 007, so the code box gets
                ' 007.
                Me.Txt_Codigo_Servico_MP.Text = Microsoft.VisualBasic.Left(Me.Cmb_Tipo_Custo.SelectedItem, 3)
                ' Position 7 skips the code and the " - " separator. Changing the item
                ' format in CarregaComboTipoCusto means changing this offset too.
                Me.Txt_Descricao_Servico_MP.Text = Microsoft.VisualBasic.Mid(Me.Cmb_Tipo_Custo.SelectedItem, 7)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Txt_Codigo_Produto_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Codigo_Produto.LostFocus
        ' An empty code skips the lookup, so leaving the box blank keeps whatever product data is
        ' on screen. Non-numeric text is looked up as 0.
        If Me.Txt_Codigo_Produto.Text <> "" Then
            ' IIf yields the text or 0, converted to the Double parameter. LocalizarProduto
            ' rewrites this box with a five-digit code on a hit and clears it on a miss.
            LocalizarProduto(IIf(IsNumeric(Me.Txt_Codigo_Produto.Text), Me.Txt_Codigo_Produto.Text, 0))
        End If
    End Sub

    'Pesquisar o fornecedor
    Private Sub Txt_Codigo_Fornecedor_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Codigo_Fornecedor.LostFocus
        ' An empty code skips the lookup. The text is passed on as a Double id, non-numeric text
        ' as 0.
        If Me.Txt_Codigo_Fornecedor.Text <> "" Then
            ' On a hit LocalizarFornecedor rewrites this box padded to five digits, so 42 becomes
            ' 00042; on a miss it clears the box.
            LocalizarFornecedor(IIf(IsNumeric(Me.Txt_Codigo_Fornecedor.Text), Me.Txt_Codigo_Fornecedor.Text, 0))
        End If
    End Sub

    'Carregas as combos
    Private Sub CarregaComboTipoCusto()
        Dim strSQL As String
        Dim rsTipo_Custo As New ADODB.Recordset

        'Carrega a combo
        Me.Cmb_Tipo_Custo.Items.Clear()
        strSQL = "SELECT `id`, `descricao` "
        strSQL += "FROM `tipo_custo` "
        ' Ordering by id lists cost types by ascending code, so index 0 below is the lowest id.
        strSQL += "ORDER BY `id` "

        ' When Consultar returns False, no items are added and the combo stays empty.
        If Modulos.classMySQL.Consultar(strSQL, rsTipo_Custo, True, True) Then
            While rsTipo_Custo.EOF = False
                ' Each item is the id padded to three digits, then " - ", then the description, so
                ' id 12 gives "012 - " followed by the text. The split in
                ' Cmb_Tipo_Custo_SelectedValueChanged takes exactly three characters for the code.
                Me.Cmb_Tipo_Custo.Items.Add(Format(rsTipo_Custo.Fields("id").Value, "000") & " - " & rsTipo_Custo.Fields("descricao").Value.ToString)

                ' Without MoveNext the EOF test would never change and the loop would not end.
                rsTipo_Custo.MoveNext()
            End While
        End If
        ' Setting the index raises SelectedValueChanged, which copies the first cost type into the
        ' service code and description boxes. With no cost types the combo stays empty.
        If Me.Cmb_Tipo_Custo.Items.Count > 0 Then Me.Cmb_Tipo_Custo.SelectedIndex = 0
    End Sub

    'Pesquisa o indicativo
    Public Sub LocalizarVeiculoIndicativo(ByVal indicativo As String)
        Dim dblIdVeiculo As Double = 0

        ' Only active vehicles match, and the indicativo goes through SetStringMySql before being
        ' quoted into the WHERE clause. A result of 0 or less is handled as not found below.
        Try
            'Carrega o código do veículo na variável
            dblIdVeiculo = Modulos.classPrincipal.GetValorCampoTabela("`id`", "`veiculo`", "`ativo` = 1 AND `indicativo`= '" & Modulos.classPrincipal.SetStringMySql(indicativo, False) & "'", 0, True, "")

            'Valida o id do veículo
            If dblIdVeiculo > 0 Then
                ' LocalizarVeiculo runs the query again by id and fills the vehicle boxes.
                LocalizarVeiculo(dblIdVeiculo)
            Else
                MessageBox.Show("Veículo não cadastrado ou desativado!", Modulos.classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            ' The message prefers the last entry in the ADO connection's Errors collection and
            ' falls back to the exception text when that collection is empty. The other lookups
            ' report errors the same way.
            With Modulos.classMySQL.dbConnection
                If .Errors.Count > 0 Then
                    MessageBox.Show("Erro: " & .Errors(.Errors.Count - 1).Description, Modulos.classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Else
                    MessageBox.Show("Erro: " & ex.Message, Modulos.classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Hand)
                End If
            End With
        End Try
    End Sub

    'Pesquisa o veículo
    Public Sub LocalizarVeiculo(ByVal id As Double)
        Dim strSQL As String = String.Empty
        Dim rst As New ADODB.Recordset

        Try
            ' These three boxes are cleared first, so they stay empty if the query fails or
            ' throws. The code boxes keep their old text in those cases.
            Me.Txt_Descricao_Veiculo.Clear()
            Me.Txt_Placa.Clear()
            Me.Txt_Indicativo.Clear()

            ' The ativo filter means a deactivated id falls into the not-found branch, just as an
            ' unknown one does.
            strSQL = "SELECT `id`, `indicativo`, `placa`, `descricao`, `km`, `munck` FROM `veiculo` WHERE `ativo` = 1 AND `id` = " & id

            If Modulos.classMySQL.Consultar(strSQL, rst, True, True) Then
                With rst
                    ' Rows are read only from an open recordset. Otherwise nothing is filled and
                    ' no message appears.
                    If .State = ADODB.ObjectStateEnum.adStateOpen Then
                        If .RecordCount > 0 Then
                            ' The id is shown padded to five digits in all three code boxes, so 37
                            ' becomes 00037, and a null id shows 00000.
                            Me.Txt_Codigo_Veiculo.Text = CDbl(IIf(IsDBNull(.Fields("id").Value) = True, 0, .Fields("id").Value)).ToString.PadLeft(5, "0")
                            Me.Txt_Codigo_Veiculo_Principal.Text = CDbl(IIf(IsDBNull(.Fields("id").Value) = True, 0, .Fields("id").Value)).ToString.PadLeft(5, "0")
                            Me.Txt_Codigo_Veiculo_MP.Text = CDbl(IIf(IsDBNull(.Fields("id").Value) = True, 0, .Fields("id").Value)).ToString.PadLeft(5, "0")
                            Me.Txt_Indicativo.Text = IIf(IsDBNull(.Fields("indicativo").Value) = True, "", .Fields("indicativo").Value)
                            Me.Txt_Descricao_Veiculo.Text = IIf(IsDBNull(.Fields("descricao").Value) = True, "", .Fields("descricao").Value)
                            Me.Txt_Descricao_Veiculo_MP.Text = IIf(IsDBNull(.Fields("descricao").Value) = True, "", .Fields("descricao").Value)
                            Me.Txt_Placa.Text = IIf(IsDBNull(.Fields("placa").Value) = True, "", .Fields("placa").Value)
                        Else
                            MessageBox.Show("Veículo não cadastrado ou desativado!", Modulos.classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            ' On a miss the two main code boxes, description and indicativo are
                            ' cleared. The plate was already cleared at the start.
                            Me.Txt_Codigo_Veiculo_Principal.Clear()
                            Me.Txt_Codigo_Veiculo.Clear()
                            Me.Txt_Descricao_Veiculo.Clear()
                            Me.Txt_Indicativo.Clear()
                        End If

                        ' The recordset is closed only on the open path; the Finally block just
                        ' drops the reference.
                        .Close()
                    End If
                End With
            End If

        Catch ex As Exception
            With Modulos.classMySQL.dbConnection
                If .Errors.Count > 0 Then
                    MessageBox.Show("Erro: " & .Errors(.Errors.Count - 1).Description, Modulos.classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Else
                    MessageBox.Show("Erro: " & ex.Message, Modulos.classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Hand)
                End If
            End With
        Finally
            rst = Nothing
        End Try
    End Sub

    'Localizar fornecedor
    Public Sub LocalizarFornecedor(ByVal id As Double)
        ' The configured value is the name placed before the fornecedor table in the query. An
        ' empty value stops the lookup before any query is built.
        Dim radical As String = Modulos.classPrincipal.GetConfig("bd.integracao.almox", Nothing, "", "")

        If radical.Length < 1 Then
            MessageBox.Show("A propriedade bd.integracao.almox não foi configurada." & vbNewLine & _
                            "Adicione-a nas configurações para pesquisar fornecedores do almox.NET", "Parâmetro não encontrado", _
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim strSQL As String = String.Empty
        Dim rst As New ADODB.Recordset
        Try
            ' Only active suppliers match, so a deactivated id is treated like an unknown one.
            strSQL = "SELECT `nome` FROM " & radical & ".`fornecedor` WHERE `ativo` = 1 AND `id` = " & id

            If Modulos.classMySQL.Consultar(strSQL, rst, True, True) Then
                With rst
                    If .State = ADODB.ObjectStateEnum.adStateOpen Then
                        If .RecordCount > 0 Then
                            ' The box text is rebuilt from the numeric id, so 42 becomes 00042. It
                            ' is copied into the second code box so both show the same value.
                            Me.Txt_Codigo_Fornecedor_Principal.Text = Format(id, "00000")
                            Me.Txt_Codigo_Fornecedor.Text = Me.Txt_Codigo_Fornecedor_Principal.Text
                            Me.Txt_Descricao_Fornecedor.Text = IIf(IsDBNull(.Fields("nome").Value) = True, "", .Fields("nome").Value)
                        Else
                            ' On a miss both supplier code boxes and the name are cleared, so no
                            ' stale supplier stays on screen.
                            MessageBox.Show("O fornecedor não cadastrado ou desativado!", Modulos.classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Me.Txt_Codigo_Fornecedor_Principal.Clear()
                            Me.Txt_Codigo_Fornecedor.Clear()
                            Me.Txt_Descricao_Fornecedor.Clear()
                        End If

                        .Close()
                    End If
                End With
            End If
        Catch ex As Exception
            With Modulos.classMySQL.dbConnection
                If .Errors.Count > 0 Then
                    MessageBox.Show("Erro: " & .Errors(.Errors.Count - 1).Description, Modulos.classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Else
                    MessageBox.Show("Erro: " & ex.Message, Modulos.classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Hand)
                End If
            End With
        Finally
            rst = Nothing
        End Try
    End Sub

    'Pesquisa e carrega um produto
    Public Sub LocalizarProduto(ByVal Id_Produto As Double)
        Dim strSQL As String = String.Empty
        Dim rst As New ADODB.Recordset
        Try
            ' Unlike the vehicle and supplier queries, this one has no ativo filter, so any stored
            ' product is found.
            strSQL = "SELECT `descricao`, `unidade` FROM `produto` WHERE `id` = " & Id_Produto

            If Modulos.classMySQL.Consultar(strSQL, rst, True, True) Then
                With rst
                    If .State = ADODB.ObjectStateEnum.adStateOpen Then
                        If .RecordCount > 0 Then
                            ' The code is rewritten padded to five digits. Focus then moves to the
                            ' quantity box with its text selected, ready to be typed over.
                            Me.Txt_Codigo_Produto.Text = Format(Id_Produto, "00000")
                            Me.Txt_Descricao_Produto.Text = IIf(IsDBNull(.Fields("descricao").Value) = True, "", .Fields("descricao").Value)
                            Me.Txt_Unidade_Produto.Text = IIf(IsDBNull(.Fields("unidade").Value) = True, "", .Fields("unidade").Value)
                            Me.Txt_Quantidade_Produto.Select()
                            Me.Txt_Quantidade_Produto.SelectAll()
                        Else
                            ' On a miss all product boxes, including quantity and total, are
                            ' cleared, and focus returns to the code box for a new entry.
                            MessageBox.Show("O produto informado não está cadastrado!", Modulos.classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)

                            Me.Txt_Codigo_Produto.Clear()
                            Me.Txt_Descricao_Produto.Clear()
                            Me.Txt_Unidade_Produto.Clear()
                            Me.Txt_Quantidade_Produto.Clear()
                            Me.Txt_Valor_Total_Produto.Clear()
                            Me.Txt_Codigo_Produto.Select()
                        End If

                        .Close()
                    End If
                End With
            Else
                ' A False from Consultar is reported as an error rather than a miss. It clears the
                ' same boxes and returns focus to the code box.
                MessageBox.Show("Ocorreu um erro ao pesquisar o produto!", Modulos.classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Txt_Codigo_Produto.Clear()
                Me.Txt_Descricao_Produto.Clear()
                Me.Txt_Unidade_Produto.Clear()
                Me.Txt_Quantidade_Produto.Clear()
                Me.Txt_Valor_Total_Produto.Clear()
                Me.Txt_Codigo_Produto.Select()
            End If
        Catch ex As Exception
            With Modulos.classMySQL.dbConnection
                If .Errors.Count > 0 Then
                    MessageBox.Show("Erro: " & .Errors(.Errors.Count - 1).Description, Modulos.classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Else
                    MessageBox.Show("Erro: " & ex.Message, Modulos.classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Hand)
                End If
            End With
        Finally
            rst = Nothing
        End Try
    End Sub

End Class
