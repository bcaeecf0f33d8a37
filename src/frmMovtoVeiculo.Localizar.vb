' Loads a saved vehicle movement into the form and refreshes the lookups that hang off it.
' Localizar reads one movto_veiculo row by id and fills the header fields. It sets whether the
' crane and edit controls are usable. Only when a row was found does it load the crew and service
' orders, the history and the order list, then compare the departure and arrival months with the
' configured period. LocalizarOrdemDet and LocalizarOSLinkCenter each fill one small group of
' boxes from a single row. Every method appends the numeric id to its query, opens an ADODB
' recordset through classMySQL.Consultar, reads fields only when the recordset is open and has
' rows, and reports failures in a message box.
Imports System.Data.OleDb
Imports Modulos.classPrincipal
Imports Modulos.classMySQL
Imports Microsoft.VisualBasic
Imports Modulos.classFuncoesGlobais
Imports System.Data
Imports ADODB

Partial Public Class frmMovtoVeiculo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the three OS boxes from the os table in the database named by istr_Bd_LinkCenter. The
    ''' boxes are cleared first, so an id with no row leaves them empty instead of showing a
    ''' previous OS. Focus returns to the protocol box whenever the query does not throw.
    ''' </summary>
    Public Sub LocalizarOSLinkCenter(ByVal id As Double, ByVal id_sub As Double)

        Dim strCmdSQL As String = String.Empty
        Dim rs As New ADODB.Recordset

        Try
            Txt_Protocolo_OS.Clear()
            Txt_Id_Os.Clear()
            Txt_Descricao_OS.Clear()

            ' Prefixing the database name makes the query read the os table of that schema,
            ' whatever schema the connection uses by default.
            strCmdSQL = "SELECT * FROM " & istr_Bd_LinkCenter & ".`os` WHERE `id` = " & id
            If classMySQL.Consultar(strCmdSQL, rs, True, True) Then
                With rs
                    If .State = ADODB.ObjectStateEnum.adStateOpen Then
                        If .RecordCount > 0 Then
                            ' The queried id becomes the protocol, while id_sub, which plays no
                            ' part in the query, is shown as the OS id.
                            Txt_Id_Os.Text = id_sub
                            Txt_Protocolo_OS.Text = id
                            Txt_Descricao_OS.Text = IIf(IsDBNull(.Fields("nome").Value), "", .Fields("nome").Value)
                        End If
                        .Close()
                    End If
                End With
            End If

            Txt_Protocolo_OS.Select()
            Txt_Protocolo_OS.SelectAll()

        Catch ex As Exception

            ' Errors collected on dbConnection take priority over the exception text, and only the
            ' last of them is shown.
            With dbConnection
                If .Errors.Count > 0 Then
                    MessageBox.Show("Erro: " & .Errors(.Errors.Count - 1).Description, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Erro: " & ex.Message, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End With

        Finally
            ' On the success path the recordset was already closed; this only drops the reference.
            rs = Nothing
        End Try


    End Sub

    ''' <summary>
    ''' Loads one movto_veiculo_ordem row, looked up by its own id, into the order detail boxes.
    ''' Every box and the ODD checkbox are reset first, so a missing row leaves the panel empty and
    ''' unchecked.
    ''' </summary>
    Private Sub LocalizarOrdemDet(ByVal id As Double)
        Dim odd As Integer = 0
        Dim strCmdSQL As String = String.Empty
        Dim rs As New ADODB.Recordset

        Try
            Txt_Codigo_Ordem.Clear()
            Txt_Descricao_Ordem.Clear()
            Txt_Ordem.Clear()
            Txt_Sub_Ordem.Clear()
            Txt_Tipo_Ordem.Clear()
            Txt_Codigo_Ordem_Det.Clear()
            Chk_ODD.Checked = False

            strCmdSQL = "SELECT * FROM `movto_veiculo_ordem` WHERE `id` = " & id
            If classMySQL.Consultar(strCmdSQL, rs, True, True) Then
                With rs
                    If .State = ADODB.ObjectStateEnum.adStateOpen Then
                        If .RecordCount > 0 Then
                            Txt_Codigo_Ordem_Det.Text = CDbl(IIf(IsDBNull(.Fields("id").Value), 0, .Fields("id").Value))
                            ' The order code is padded to five digits, so 42 shows as "00042" and
                            ' a null shows as "00000".
                            Txt_Codigo_Ordem.Text = Format(CDbl(IIf(IsDBNull(.Fields("id_ordem").Value), 0, .Fields("id_ordem").Value)), "00000")
                            Txt_Descricao_Ordem.Text = IIf(IsDBNull(.Fields("descricao").Value), "", .Fields("descricao").Value)
                            Txt_Ordem.Text = IIf(IsDBNull(.Fields("ordem").Value), "", .Fields("ordem").Value)
                            Txt_Sub_Ordem.Text = IIf(IsDBNull(.Fields("subordem").Value), "", .Fields("subordem").Value)
                            Txt_Tipo_Ordem.Text = IIf(IsDBNull(.Fields("tipo").Value), "", .Fields("tipo").Value)
                            odd = IIf(IsDBNull(.Fields("odd").Value), 0, .Fields("odd").Value)
                            ' Only odd = 1 shows the box checked. Odd = 0 with type exactly "ODI"
                            ' shows it unchecked. Any other combination hides it, so odd 0 with
                            ' type "ODS" hides it. The ODI test reads the box filled a few lines
                            ' above, so that assignment must stay before this block.
                            If odd = 1 Then
                                Chk_ODD.Checked = True
                                Chk_ODD.Visible = True
                            ElseIf odd = 0 And Txt_Tipo_Ordem.Text = "ODI" Then
                                Chk_ODD.Checked = False
                                Chk_ODD.Visible = True
                            Else
                                Chk_ODD.Checked = False
                                Chk_ODD.Visible = False
                            End If
                        End If
                        .Close()
                    End If
                End With
            End If

        Catch ex As Exception

            With dbConnection
                If .Errors.Count > 0 Then
                    MessageBox.Show("Erro: " & .Errors(.Errors.Count - 1).Description, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Erro: " & ex.Message, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End With

        Finally
            rs = Nothing
        End Try

    End Sub


    ''' <summary>
    ''' Clears the whole form, then loads the movement with this id. bln_Ok gates the dependent
    ''' loads and the period check, so an unknown id leaves the form cleared and only moves focus to
    ''' the code box.
    ''' </summary>
    Public Sub Localizar(ByVal id As Double)
        ' Months whose yyyyMM value is numerically below this setting are treated as closed by the
        ' checks after loading.
        Dim ano_mes As Integer = classPrincipal.GetConfig("ano_mes", Nothing, "", "")
        Dim ano_mes_Aux As Integer = 0
        Dim id_veiculo As Double = 0
        Dim munck As Integer = 0
        Dim bln_Ok As Boolean = False
        Dim strCmdSQL As String = String.Empty
        Dim rs As New ADODB.Recordset

        Try
            classPrincipal.LimparForm(Me)

            strCmdSQL = "SELECT * FROM `movto_veiculo` WHERE `id` = " & id
            If classMySQL.Consultar(strCmdSQL, rs, True, True) Then
                With rs
                    If .State = ADODB.ObjectStateEnum.adStateOpen Then
                        If .RecordCount > 0 Then
                            id_veiculo = IIf(IsDBNull(.Fields("id_veiculo").Value), 0, .Fields("id_veiculo").Value)
                            ' Only a stored value of exactly 1 enables the crane start and end
                            ' boxes and their buttons. Any other value disables them and empties
                            ' both boxes.
                            munck = classPrincipal.GetValorCampoTabela("`munck`", "`veiculo`", "`id` = " & id_veiculo, 0, False, "")
                            If munck = 1 Then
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
                            ' The code is shown padded to five digits, so id 7 becomes "00007",
                            ' and the same text is copied to the editable code box.
                            Txt_Codigo_Principal.Text = Format(id, "00000")
                            Txt_Codigo.Text = Txt_Codigo_Principal.Text
                            Txt_Codigo_Veiculo.Text = Format(id_veiculo, "00000")
                            Txt_Indicativo.Text = IIf(IsDBNull(.Fields("indicativo").Value), "", .Fields("indicativo").Value)
                            Txt_Descricao_Veiculo.Text = IIf(IsDBNull(.Fields("descricao_veiculo").Value), "", .Fields("descricao_veiculo").Value)
                            Txt_Placa.Text = IIf(IsDBNull(.Fields("placa").Value), "", .Fields("placa").Value)
                            Dtp_Data_Saida.Value = IIf(IsDBNull(.Fields("data").Value), "01/01/1900", .Fields("data").Value)
                            ' The arrival picker is filled from the hora_chegada column, and a
                            ' null there puts the current moment in it.
                            Dtp_Data_Chegada.Value = IIf(IsDBNull(.Fields("hora_chegada").Value), Now, .Fields("hora_chegada").Value)
                            ' Only the hours and minutes of the stored values are shown in the
                            ' time boxes.
                            Txt_Hora_Saida.Text = Format(IIf(IsDBNull(.Fields("hora_saida").Value), "01/01/1900 00:00:00", .Fields("hora_saida").Value), "HH:mm")
                            Txt_Hora_Chegada.Text = Format(IIf(IsDBNull(.Fields("hora_chegada").Value), "01/01/1900 00:00:00", .Fields("hora_chegada").Value), "HH:mm")
                            ' The crane times stay empty for a vehicle without a crane.
                            If munck = 1 Then
                                Txt_Munck_Inicio.Text = Format(IIf(IsDBNull(.Fields("munck_inicio").Value), "01/01/1900 00:00:00", .Fields("munck_inicio").Value), "HH:mm")
                                Txt_Munck_Fim.Text = Format(IIf(IsDBNull(.Fields("munck_fim").Value), "01/01/1900 00:00:00", .Fields("munck_fim").Value), "HH:mm")
                            End If
                            Txt_Km_Saida.Text = IIf(IsDBNull(.Fields("km_saida").Value), "", .Fields("km_saida").Value)
                            Txt_Km_Chegada.Text = IIf(IsDBNull(.Fields("km_chegada").Value), "", .Fields("km_chegada").Value)
                            ' Combo entries are matched by a three-digit prefix followed by " - ",
                            ' so motive 5 searches for "005 - ". A null motive leaves the combo
                            ' untouched here.
                            If IsDBNull(.Fields("id_motivo_saida").Value) = False Then Cmb_Motivo_Saida.SelectedIndex = Cmb_Motivo_Saida.FindString(Format(.Fields("id_motivo_saida").Value, "000") & " - ")
                            Txt_Descricao.Text = IIf(IsDBNull(.Fields("descricao").Value), "", .Fields("descricao").Value)
                            ' Keeps the description as loaded, separate from the text box the user
                            ' can edit.
                            istr_Descricao = Txt_Descricao.Text
                            ' The type and ODD header boxes are written only when tipo holds
                            ' non-blank text after trimming. A null or blank tipo leaves both as
                            ' the form clear left them, and a null odd shows as 0.
                            If Not IsDBNull(.Fields("tipo").Value) Then
                                If .Fields("tipo").Value.ToString().Trim.Length > 0 Then
                                    Txt_Tipo_Ordem_Cabec.Text = .Fields("tipo").Value
                                    Txt_ODD_Cabec.Text = IIf(IsDBNull(.Fields("odd").Value), 0, .Fields("odd").Value)
                                End If
                            End If
                            ' Any value in data_cancelamento marks the movement as cancelled: the
                            ' fields are locked and the status bar shows image 0 with
                            ' "Inutilizado". Otherwise the fields are unlocked and it shows image
                            ' 2 with "Editável".
                            If IsDBNull(.Fields("data_cancelamento").Value) = False Then
                                DestravarCampos(False)
                                Me.Sts_Barra_Situacao_Tssl_Image_Status.Image = Me.imgList.Images.Item(0)
                                Me.Sts_Barra_Situacao_Tssl_Status.Text = "Inutilizado"
                            Else
                                DestravarCampos(True)
                                Me.Sts_Barra_Situacao_Tssl_Image_Status.Image = Me.imgList.Images.Item(2)
                                Me.Sts_Barra_Situacao_Tssl_Status.Text = "Editável"
                            End If
                            ' Set only after every field of the row was read, so an exception
                            ' above also skips the dependent loads.
                            bln_Ok = True
                        End If
                        .Close()
                    End If
                End With
            End If

            If bln_Ok Then
                LocalizarDetMovtoVeiculo(id)
                LocalizarHistorico(id)
                LocalizarOrdemDet_List(id)

                ' For example, a departure month of 202403 against a setting of 202404 is lower.
                ' The warning shows "03" and "2024" taken from the right and left of the number,
                ' and the fields are blocked.
                ano_mes_Aux = Format(Dtp_Data_Saida.Value, "yyyyMM")
                If ano_mes_Aux < ano_mes Then
                    MessageBox.Show("Esta movimentação não pode sofrer alterações, pois a data de saída do veículo pertence ao mês " & Strings.Right(ano_mes_Aux, 2) & "/" & Strings.Left(ano_mes_Aux, 4) & ", o qual está fechado!", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    BloquearCampos(True)
                Else
                    ' Arrival is checked only when departure passed. Fields are unblocked only
                    ' when both months are at or after the setting.
                    ano_mes_Aux = Format(Dtp_Data_Chegada.Value, "yyyyMM")
                    If ano_mes_Aux < ano_mes Then
                        MessageBox.Show("Esta movimentação não pode sofrer alterações, pois a data de chegada do veículo pertence ao mês " & Strings.Right(ano_mes_Aux, 2) & "/" & Strings.Left(ano_mes_Aux, 4) & ", o qual está fechado!", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        BloquearCampos(True)
                    Else
                        BloquearCampos(False)
                    End If
                End If

            End If

            Txt_Codigo.Select()
            Txt_Codigo.SelectAll()

        Catch ex As Exception

            With dbConnection
                If .Errors.Count > 0 Then
                    MessageBox.Show("Erro: " & .Errors(.Errors.Count - 1).Description, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Erro: " & ex.Message, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End With

        Finally
            rs = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Fills the crew list and the service order list of a movement. Each list is cleared just
    ''' before its own query, so stale rows disappear even when a query returns nothing. One
    ''' recordset object serves both queries, and it is closed after the first read so the second
    ''' query can open it again. An exception in the crew part skips the order list, which then
    ''' keeps its old rows.
    ''' </summary>
    Private Sub LocalizarDetMovtoVeiculo(ByVal id As Double)

        Dim id_colaborador As Double = 0
        Dim nome_colaborador As String = String.Empty
        Dim id_ordem_servico As Double = 0
        Dim protocolo As Double = 0
        Dim descricao_os As String = String.Empty
        Dim num_ordem_servico As Double = 0
        Dim strCmdSQL As String = String.Empty
        Dim rs As New ADODB.Recordset

        Try
            Me.Lst_Colaboradores.Items.Clear()

            'Carregando os colaboradores da movimentação
            strCmdSQL = "SELECT * FROM `movto_veiculo_det` WHERE `id_movto_veiculo` = " & id
            If classMySQL.Consultar(strCmdSQL, rs, True, True) Then

                With rs

                    If .State = ADODB.ObjectStateEnum.adStateOpen Then

                        If .RecordCount > 0 Then

                            ' Walks every matching row with MoveNext until EOF, adding one list
                            ' item per employee.
                            Do While Not .EOF

                                id_colaborador = IIf(IsDBNull(.Fields("id_colaborador").Value), 0, .Fields("id_colaborador").Value)
                                nome_colaborador = IIf(IsDBNull(.Fields("nome_colaborador").Value), "", .Fields("nome_colaborador").Value)

                                ' Each employee code is padded to five digits, followed by the
                                ' name as a sub-item.
                                Me.Lst_Colaboradores.Items.Add(Format(id_colaborador, "00000"))
                                ' The sub-item goes on the item just appended, found at index
                                ' Count - 1.
                                Me.Lst_Colaboradores.Items.Item(Me.Lst_Colaboradores.Items.Count - 1).SubItems.Add(nome_colaborador)

                                .MoveNext()

                            Loop

                        End If

                        .Close()

                    End If

                End With

            End If


            'Carregando as ordens de serviço da movimentação
            Me.Lst_OS.Items.Clear()
            strCmdSQL = "SELECT * FROM `movto_veiculo_os` WHERE `id_movto_veiculo` = " & id
            If classMySQL.Consultar(strCmdSQL, rs, True, True) Then

                With rs

                    If .State = ADODB.ObjectStateEnum.adStateOpen Then

                        If .RecordCount > 0 Then

                            Do While Not .EOF
                                id_ordem_servico = IIf(IsDBNull(.Fields("id").Value), 0, .Fields("id").Value)
                                protocolo = IIf(IsDBNull(.Fields("protocolo").Value), 0, .Fields("protocolo").Value)
                                descricao_os = IIf(IsDBNull(.Fields("descricao").Value), "", .Fields("descricao").Value)
                                num_ordem_servico = IIf(IsDBNull(.Fields("id_os").Value), 0, .Fields("id_os").Value)

                                ' The order values are shown unpadded through ToString, so id 12
                                ' shows as "12" and null numbers show as "0".
                                Me.Lst_OS.Items.Add(id_ordem_servico.ToString)
                                Me.Lst_OS.Items.Item(Me.Lst_OS.Items.Count - 1).SubItems.Add(protocolo.ToString)
                                Me.Lst_OS.Items.Item(Me.Lst_OS.Items.Count - 1).SubItems.Add(descricao_os)
                                Me.Lst_OS.Items.Item(Me.Lst_OS.Items.Count - 1).SubItems.Add(num_ordem_servico.ToString)

                                .MoveNext()
                            Loop

                        End If

                        .Close()

                    End If

                End With

            End If


        Catch ex As Exception

            With dbConnection
                If .Errors.Count > 0 Then
                    MessageBox.Show("Erro: " & .Errors(.Errors.Count - 1).Description, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Erro: " & ex.Message, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End With

        Finally
            rs = Nothing
        End Try

    End Sub

End Class
