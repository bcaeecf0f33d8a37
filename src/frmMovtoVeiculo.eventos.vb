' Drives a vehicle-movement form: key, leave and list-selection events fill the collaborator,
' service-order and work-order fields, and the lookup routines query MySQL through ADODB
' recordsets to load vehicle, collaborator and order data into those text boxes. Vehicles are
' found by indicativo and then loaded by id, which also pulls the last arrival km and switches the
' munck controls on or off. Orders are read from the Vida database named in istr_Bd_Vida and
' rejected when their ACOC is blocked or their model differs from the header's. The field
' istr_tipo is set by the order-code leave handlers and consumed and reset by LocalizarOrdem, so
' it only affects the next lookup.
Imports ADODB
Imports Modulos.classPrincipal
Imports Modulos.classMySQL

Partial Public Class frmMovtoVeiculo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' F3 opens the collaborator search, and Enter with text runs a direct lookup by code.
    ''' </summary>
    Private Sub Txt_Codigo_Colaborador_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Codigo_Colaborador.KeyDown
        With sender
            If e.KeyCode = Keys.F3 Then
                Btn_Localiza_Colaborador.PerformClick()
            ElseIf e.KeyCode = Keys.Enter And .Text.Length > 0 Then
                ' IIf passes 0 when the text is not numeric, for example "12a", so
                ' LocalizarColaborador runs with id 0 instead of failing on the conversion to
                ' Double.
                Me.LocalizarColaborador(IIf(IsNumeric(.Text), .Text, 0))
            End If
        End With
    End Sub

    ''' <summary>
    ''' F3 on the protocol box opens the service-order search through the same button as Enter.
    ''' </summary>
    Private Sub Txt_Protocolo_OS_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Protocolo_OS.KeyDown
        With sender
            If e.KeyCode = Keys.F3 Then
                Btn_Localiza_OS.PerformClick()
            ElseIf e.KeyCode = Keys.Enter And .Text.Length > 0 Then
                Txt_Protocolo_OS.Clear()
                Btn_Localiza_OS.PerformClick()
            End If
        End With
    End Sub

    Private Sub Txt_Codigo_Ordem_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Codigo_Ordem.Leave
        If Txt_Codigo_Ordem.Text.Length > 0 Then
            ' When ODD is ticked on an ODI order that already has order and sub-order, the "S"
            ' flag tells LocalizarOrdem to keep Chk_ODD checked and visible instead of resetting
            ' it; LocalizarOrdem clears the flag afterwards.
            If Chk_ODD.Checked And Txt_Ordem.Text.Length > 0 And Txt_Sub_Ordem.Text.Length > 0 And Txt_Tipo_Ordem.Text = "ODI" Then
                istr_tipo = "S"
            End If
            Me.LocalizarOrdem(IIf(IsNumeric(Txt_Codigo_Ordem.Text), Txt_Codigo_Ordem.Text, 0))
        End If
    End Sub

    Private Sub Txt_Codigo_Ordem_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Codigo_Ordem.MouseLeave
        If Txt_Codigo_Ordem.Text.Length > 0 Then
            ' Same rule as the Leave handler, so the ODD state survives a lookup started by the
            ' pointer leaving the box.
            If Chk_ODD.Checked And Txt_Ordem.Text.Length > 0 And Txt_Sub_Ordem.Text.Length > 0 And Txt_Tipo_Ordem.Text = "ODI" Then
                istr_tipo = "S"
            End If
            Me.LocalizarOrdem(IIf(IsNumeric(Txt_Codigo_Ordem.Text), Txt_Codigo_Ordem.Text, 0))
        End If
    End Sub

    ''' <summary>
    ''' Column 0 of the selected row holds the collaborator code and column 1 the name; both code
    ''' boxes get the raw text, without the five-digit padding that LocalizarColaborador applies.
    ''' </summary>
    Private Sub Lst_Colaboradores_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lst_Colaboradores.SelectedIndexChanged
        With Lst_Colaboradores.SelectedItems
            If .Count = 1 Then
                Txt_Codigo_Principal_Colaborador.Text = .Item(0).SubItems(0).Text
                Txt_Codigo_Colaborador.Text = Txt_Codigo_Principal_Colaborador.Text
                Txt_Nome_Colaborador.Text = .Item(0).SubItems(1).Text
            Else
                Txt_Codigo_Principal_Colaborador.Clear()
                Txt_Codigo_Colaborador.Clear()
                Txt_Nome_Colaborador.Clear()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Row columns map as 0 movement code, 1 protocol, 2 description and 3 service-order id.
    ''' </summary>
    Private Sub Lst_OS_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lst_OS.SelectedIndexChanged
        With Lst_OS.SelectedItems
            If .Count = 1 Then
                Txt_Protocolo_OS.Text = .Item(0).SubItems(1).Text
                Txt_Id_Os.Text = .Item(0).SubItems(3).Text
                Txt_Codigo_Movto_OS.Text = .Item(0).SubItems(0).Text
                Txt_Descricao_OS.Text = .Item(0).SubItems(2).Text
            Else
                Txt_Protocolo_OS.Clear()
                Txt_Id_Os.Clear()
                Txt_Codigo_Movto_OS.Clear()
                Txt_Descricao_OS.Clear()
            End If
        End With
    End Sub

    ''' <summary>
    ''' A click with exactly one row selected reloads that order through LocalizarOrdem, whose
    ''' column 0 holds the order id; otherwise the clear button empties the order fields.
    ''' </summary>
    Private Sub Lst_Ordem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lst_Ordem.Click
        With Lst_Ordem.SelectedItems
            If .Count = 1 Then
                LocalizarOrdem(IIf(IsNumeric(.Item(0).SubItems(0).Text), .Item(0).SubItems(0).Text, 0))
            Else
                Btn_Limpa_Ordem_Sub_Ordem.PerformClick()
            End If
        End With
    End Sub

    ''' <summary>
    ''' The selection change runs the same lookup, so the order fields follow the list whether
    ''' selection changes by mouse or keyboard.
    ''' </summary>
    Private Sub Lst_Ordem_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lst_Ordem.SelectedIndexChanged
        With Lst_Ordem.SelectedItems
            If .Count = 1 Then
                LocalizarOrdem(IIf(IsNumeric(.Item(0).SubItems(0).Text), .Item(0).SubItems(0).Text, 0))
            Else
                Btn_Limpa_Ordem_Sub_Ordem.PerformClick()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Each selection appends the value at index 1 of the chosen item plus a line break to
    ''' Txt_Descricao, so picking three items builds three lines of text.
    ''' </summary>
    Private Sub Cmb_HP_Descricao_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_HP_Descricao.SelectedIndexChanged
        Try
            If Cmb_HP_Descricao.Text <> "" Then
                Txt_Descricao.Text = Txt_Descricao.Text + GetValorComboBoxDDS(Cmb_HP_Descricao, 1).ToString + Environment.NewLine
            End If
        Catch ex As Exception

        End Try
    End Sub

#Region "Funções/Procedimentos"
    ''' <summary>
    ''' True disables saving, the inutilizar action and every child of both group boxes, and False
    ''' enables them. Txt_Codigo in Gbx_Lancto is skipped, so its Enabled state is left as it was.
    ''' </summary>
    Private Sub BloquearCampos(ByVal pBloquear As Boolean)
        Tsp_Barra_Opcao_Tsb_Salvar.Enabled = Not pBloquear
        Tsp_Barra_Opcao_Tsb_Inutilizar.Enabled = Not pBloquear

        For Each trvCampos As Control In Gbx_Lancto.Controls
            If trvCampos.Name <> "Txt_Codigo" Then
                trvCampos.Enabled = Not pBloquear
            End If
        Next

        For Each trvCampos As Control In Gbx_Colaborador.Controls
            trvCampos.Enabled = Not pBloquear
        Next
    End Sub

    ''' <summary>
    ''' Unlike BloquearCampos, this toggles the two group boxes as a whole and also the print
    ''' button, and True means enabled.
    ''' </summary>
    Private Sub DestravarCampos(ByVal destravar As Boolean)
        Tsp_Barra_Opcao_Tsb_Inutilizar.Enabled = destravar
        Tsp_Barra_Opcao_Tsb_Salvar.Enabled = destravar
        Tsp_Barra_Opcao_Tsb_Imprimir.Enabled = destravar
        Gbx_Colaborador.Enabled = destravar
        Gbx_Lancto.Enabled = destravar
    End Sub

    ''' <summary>
    ''' Fills Cmb_HP_Descricao from hp_trabalho_executado, using codigo and descricao and ordering
    ''' by codigo ascending.
    ''' </summary>
    Private Sub CarregarComboHP()
        ' carregar combo de descricao hp trabalho executado
        Call CarregaTabelaComboBox(Me.Cmb_HP_Descricao, "`hp_trabalho_executado`", "`codigo`", "`descricao`",
                                   "", "`codigo`", "ASC", Nothing, True)
    End Sub

    ''' <summary>
    ''' Rebuilds the exit-reason combo from motivo_saida, taking only rows whose ativo column is
    ''' true in MySQL.
    ''' </summary>
    Private Sub CarregarComboMotivo()

        'declaracao de variaveis
        Dim pSQL As String = ""
        Dim rstCombo As New Recordset

        ' Clearing first keeps repeated loads from duplicating entries.
        Cmb_Motivo_Saida.Items.Clear()

        'atribui sql
        pSQL = "SELECT `id`, `descricao` "
        pSQL = pSQL + "FROM `motivo_saida` "
        pSQL = pSQL + "WHERE `ativo` "

        'consulta
        If Consultar(pSQL, rstCombo, True, True) = True Then
            'enquanto nao for final da consulta
            While Not rstCombo.EOF
                'adiciona no combo
                Cmb_Motivo_Saida.Items.Add(Format(rstCombo.Fields("id").Value, "000") + " - " + rstCombo.Fields("descricao").Value.ToString)
                'proximo registro
                rstCombo.MoveNext()
            End While
            ' Each entry is the id padded to three digits, so id 7 with description "X" becomes
            ' "007 - X".
            rstCombo.Close()
        End If
    End Sub

    ''' <summary>
    ''' Resolves an indicativo to an active vehicle id and then loads it by id. The indicativo goes
    ''' through SetStringMySql before it is embedded in the SQL condition.
    ''' </summary>
    Public Sub LocalizarVeiculo(ByVal indicativo As String)

        Dim id As Double = 0
        Try
            id = GetValorCampoTabela("`id`", "`veiculo`", "`ativo` = 1 AND `indicativo`= '" + SetStringMySql(indicativo, False) + "'", 0, True, "")
            ' Any id above 0 is treated as found; otherwise the user gets the "not registered or
            ' deactivated" message and no fields change.
            If id > 0 Then
                Call LocalizarVeiculoID(id)
            Else
                Call MessageBox.Show("Veículo não cadastrado ou desativado!", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            ' The last ADO error on the connection is shown when one exists, because it carries
            ' the provider's description; otherwise the .NET exception message is shown.
            With dbConnection
                If .Errors.Count > 0 Then
                    Call MessageBox.Show("Erro: " + .Errors(.Errors.Count - 1).Description, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    Call MessageBox.Show("Erro: " + ex.Message, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End With
        End Try
    End Sub

    ''' <summary>
    ''' Loads one active vehicle by id into the form, then fetches its last arrival km and enables
    ''' the munck time controls only for vehicles flagged with munck = 1.
    ''' </summary>
    Public Sub LocalizarVeiculoID(ByVal id As Double)
        Dim pSQL As String = String.Empty
        Dim rst As New Recordset
        Dim intMunk As Integer = 0

        Try

            ' The descriptive and km fields are cleared up front so values from a previous vehicle
            ' never remain when the query fails or returns nothing.
            Txt_Descricao_Veiculo.Clear()
            Txt_Placa.Clear()
            Txt_Indicativo.Clear()
            Txt_Km_Saida.Clear()
            Txt_Km_Chegada.Clear()

            pSQL = "SELECT `id`, `indicativo`, `placa`, `descricao`, `km`, `munck` " +
                             "FROM `veiculo` " +
                            "WHERE `ativo` = 1 AND `id` = " & id

            If Consultar(pSQL, rst, True, True) Then
                With rst
                    If .State = ObjectStateEnum.adStateOpen Then
                        If .RecordCount > 0 Then
                            ' The id is shown padded to five digits, so 42 becomes "00042"; NULL
                            ' database values become 0 or an empty string.
                            Txt_Codigo_Veiculo.Text = CDbl(IIf(IsDBNull(.Fields("id").Value), 0, .Fields("id").Value)).ToString().PadLeft(5, "0")
                            Txt_Indicativo.Text = IIf(IsDBNull(.Fields("indicativo").Value), "", .Fields("indicativo").Value)
                            Txt_Descricao_Veiculo.Text = IIf(IsDBNull(.Fields("descricao").Value), "", .Fields("descricao").Value)
                            Txt_Placa.Text = IIf(IsDBNull(.Fields("placa").Value), "", .Fields("placa").Value)
                            intMunk = IIf(IsDBNull(.Fields("munck").Value), 0, .Fields("munck").Value)
                        Else
                            Call MessageBox.Show("Veículo não cadastrado ou desativado!", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Txt_Codigo_Veiculo.Clear()
                            Txt_Descricao_Veiculo.Clear()
                            Txt_Indicativo.Clear()
                            Txt_Placa.Clear()
                        End If
                        ' The recordset is closed only when it was open, and the Finally block
                        ' drops the reference.
                        .Close()

                    End If
                End With
            End If

            ' The km lookup runs even when no vehicle row was found, using the id that was passed
            ' in.
            Txt_Km_Saida.Text = LocalizarUltimoKmVeiculo(id)
            If Txt_Km_Saida.Text = 0 Then
                Call MessageBox.Show("Atenção não foi localizada o último KM de Chegada, informe o KM de Saída",
                                     strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            ' intMunk stays 0 when the query fails or finds no row, so the munck controls are
            ' disabled and cleared in those cases.
            If intMunk = 1 Then
                Txt_Munck_Inicio.Enabled = True
                Btn_Hora_Inicio_Munck.Enabled = True
                Txt_Munck_Fim.Enabled = True
                Btn_Hora_Fim_Munck.Enabled = True
            Else
                Txt_Munck_Inicio.Enabled = False
                Btn_Hora_Inicio_Munck.Enabled = False
                Txt_Munck_Fim.Enabled = False
                Btn_Hora_Fim_Munck.Enabled = False
                Txt_Munck_Fim.Clear()
                Txt_Munck_Inicio.Clear()
            End If


        Catch ex As Exception
            With dbConnection
                If .Errors.Count > 0 Then
                    Call MessageBox.Show("Erro: " + .Errors(.Errors.Count - 1).Description, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    Call MessageBox.Show("Erro: " + ex.Message, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End With
        Finally
            rst = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Returns km_chegada from the newest non-cancelled movement of the vehicle, ordered by
    ''' hora_chegada descending. The ORDER BY and LIMIT are appended to the condition string, and
    ''' IFNULL turns a missing arrival km into 0.
    ''' </summary>
    Private Function LocalizarUltimoKmVeiculo(ByVal id_veiculo As Double) As Double
        Try
            Return GetValorCampoTabela("IFNULL(`km_chegada`, 0) `km_chegada`", _
                                       "`movto_veiculo`", _
                                       "`id_veiculo` = " & id_veiculo & _
                                       " AND ISNULL(`data_cancelamento`) ORDER BY `hora_chegada` DESC LIMIT 0, 1", _
                                       0, False, "")

        Catch ex As Exception
            ' Any failure yields 0, which LocalizarVeiculoID treats as no previous km and answers
            ' by asking the user to type the exit km.
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Looks up an active collaborator by id and fills the code and name fields. Focus moves to the
    ''' add button on success, or back to the selected code box on failure so it can be retyped.
    ''' </summary>
    Public Sub LocalizarColaborador(ByVal id As Double)
        Dim pSQL As String = String.Empty
        Dim rst As New Recordset
        Try
            ' Fields are cleared before querying, so a failed lookup leaves them empty rather than
            ' stale.
            Txt_Codigo_Principal_Colaborador.Clear()
            Txt_Codigo_Colaborador.Clear()
            Txt_Nome_Colaborador.Clear()

            pSQL = "SELECT `nome` FROM `colaborador` WHERE `ativo` = 1 AND `id`= " & id

            If Consultar(pSQL, rst, True, True) Then
                With rst
                    If .State = ObjectStateEnum.adStateOpen Then
                        If .RecordCount > 0 Then
                            ' The principal box keeps the bare id, while the visible code box gets
                            ' five digits, so 12 becomes "00012".
                            Txt_Codigo_Principal_Colaborador.Text = id
                            Txt_Codigo_Colaborador.Text = Format(id, "00000")
                            Txt_Nome_Colaborador.Text = IIf(IsDBNull(.Fields("nome").Value), "", .Fields("nome").Value)
                            Btn_Add_Colaborador.Select()
                        Else
                            Call MessageBox.Show("Colaborador não cadastrado ou desativado!", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Txt_Codigo_Colaborador.Select()
                            Txt_Codigo_Colaborador.SelectAll()
                        End If
                        .Close()

                    End If
                End With
            End If
        Catch ex As Exception
            With dbConnection
                If .Errors.Count > 0 Then
                    Call MessageBox.Show("Erro: " + .Errors(.Errors.Count - 1).Description, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    Call MessageBox.Show("Erro: " + ex.Message, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End With
        Finally
            rst = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Loads an order from the Vida database and accepts it only when its ACOC is not blocked and
    ''' its model matches the header model already in use. Otherwise the order fields are left
    ''' empty.
    ''' </summary>
    Public Sub LocalizarOrdem(ByVal id As Double)

        Dim bolPodeUsar As Boolean = True
        Dim pSQL As String = String.Empty
        Dim rst As New Recordset

        Try
            ' An empty database name means there is no Vida integration, so only a warning is
            ' shown and nothing else on the form is touched.
            If istr_Bd_Vida.Trim.Length = 0 Then
                Call MessageBox.Show("Não foi possível localizar a integração com o módulo Vida.NET." + vbNewLine +
                                     "Verifique a propriedade `bd.integracao.vida` na configuração",
                                     strTituloMensagem,
                                     MessageBoxButtons.OK,
                                     MessageBoxIcon.Warning)
            Else

                Txt_Codigo_Ordem.Clear()
                Txt_Ordem.Clear()
                Txt_Sub_Ordem.Clear()
                Txt_Descricao_Ordem.Clear()
                Txt_Tipo_Ordem.Clear()
                ' The ODD checkbox is reset and hidden unless a leave handler set istr_tipo to "S"
                ' for this call. The flag is cleared right after, so it applies to one lookup
                ' only.
                If istr_tipo <> "S" Then
                    Chk_ODD.Checked = False
                    Chk_ODD.Visible = False
                End If
                istr_tipo = ""

                ' The table name is built from istr_Bd_Vida, so the query reads cad_ordem in the
                ' Vida schema rather than the current database.
                pSQL = "SELECT `cod_ordem`, `sub_ordem`, `descricao`, `modelo_ordem`, `acoc_dt_emissao` " +
                       "FROM " + istr_Bd_Vida + ".`cad_ordem` " +
                      "WHERE `id_ordem` = " & id

                If Consultar(pSQL, rst, True, True) Then
                    With rst
                        If .State = ObjectStateEnum.adStateOpen Then
                            If .RecordCount > 0 Then

                                'Verifica se a ordem está sendo utilizada em um ACOC
                                If Not IsDBNull(.Fields("acoc_dt_emissao").Value) Then
                                    If istr_Permite_Info_Ordem_ACOC <> "S" Then
                                        If OrdemBloqueada(.Fields("acoc_dt_emissao").Value, istr_Bd_Vida) Then
                                            Call MessageBox.Show("Esta ordem não pode ser utilizada pois o ACOC já foi emitido!",
                                                                 strTituloMensagem,
                                                                 MessageBoxButtons.OK,
                                                                 MessageBoxIcon.Warning)
                                            bolPodeUsar = False
                                        End If
                                    End If
                                End If

                                If bolPodeUsar Then

                                    ' The model check applies only when orders are already listed
                                    ' and the header model is known. A NULL modelo_ordem counts as
                                    ' "", so it never matches a non-empty header.
                                    If Lst_Ordem.Items.Count > 0 Then
                                        If Txt_Tipo_Ordem_Cabec.Text.Length > 0 Then
                                            If IIf(IsDBNull(.Fields("modelo_ordem").Value), "", .Fields("modelo_ordem").Value) <> Txt_Tipo_Ordem_Cabec.Text Then
                                                Call MessageBox.Show("Já existe uma ordem do modelo " +
                                                                     Txt_Tipo_Ordem_Cabec.Text +
                                                                     " selecionada, só é possível adicionar outras ordens do mesmo modelo." + vbNewLine +
                                                                     vbNewLine +
                                                                     "Para selecionar de um modelo diferente, primeio exclua todas as ordens dessa movimentação",
                                                                     strTituloMensagem,
                                                                     MessageBoxButtons.OK,
                                                                     MessageBoxIcon.Warning)
                                                ' For example, a header of "ODI" and an order with
                                                ' model "ODE" is rejected; the fields cleared above
                                                ' stay empty.
                                                bolPodeUsar = False
                                            End If
                                        End If
                                    End If


                                    If bolPodeUsar Then
                                        Txt_Codigo_Ordem.Text = Format(id, "00000")
                                        Txt_Ordem.Text = IIf(IsDBNull(.Fields("cod_ordem").Value), "", .Fields("cod_ordem").Value)
                                        Txt_Sub_Ordem.Text = IIf(IsDBNull(.Fields("sub_ordem").Value), "", .Fields("sub_ordem").Value)
                                        Txt_Descricao_Ordem.Text = IIf(IsDBNull(.Fields("descricao").Value), "", .Fields("descricao").Value)
                                        Txt_Tipo_Ordem.Text = IIf(IsDBNull(.Fields("modelo_ordem").Value), "", .Fields("modelo_ordem").Value)
                                        ' Only ODI orders show the ODD checkbox. A header ODD
                                        ' value of "1" forces it checked and "0" forces it
                                        ' unchecked, both locked. Any other non-empty value or an
                                        ' empty header leaves it enabled for the user.
                                        If Txt_Tipo_Ordem.Text = "ODI" Then
                                            Chk_ODD.Visible = True
                                            Chk_ODD.Enabled = True
                                            If Txt_ODD_Cabec.Text.Trim.Length > 0 Then
                                                Select Case Txt_ODD_Cabec.Text
                                                    Case "1"
                                                        Chk_ODD.Checked = True
                                                        Chk_ODD.Enabled = False
                                                    Case "0"
                                                        Chk_ODD.Checked = False
                                                        Chk_ODD.Enabled = False
                                                End Select
                                            Else
                                                Chk_ODD.Enabled = True
                                            End If
                                        End If
                                    End If

                                End If

                            End If
                            ' An empty result gives no message here: the order fields simply stay
                            ' cleared and the recordset is closed.
                            .Close()
                        End If
                    End With
                End If

            End If

        Catch ex As Exception
            ' Errors are reported like the other lookups, preferring the connection's last ADO
            ' error description.
            With dbConnection
                If .Errors.Count > 0 Then
                    Call MessageBox.Show("Erro: " + .Errors(.Errors.Count - 1).Description, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    Call MessageBox.Show("Erro: " + ex.Message, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End With
        Finally
            rst = Nothing
        End Try
    End Sub
#End Region

End Class
