' Saves and deletes a vehicle cost record in the MySQL table custo_outros by building SQL text
' from the form's fields and running it through Executar. Salvar checks the posting month against
' the closed-period setting, then the required fields, then ValidarManutencaoPeriodica. It then
' builds one statement that inserts or updates the cost. When all four periodic-maintenance inputs
' are filled, it also inserts or updates a manutencao_periodica row linked to the cost.
' Txt_Codigo_Principal is the shared state: it holds the cost id and decides insert versus update
' in both methods. After an insert it is refilled, which the maintenance step depends on. Excluir
' deletes the cost after confirmation and clears the form.
Imports System.Data.OleDb
Imports ADODB
Imports GemBox.Spreadsheet
Imports Modulos.classPrincipal
Imports Modulos.classMysql


Partial Public Class frmLancamentoCusto
	Inherits System.Windows.Forms.Form

#Region "Funções e Rotinas"

    ''' <summary>
    ''' Validation stops at the first failing check, shows one warning and focuses the related
    ''' control. Only when every check passes is the cost statement run, then the optional
    ''' maintenance statement, and then a single summary message chosen by iTipo and iErro.
    ''' </summary>
    Private Sub Salvar()
        Dim intIdCustoVeiculo As Double = 0.0R
        Dim iIdTipo As Double = 0.0R
        Dim sDescricaoTipo As String = String.Empty
        Dim intIdFornecedor As Double = 0.0R
        Dim intCfop As Integer = 0
        Dim dbKmInstalacao As Double = 0.0R
        Dim dbKmProximaInstalacao As Double = 0.0R
        ' The open period comes from the ano_mes setting as a yyyyMM integer, and the posting date
        ' is formatted the same way so the two compare as plain numbers.
        Dim intAnoMes As Integer = GetConfig("ano_mes", Nothing, "", "")
        Dim intAnoMesMovimento As Integer = Format(Dtp_Data_Lancamento.Value, "yyyyMM")
        Dim bContinua As Boolean = True
        Dim sSql As String = String.Empty
        Dim rsConsulta As New ADODB.Recordset()
        Dim dbIdManutencao As Double = 0.0R
        Dim iTipo As Integer = 0
        Dim iErro As Integer = 0

        Try
            ' For example, a setting of 202403 and a posting date in February 2024 gives 202402 <
            ' 202403, so the month counts as closed and nothing is saved.
            If intAnoMesMovimento < intAnoMes Then
                MessageBox.Show("O mês " & Format(Dtp_Data_Lancamento.Value, "MM/yyyy") & " está fechado e não pode receber novos lançamentos!", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                bContinua = False
            ElseIf Cmb_Tipo_Custo.SelectedIndex = -1 Then
                MessageBox.Show("Por favor, selecione o tipo de custo!", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Cmb_Tipo_Custo.Select()
                bContinua = False
            ElseIf Txt_Valor_Custo.Text.Trim.Length = 0 Then
                MessageBox.Show("Por favor, digite o valor do custo!", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Txt_Valor_Custo.Select()
                bContinua = False
            ElseIf Txt_Codigo_Veiculo_Principal.Text.Trim.Length = 0 Then
                MessageBox.Show("Por favor, informe o veículo!", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Txt_Codigo_Veiculo.Select()
                bContinua = False
            Else
                ' This is reached only after the field checks pass; a False result stops the save
                ' without any message from this method.
                If Not ValidarManutencaoPeriodica() Then bContinua = False
            End If

            If bContinua Then
                ' Combo items are read by position: the first three characters are the type id,
                ' and the description starts at character 7. A non-numeric prefix fails the
                ' conversion and ends up in the outer Catch.
                iIdTipo = Strings.Left(Me.Cmb_Tipo_Custo.SelectedItem, 3)
                sDescricaoTipo = Mid(Me.Cmb_Tipo_Custo.SelectedItem, 7)
                ' Each optional numeric box falls back to 0 when its text is not numeric. For ids
                ' and cfop, 0 later becomes SQL NULL through the IIf(x > 0, x, "NULL") pattern.
                intIdCustoVeiculo = IIf(IsNumeric(Txt_Codigo_Veiculo_Principal.Text), Txt_Codigo_Veiculo_Principal.Text, 0)
                intIdFornecedor = IIf(IsNumeric(Txt_Codigo_Fornecedor_Principal.Text), Txt_Codigo_Fornecedor_Principal.Text, 0)
                intCfop = IIf(IsNumeric(Txt_Cfop_Nf.Text), Txt_Cfop_Nf.Text, 0)
                dbKmInstalacao = IIf(IsNumeric(Txt_Km_Instalacao_MP.Text), Txt_Km_Instalacao_MP.Text, 0)
                dbKmProximaInstalacao = IIf(IsNumeric(Txt_Km_Proxima_Instalacao_MP.Text), Txt_Km_Proxima_Instalacao_MP.Text, 0)

                ' A code that is not a positive number means a new cost (INSERT); a positive one is
                ' an existing cost (UPDATE), the same test that adds the WHERE below.
                If CDbl(IIf(IsNumeric(Txt_Codigo_Principal.Text), Txt_Codigo_Principal.Text, 0)) <= 0 Then
                    sSql = "INSERT INTO `custo_outros` SET" & ControlChars.NewLine
                Else
                    sSql = "UPDATE `custo_outros` SET" & ControlChars.NewLine
                End If

                ' INSERT and UPDATE share the same MySQL "SET col = value" list, so each column is
                ' written once for both paths.
                sSql = sSql & "  `data` = '" & SetDateMySql(Me.Dtp_Data_Lancamento.Value, False) & "'" & ControlChars.NewLine
                sSql = sSql & ", `id_tipo_custo` = " & IIf(iIdTipo > 0, iIdTipo, "NULL") & ControlChars.NewLine
                ' Description columns pass their id to SetStringMySql_Id and are not quoted here.
                ' Free-text columns such as observacoes are quoted around SetStringMySql instead.
                sSql = sSql & ", `descricao_tipo_custo` = " & SetStringMySql_Id(iIdTipo, sDescricaoTipo, False) & ControlChars.NewLine
                sSql = sSql & ", `valor` = " & SetDoubleMySql(IIf(IsNumeric(Txt_Valor_Custo.Text), Txt_Valor_Custo.Text, 0)) & ControlChars.NewLine
                sSql = sSql & ", `id_veiculo` = " & IIf(intIdCustoVeiculo > 0, intIdCustoVeiculo, "NULL") & ControlChars.NewLine
                sSql = sSql & ", `descricao_veiculo` = " & SetStringMySql_Id(intIdCustoVeiculo, Me.Txt_Descricao_Veiculo.Text, False) & ControlChars.NewLine
                sSql = sSql & ", `observacoes` = '" & SetStringMySql(Me.Txt_Observacoes.Text, False) & "'" & ControlChars.NewLine
                sSql = sSql & ", `numero_nf` = '" & SetStringMySql(Me.Txt_Numero_Nf.Text.Trim, False) & "'"
                ' When the emission-date picker is unchecked, NULL is stored instead of the date
                ' the picker still displays.
                If Me.Dtp_Data_Emissao_Nf.Checked Then
                    sSql = sSql & ", `data_nf` = '" & SetDateMySql(Me.Dtp_Data_Emissao_Nf.Value, False) & "'" & ControlChars.NewLine
                Else
                    sSql = sSql & ", `data_nf` = NULL" & ControlChars.NewLine
                End If

                sSql = sSql & ", `cfop` = " & IIf(intCfop > 0, intCfop, "NULL") & ControlChars.NewLine
                sSql = sSql & ", `valor_nf` = " & SetDoubleMySql(IIf(IsNumeric(Txt_Valor_Total_Nf.Text), Txt_Valor_Total_Nf.Text, 0)) & ControlChars.NewLine
                sSql = sSql & ", `id_fornecedor` = " & IIf(intIdFornecedor > 0, intIdFornecedor, "NULL") & ControlChars.NewLine
                sSql = sSql & ", `descricao_fornecedor` = " & SetStringMySql_Id(intIdFornecedor, Me.Txt_Descricao_Fornecedor.Text, False) & ControlChars.NewLine
                ' The user and timestamp columns are rewritten on every save, updates included,
                ' and data_usuario takes the database server's clock.
                sSql = sSql & ", `id_usuario` = " & usuario.id & ControlChars.NewLine
                sSql = sSql & ", `nome_usuario` = '" & SetStringMySql(usuario.nome, False) & "'" & ControlChars.NewLine
                sSql = sSql & ", `data_usuario` = CURRENT_TIMESTAMP()"

                ' The WHERE clause is added only for an update, because INSERT ... SET takes none.
                If CDbl(IIf(IsNumeric(Txt_Codigo_Principal.Text), Txt_Codigo_Principal.Text, 0)) > 0 Then
                    sSql = sSql & ControlChars.NewLine & " WHERE `id` = " & CDbl(Txt_Codigo_Principal.Text)
                End If

                If Executar(sSql, True, True, 0) Then
                    ' After a successful insert, the new id is read back and copied into both code
                    ' boxes. A later Salvar then takes the UPDATE path, and the maintenance step
                    ' below links to this id.
                    If CDbl(IIf(IsNumeric(Txt_Codigo_Principal.Text), Txt_Codigo_Principal.Text, 0)) <= 0 Then
                        Txt_Codigo_Principal.Text = GetLastInsertID("custo_outros")
                        Txt_Codigo_Custo.Text = Txt_Codigo_Principal.Text
                    End If

                    ' iTipo is 0 when none of the four maintenance inputs is given (two checked
                    ' dates, two km values above zero), 1 when only some are, and 2 when all four
                    ' are. For example, both dates checked with install km 50000 and next km blank
                    ' gives 1: only the cost is saved, and the message says the maintenance was
                    ' not recorded.
                    If Dtp_Data_Instalacao_MP.Checked Or Dtp_Data_Proxima_Instalacao_MP.Checked Or dbKmInstalacao > 0 Or dbKmProximaInstalacao > 0 Then
                        iTipo = 1
                        If Dtp_Data_Instalacao_MP.Checked And Dtp_Data_Proxima_Instalacao_MP.Checked And dbKmInstalacao > 0 And dbKmProximaInstalacao > 0 Then
                            iTipo = 2
                        End If
                    Else
                        iTipo = 0
                    End If

                    ' The maintenance row is looked up by its link to the cost, and only the first
                    ' row's id is used. A found id turns the statement into an update; no row or a
                    ' null id keeps it an insert.
                    If iTipo = 2 Then
                        sSql = "Select `id` From `manutencao_periodica` Where `id_custo_outros` = " & CDbl(Txt_Codigo_Principal.Text)
                        If Consultar(sSql, rsConsulta, True, True) Then
                            With rsConsulta
                                If .State = ADODB.ObjectStateEnum.adStateOpen Then
                                    If .RecordCount > 0 Then
                                        dbIdManutencao = CDbl(IIf(IsDBNull(.Fields("id").Value), 0, .Fields("id").Value))
                                    Else
                                        dbIdManutencao = 0
                                    End If
                                    ' The recordset is closed after reading, so it is not left
                                    ' open once Salvar returns.
                                    .Close()
                                End If
                            End With
                        End If

                        If dbIdManutencao = 0 Then
                            sSql = "Insert Into `manutencao_periodica` Set" & ControlChars.NewLine
                        Else
                            sSql = "Update `manutencao_periodica` Set" & ControlChars.NewLine
                        End If

                        If Dtp_Data_Instalacao_MP.Checked Then
                            sSql = sSql & " `data_manutencao_periodica` = '" & SetDateMySql(Dtp_Data_Instalacao_MP.Value, False) & "'" & ControlChars.NewLine
                        Else
                            sSql = sSql & " `data_manutencao_periodica` = NULL" & ControlChars.NewLine
                        End If
                        If Dtp_Data_Proxima_Instalacao_MP.Checked Then
                            sSql = sSql & ", `data_proxima_manutencao_periodica` = '" & SetDateMySql(Dtp_Data_Proxima_Instalacao_MP.Value, False) & "'" & ControlChars.NewLine
                        Else
                            sSql = sSql & ", `data_proxima_manutencao_periodica` = NULL" & ControlChars.NewLine
                        End If
                        If dbKmInstalacao > 0 Then
                            sSql = sSql & ", `km_manutencao_periodica` = " & SetDoubleMySql(dbKmInstalacao) & ControlChars.NewLine
                        Else
                            sSql = sSql & ", `km_manutencao_periodica` = NULL" & ControlChars.NewLine
                        End If
                        If dbKmProximaInstalacao > 0 Then
                            sSql = sSql & ", `km_proxima_manutencao_periodica` = " & SetDoubleMySql(dbKmProximaInstalacao) & ControlChars.NewLine
                        Else
                            sSql = sSql & ", `km_proxima_manutencao_periodica` = NULL" & ControlChars.NewLine
                        End If

                        sSql = sSql & ", `observacao_manutencao_periodica` = '" & SetStringMySql(Txt_Observacao_MP.Text, False) & "'  " & ControlChars.NewLine
                        ' The registration user and time are overwritten on updates as well, not
                        ' only when the row is created.
                        sSql = sSql & ", `id_usuario_cadastro` = " & usuario.id & ControlChars.NewLine
                        sSql = sSql & ", `nome_usuario_cadastro` = '" & SetStringMySql(usuario.nome, False) & "'" & ControlChars.NewLine
                        sSql = sSql & ", `data_usuario_cadastro` = CURRENT_TIMESTAMP()" & ControlChars.NewLine
                        sSql = sSql & ", `id_tipo_custo` = " & IIf(iIdTipo > 0, iIdTipo, "NULL") & ControlChars.NewLine

                        ' The link back to the cost uses the id now in Txt_Codigo_Principal, which
                        ' an insert above has just filled.
                        If CDbl(IIf(IsNumeric(Txt_Codigo_Principal.Text), Txt_Codigo_Principal.Text, 0)) > 0 Then
                            sSql = sSql & ", `id_custo_outros` = " & CDbl(Txt_Codigo_Principal.Text) & ControlChars.NewLine
                        End If

                        ' When this box holds no positive number, the vehicle columns are left out
                        ' entirely, so an update keeps the vehicle already stored on the
                        ' maintenance row.
                        If CDbl(IIf(IsNumeric(Txt_Codigo_Veiculo.Text), Txt_Codigo_Veiculo.Text, 0)) > 0 Then
                            sSql = sSql & ", `id_veiculo` = " & CDbl(Txt_Codigo_Veiculo.Text) & ControlChars.NewLine
                            sSql = sSql & ", `descricao_veiculo` = " & SetStringMySql_Id(intIdCustoVeiculo, Me.Txt_Descricao_Veiculo.Text, False) & ControlChars.NewLine
                        End If

                        If dbIdManutencao > 0 Then
                            sSql = sSql & ControlChars.NewLine & " WHERE `id` = " & dbIdManutencao
                        End If

                        ' The inner Try keeps a maintenance failure out of the outer Catch. The
                        ' cost, already saved, is still reported as saved, with a note about the
                        ' maintenance error.
                        Try
                            If Executar(sSql, True, True, 0) Then
                                iErro = 0
                            Else
                                iErro = 1
                            End If
                        Catch ex As Exception
                            iErro = 1
                        End Try
                    End If


                    If iTipo = 0 Then
                        MessageBox.Show("Custo gravado com sucesso!", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ElseIf iTipo = 1 Then
                        MessageBox.Show("Custo gravado com sucesso!" & ControlChars.NewLine & "Manutenção Periódica não gravada, pois faltam informações!", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ElseIf iTipo = 2 Then
                        If iErro = 0 Then
                            MessageBox.Show("Custo gravado com sucesso!" & ControlChars.NewLine & "Manutenção Periódica gravada com sucesso!", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            MessageBox.Show("Custo gravado com sucesso!" & ControlChars.NewLine & "Manutenção Periódica com erro na gravação!", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Else
                        MessageBox.Show("Custo gravado com sucesso!", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Else
                    ' When the cost statement fails, the maintenance step is skipped and the code
                    ' box keeps its previous value.
                    MessageBox.Show("Ocorreu um erro ao gravar o custo!", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

                ' Focus returns to the cost code box with its text selected, whether the save
                ' succeeded or failed, but only after validation passed.
                Txt_Codigo_Custo.Select()
                Txt_Codigo_Custo.SelectAll()
            End If
        Catch ex As Exception
            ' Errors are reported using the last entry of the ADODB connection's Errors collection
            ' when it has any, and the .NET exception message otherwise. This handler also catches
            ' conversion failures such as a non-numeric type prefix.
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
    ''' No is the default button, so pressing Enter keeps the record. Deletion runs only for a
    ''' positive code, so a blank or new form just gets its focus restored. Only the custo_outros
    ''' row is deleted here; a linked manutencao_periodica row is not touched by this method.
    ''' </summary>
    Private Sub Excluir()
        Try
            If MessageBox.Show("Tem certeza de que deseja excluir o custo selecionado?", strTituloMensagem, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                If CDbl(IIf(IsNumeric(Txt_Codigo_Principal.Text), Txt_Codigo_Principal.Text, 0)) > 0 Then
                    Dim sSql As String = "DELETE FROM `custo_outros` WHERE `id` = " & CDbl(Txt_Codigo_Principal.Text)
                    If Executar(sSql, True, True, 0) Then
                        MessageBox.Show("Custo excluído com sucesso!", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ' The form is cleared only after a successful delete, so after a failure
                        ' it still shows the record.
                        LimparForm(Me)
                    Else
                        MessageBox.Show("Ocorreu um erro ao excluir o custo selecionado!", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            End If
            ' Focus is restored whether the user confirmed the delete or declined it.
            Txt_Codigo_Custo.Select()
            Txt_Codigo_Custo.SelectAll()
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

#End Region


End Class
