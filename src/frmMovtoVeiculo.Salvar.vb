' Saves a vehicle movement and attaches collaborators and service-order protocols to it, checking
' the form before building MySQL statements as text. Salvar checks fields, times, the closed month
' and km, then inserts or updates movto_veiculo, writes history and updates the vehicle's km.
' SalvarColaborador and SalvarOS both need the movement id in Txt_Codigo_Principal. When it is
' empty they offer to call Salvar(False) first, which fills that id and leaves the form filled.
' Each child row is keyed by that id and shown in a list view, which is also searched to reject
' duplicates. Event handlers fill time boxes with the current time and look up vehicle or
' collaborator data when code boxes lose focus.
Imports Modulos

Partial Public Class frmMovtoVeiculo
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Adds the collaborator typed in Txt_Codigo_Colaborador to the current movement: it writes a
  ''' movto_veiculo_det row, a history entry and a list view row.
  ''' </summary>
  Private Sub SalvarColaborador()
    Dim arrCampos() As System.Windows.Forms.Control = {Txt_Codigo_Principal, Txt_Codigo_Colaborador}
    Dim sLista As String = String.Empty
    Dim bRet As Boolean = True
    Dim sSql As String = String.Empty
    Try
      sLista = classPrincipal.TestarCampos(arrCampos)
      ' The missing movement id is handled first. Because of the ElseIf, the list of empty
      ' required fields from TestarCampos is shown only when the id already exists.
      If Txt_Codigo_Principal.Text.Trim.Length = 0 Then
        ' Yes runs Salvar(False), so the typed values stay on the form and Txt_Codigo_Principal
        ' gets the new id. No, or a failed save, leaves bRet False and nothing is added.
        If MessageBox.Show("É necessário salvar o documento antes de continuar." & vbCrLf & "Deseja salvar agora?", classPrincipal.strTituloMensagem, MessageBoxButtons.YesNo, _
                           MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
          'Salvar os dados da O.S
          If Salvar(False) Then
            bRet = True
          Else
            bRet = False
          End If
        Else
          bRet = False
        End If

      ElseIf sLista.Length > 0 Then
        MessageBox.Show(sLista, "Informação requerida", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        bRet = False
      End If

      If bRet Then
        ' Each row's first column, read as an integer, is compared with the typed collaborator
        ' code, so leading zeros don't matter: "00012" matches "12". A match shows a notice and
        ' leaves before any insert.
        For Each vItem As ListViewItem In Lst_Colaboradores.Items
          If CInt(vItem.SubItems(0).Text) = CInt(Txt_Codigo_Colaborador.Text) Then
            MsgBox("Esse colaborador já está selecionado para esse veículo.", MsgBoxStyle.Information, "Atenção")
            Exit Sub
          End If
        Next
        'Adicinar a lista.
        If Txt_Codigo_Principal_Colaborador.Text.Length > 0 Then
          ' The row is inserted only when Txt_Codigo_Principal_Colaborador has text. It links to
          ' the movement through Val(Txt_Codigo_Principal.Text) and stamps the current user and
          ' the server's CURRENT_TIMESTAMP.
          sSql = "INSERT INTO `movto_veiculo_det` SET" & vbCrLf & _
                 "  `id_movto_veiculo` = " & Val(Txt_Codigo_Principal.Text) & vbCrLf & _
                 ", `id_colaborador` = " & Val(Txt_Codigo_Colaborador.Text) & vbCrLf & _
                 ", `nome_colaborador` = '" & classPrincipal.SetStringMySql(Txt_Nome_Colaborador.Text, False) & "'" & vbCrLf & _
                 ", `id_usuario` = " & classPrincipal.usuario.id & vbCrLf & _
                 ", `nome_usuario` = '" & classPrincipal.SetStringMySql(classPrincipal.usuario.nome, False) & "'" & vbCrLf & _
                 ", `data_usuario` = CURRENT_TIMESTAMP()"

          classMySQL.Executar(sSql, True, True, 0)
        End If

        ' The history entry is written under the movement id, converted with CDbl, so that box
        ' must hold a number by this point.
        AddHistorico(CDbl(Txt_Codigo_Principal.Text), "INCLUSÃO DE COLABORADOR (" & Txt_Nome_Colaborador.Text & ")")

        ' The new row shows Txt_Codigo_Principal_Colaborador padded to five digits (7 becomes
        ' "00007"), with the collaborator's name added as its second column.
        Lst_Colaboradores.Items.Add(Format(Convert.ToInt32(Txt_Codigo_Principal_Colaborador.Text), "00000"))
        Lst_Colaboradores.Items(Lst_Colaboradores.Items.Count - 1).SubItems.Add(Txt_Nome_Colaborador.Text)
        ' Clearing the three entry boxes and selecting the code box readies the form for the next
        ' collaborator.
        Txt_Codigo_Principal_Colaborador.Clear()
        Txt_Codigo_Colaborador.Clear()
        Txt_Nome_Colaborador.Clear()
        Txt_Codigo_Colaborador.Select()
      End If
    Catch ex As Exception
      ' Error reporting prefers the last entry in the connection's Errors collection over the
      ' exception text. SalvarOS and Salvar report errors the same way.
      With classMySQL.dbConnection
        If .Errors.Count > 0 Then
          MessageBox.Show("Erro: " & .Errors(.Errors.Count - 1).Description, classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
          MessageBox.Show("Erro: " & ex.Message, classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
      End With
    End Try
  End Sub

  ''' <summary>
  ''' Links a service-order protocol to the current movement. It inserts or updates a
  ''' movto_veiculo_os row, lists it, and appends it to the movement's description.
  ''' </summary>
  Private Sub SalvarOS()
    Dim arrCampos() As System.Windows.Forms.Control = {Txt_Codigo_Principal, Txt_Protocolo_OS}
    Dim sLista As String = String.Empty
    Dim bRet As Boolean = True
    Dim sSql As String = String.Empty
    Try
      sLista = classPrincipal.TestarCampos(arrCampos)
      ' Unlike SalvarColaborador, the id is not trimmed here, so text made only of blanks counts
      ' as an id.
      If Txt_Codigo_Principal.Text.Length = 0 Then
        If MessageBox.Show("É necessário salvar o documento antes de continuar." & vbCrLf & "Deseja salvar agora?", classPrincipal.strTituloMensagem, MessageBoxButtons.YesNo, _
                           MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
          'Salvar os dados da O.S
          If Salvar(False) Then
            bRet = True
          Else
            bRet = False
          End If
        Else
          bRet = False
        End If

      ElseIf sLista.Length > 0 Then
        MessageBox.Show(sLista, "Informação requerida", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        bRet = False
      End If

      If bRet Then
        ' Duplicates are found by the second column, the protocol, compared as Double, so "0450"
        ' and "450" count as the same protocol.
        For Each vItem As ListViewItem In Lst_OS.Items
          If Convert.ToDouble(vItem.SubItems(1).Text) = Convert.ToDouble(Txt_Protocolo_OS.Text) Then
            MsgBox("Esse protocolo já está selecionado para esse veículo.", MsgBoxStyle.Information, "Atenção")
            Exit Sub
          End If
        Next
        'Adicinar a lista.
        If Txt_Codigo_Movto_OS.Text.Length > 0 Then
          ' Text in Txt_Codigo_Movto_OS chooses UPDATE over INSERT. Both use the same SET list,
          ' and the WHERE on that id is appended only for the update.
          sSql = "UPDATE `movto_veiculo_os` SET" & vbCrLf
        Else
          sSql = "INSERT INTO `movto_veiculo_os` SET" & vbCrLf
        End If
        ' Id, OS id or protocol text that is not numeric is written as 0 through the IsNumeric/IIf
        ' guard.
        sSql = sSql & "  `id_movto_veiculo` = " & CDbl(IIf(IsNumeric(Txt_Codigo_Principal.Text), Txt_Codigo_Principal.Text, 0)) & vbCrLf & _
               ", `id_os` = " & CDbl(IIf(IsNumeric(Txt_Id_Os.Text), Txt_Id_Os.Text, 0)) & vbCrLf & _
               ", `protocolo` = " & CDbl(IIf(IsNumeric(Txt_Protocolo_OS.Text), Txt_Protocolo_OS.Text, 0)) & vbCrLf & _
               ", `descricao` = '" & classPrincipal.SetStringMySql(Txt_Descricao_OS.Text, False) & "'"

        If Txt_Codigo_Movto_OS.Text.Length > 0 Then
          sSql = sSql & " WHERE `id` = " & Val(Txt_Codigo_Movto_OS.Text)
        End If

        classMySQL.Executar(sSql, True, True, 0)
        ' After an insert, the new row's id is read back into Txt_Codigo_Movto_OS so it appears in
        ' the list view's first column.
        If Not Txt_Codigo_Movto_OS.Text.Length > 0 Then
          Txt_Codigo_Movto_OS.Text = classPrincipal.GetLastInsertID("movto_veiculo_os")
        End If

        ' Columns, in order, are the movto_veiculo_os id, protocol, description and OS id. The
        ' duplicate check above relies on the protocol being at position 1.
        Lst_OS.Items.Add(Txt_Codigo_Movto_OS.Text)
        Lst_OS.Items(Lst_OS.Items.Count - 1).SubItems.Add(Txt_Protocolo_OS.Text)
        Lst_OS.Items(Lst_OS.Items.Count - 1).SubItems.Add(Txt_Descricao_OS.Text)
        Lst_OS.Items(Lst_OS.Items.Count - 1).SubItems.Add(Txt_Id_Os.Text)
        ' Appends one line per protocol to the movement description. For protocol 450 described
        ' "TROCA", it adds " PROTOCOLO: 450 - TROCA" and a newline. That text reaches the database
        ' only when Salvar runs again.
        Txt_Descricao.Text = Txt_Descricao.Text & " PROTOCOLO: " & Txt_Protocolo_OS.Text & " - " & Txt_Descricao_OS.Text & Environment.NewLine
        ' Clearing Txt_Codigo_Movto_OS makes the next protocol an INSERT instead of another UPDATE
        ' of the row just written.
        Txt_Codigo_Movto_OS.Clear()
        Txt_Protocolo_OS.Clear()
        Txt_Descricao_OS.Clear()
        Txt_Id_Os.Clear()
      End If
    Catch ex As Exception
      With classMySQL.dbConnection
        If .Errors.Count > 0 Then
          MessageBox.Show("Erro: " & .Errors(.Errors.Count - 1).Description, classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
          MessageBox.Show("Erro: " & ex.Message, classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
      End With
    End Try

  End Sub

  ''' <summary>
  ''' Checks the form and writes the movement, returning True only after a successful save. Passing
  ''' limpar False keeps the form filled, which the two child routines need. After an exception the
  ''' function ends without a Return and so yields False.
  ''' </summary>
  Private Function Salvar(Optional ByVal limpar As Boolean = True) As Boolean
    Dim bSuc As Boolean = False
    Dim arrCampos() As System.Windows.Forms.Control = {Txt_Codigo_Veiculo, Cmb_Motivo_Saida}
    Dim sLista As String = String.Empty
    Dim dCodVeiculo As Double = 0
    Dim cCodMotivoSaida As Double = 0
    Dim sDescMotivoSaida As String = String.Empty
    Dim dHoraSaida As Date = Nothing
    Dim dHoraChegada As Date = Nothing
    Dim iAnoMes As Integer = 0
    Dim iAnoMes_Saida As Integer = 0
    Dim iAnoMes_Chegada As Integer = 0
    Dim bRet As Boolean = True
    Dim sSql As String = String.Empty
    'código para limiter a qtde de quilômetragem dos veículos..
    Dim strSql As String = ""
    Dim rsConfig As New ADODB.Recordset
    Dim IntKM As Integer = 0
    Dim LT_KM_Chegada As Long = 0
    Dim LT_KM_Saida As Long = 0

    '-----FIM------
    Try
      sLista = classPrincipal.TestarCampos(arrCampos)
      ' ano_mes from the configuration is compared with the departure and arrival months as yyyyMM
      ' integers. For example, March 2024 becomes 202403, and a departure month below ano_mes
      ' counts as closed.
      iAnoMes = classPrincipal.GetConfig("ano_mes", Nothing, "", "")
      iAnoMes_Saida = CInt(Format(Dtp_Data_Saida.Value, "yyyyMM"))
      iAnoMes_Chegada = CInt(Format(Dtp_Data_Chegada.Value, "yyyyMM"))
      If sLista.Length > 0 Then
        MessageBox.Show(sLista, "Informação requerida", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        bRet = False
      ElseIf IsDate(Format(Dtp_Data_Saida.Value, "dd/MM/yyyy") & " " & Txt_Hora_Saida.Text) And IsDate(Format(Dtp_Data_Chegada.Value, "dd/MM/yyyy") & " " & Txt_Hora_Chegada.Text) Then
        dHoraSaida = CDate(Format(Dtp_Data_Saida.Value, "dd/MM/yyyy") & " " & Txt_Hora_Saida.Text)
        dHoraChegada = CDate(Format(Dtp_Data_Chegada.Value, "dd/MM/yyyy") & " " & Txt_Hora_Chegada.Text)
        ' Equal times are rejected too, so departure and arrival in the same minute cannot be
        ' saved.
        If dHoraChegada < dHoraSaida Then
          MessageBox.Show("A hora de chegada não pode ser anterior a hora de saída!", classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Warning)
          bRet = False
        ElseIf dHoraSaida = dHoraChegada Then
          MessageBox.Show("É necessário informar a hora de chegada maior do que a de saída!", classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Warning)
          bRet = False
        End If
      End If
      ' The closed-month and km checks run once the checks above have passed.
      If bRet And iAnoMes_Saida < iAnoMes Then
        ' The month is shown as MM/yyyy from the integer: 202403 gives Right 2 "03" and Left 4
        ' "2024", so the message reads "03/2024".
        MessageBox.Show("A data de saída do veículo pertence ao mês " & Microsoft.VisualBasic.Right(iAnoMes_Saida, 2) & "/" & Microsoft.VisualBasic.Left(iAnoMes_Saida, 4) & ", o qual está fechado!", classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        bRet = False
      ElseIf bRet And iAnoMes_Chegada < iAnoMes_Saida Then
        MessageBox.Show("A data de entrada do veículo pertence ao mês " & Microsoft.VisualBasic.Right(iAnoMes_Chegada, 2) & "/" & Microsoft.VisualBasic.Left(iAnoMes_Chegada, 4) & ", o qual está fechado!", classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        bRet = False
      ElseIf bRet And Txt_Km_Chegada.Text.Length > 0 Then
        ' The km comparison is reached only when every check above has passed.
        If Convert.ToDouble(Txt_Km_Chegada.Text) < Convert.ToDouble(Txt_Km_Saida.Text) Then
          MessageBox.Show("A KM de chegada é menor que a de saída." & vbCrLf & "Por favor verifique antes de continuar.", classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Warning)
          Txt_Km_Chegada.Focus()
          bRet = False
        ElseIf Convert.ToDouble(Txt_Km_Chegada.Text) = Convert.ToDouble(Txt_Km_Saida.Text) Then
          MessageBox.Show("A KM de chegada é igual que a de saída." & vbCrLf & "Por favor verifique antes de continuar.", classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Warning)
          Txt_Km_Chegada.Focus()
          bRet = False
        End If
      End If

      'INICIO---- codigo para limiter a qtde de quilometragem dos veículos..
      strSql = "SELECT `valor` FROM `configuracoes` WHERE 1 = 1 AND `nome` = 'km_movimento' "
      ' The km_movimento setting is the distance above which a confirmation is asked. If the query
      ' returns no row, IntKM stays 0.
      If classMySQL.Consultar(strSql, rsConfig, True, True) Then
        If rsConfig.RecordCount > 0 Then
          IntKM = rsConfig.Fields("valor").Value
        End If
      End If
      'INICIO CONVERTER PARA LONG

      If Txt_Km_Chegada.Text.Length > 0 Then
        LT_KM_Chegada = CLng(Txt_Km_Chegada.Text)
      End If
      If Txt_Km_Saida.Text.Length > 0 Then
        LT_KM_Saida = CLng(Txt_Km_Saida.Text)
      End If

      ' The distance is arrival km minus departure km. With departure 1000, arrival 1350 and a
      ' limit of 300, the result 350 is over the limit and the question is asked; answering No
      ' cancels the save. With a limit of 0, any positive distance asks.
      If LT_KM_Chegada - LT_KM_Saida > IntKM Then
        If MsgBox("A quilometragem total dessa movimentação está superior a " & IntKM & " km rodados." & vbLf & "Deseja continuar?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, classPrincipal.strTituloMensagem) = MsgBoxResult.No Then
          Txt_Km_Chegada.Focus()
          bRet = False
        End If
      End If

      'FIM -- codigo para limiter a qtde de quilometragem dos veículos..

      If rsConfig.State = ADODB.ObjectStateEnum.adStateOpen Then rsConfig.Close()

      If bRet Then
        ' The description is copied to the form-level istr_Descricao before it is written.
        istr_Descricao = Txt_Descricao.Text
        dCodVeiculo = CDbl(IIf(IsNumeric(Txt_Codigo_Veiculo.Text), Txt_Codigo_Veiculo.Text, 0))
        ' The selected item is read by position: its first three characters are the reason code,
        ' and the text from character 7 on is the description, after the " - " separator.
        cCodMotivoSaida = CDbl(Microsoft.VisualBasic.Left(Cmb_Motivo_Saida.SelectedItem, 3))
        sDescMotivoSaida = Microsoft.VisualBasic.Mid(Cmb_Motivo_Saida.SelectedItem, 7)

        ' Dropping prompts and literals makes Text empty when no digits were typed, so the Length
        ' checks below can write NULL. Each branch then restores IncludeLiterals so the text reads
        ' "HH:mm" again before it is converted.
        Txt_Hora_Saida.TextMaskFormat = MaskFormat.ExcludePromptAndLiterals
        Txt_Hora_Chegada.TextMaskFormat = MaskFormat.ExcludePromptAndLiterals
        Txt_Munck_Inicio.TextMaskFormat = MaskFormat.ExcludePromptAndLiterals
        Txt_Munck_Fim.TextMaskFormat = MaskFormat.ExcludePromptAndLiterals

        ' Text in Txt_Codigo_Principal chooses UPDATE, with a WHERE on that id appended below;
        ' otherwise a new row is inserted.
        If Txt_Codigo_Principal.Text.Length > 0 Then
          sSql = "UPDATE `movto_veiculo` SET" & vbCrLf
        Else
          sSql = "INSERT INTO `movto_veiculo` SET" & vbCrLf
        End If
        ' The vehicle's description, indicativo and placa are passed to SetStringMySql_Id together
        ' with the vehicle id.
        sSql = sSql & "  `data` = '" & classPrincipal.SetDateMySql(Dtp_Data_Saida.Value, False) & "'" & vbCrLf & _
               ", `descricao` = '" & classPrincipal.SetStringMySql(Txt_Descricao.Text, False) & "'" & vbCrLf & _
               ", `id_veiculo` = " & dCodVeiculo & vbCrLf & _
               ", `descricao_veiculo` = " & classPrincipal.SetStringMySql_Id(dCodVeiculo, Txt_Descricao_Veiculo.Text, False) & vbCrLf & _
               ", `indicativo` = " & classPrincipal.SetStringMySql_Id(dCodVeiculo, Txt_Indicativo.Text, False) & vbCrLf & _
               ", `placa` = " & classPrincipal.SetStringMySql_Id(dCodVeiculo, Txt_Placa.Text, False) & vbCrLf

        If Txt_Hora_Saida.Text.Length > 0 Then
          Txt_Hora_Saida.TextMaskFormat = MaskFormat.IncludeLiterals 'aqui foi trocando o formato na gravação no mysql não era possível tratar as milesimas de  segundo 000
          ' The hour is joined to the departure date as "yyyy-MM-dd HH:mm", for example
          ' "2024-03-05 08:30", before SetDateMySql formats it.
          sSql = sSql & ", `hora_saida` = '" & classPrincipal.SetDateMySql(Convert.ToDateTime(Format(Dtp_Data_Saida.Value, "yyyy-MM-dd") & " " & Txt_Hora_Saida.Text), True) & "'" & vbCrLf
        Else
          Txt_Hora_Saida.TextMaskFormat = MaskFormat.IncludeLiterals 'aqui foi trocando o formato na gravação no mysql não era possível tratar as milesimas de  segundo 000
          sSql = sSql & ", `hora_saida` = NULL" & vbCrLf
        End If
        If Txt_Hora_Chegada.Text.Length > 0 Then
          Txt_Hora_Chegada.TextMaskFormat = MaskFormat.IncludeLiterals 'aqui foi trocando o formato na gravação no mysql não era possível tratar as milesimas de  segundo 000
          sSql = sSql & ", `hora_chegada` = '" & classPrincipal.SetDateMySql(Convert.ToDateTime(Format(Dtp_Data_Chegada.Value, "yyyy-MM-dd") & " " & Txt_Hora_Chegada.Text), True) & "'" & vbCrLf
        Else
          Txt_Hora_Chegada.TextMaskFormat = MaskFormat.IncludeLiterals 'aqui foi trocando o formato na gravação no mysql não era possível tratar as milesimas de  segundo 000
          sSql = sSql & ", `hora_chegada` = NULL" & vbCrLf
        End If
        If Txt_Munck_Inicio.Text.Length > 0 Then
          Txt_Munck_Inicio.TextMaskFormat = MaskFormat.IncludeLiterals 'aqui foi trocando o formato na gravação no mysql não era possível tratar as milesimas de  segundo 000
          ' Munck start is built on the departure date and munck end on the arrival date, matching
          ' how hora_saida and hora_chegada are built.
          sSql = sSql & ", `munck_inicio` = '" & classPrincipal.SetDateMySql(Convert.ToDateTime(Format(Dtp_Data_Saida.Value, "yyyy-MM-dd") & " " & Txt_Munck_Inicio.Text), True) & "'" & vbCrLf
        Else
          Txt_Munck_Inicio.TextMaskFormat = MaskFormat.IncludeLiterals 'aqui foi trocando o formato na gravação no mysql não era possível tratar as milesimas de  segundo 000
          sSql = sSql & ", `munck_inicio` = NULL" & vbCrLf
        End If
        If Txt_Munck_Fim.Text.Length > 0 Then
          Txt_Munck_Fim.TextMaskFormat = MaskFormat.IncludeLiterals 'aqui foi trocando o formato na gravação no mysql não era possível tratar as milesimas de  segundo 000
          sSql = sSql & ", `munck_fim` = '" & classPrincipal.SetDateMySql(Convert.ToDateTime(Format(Dtp_Data_Chegada.Value, "yyyy-MM-dd") & " " & Txt_Munck_Fim.Text), True) & "'" & vbCrLf
        Else
          Txt_Munck_Fim.TextMaskFormat = MaskFormat.IncludeLiterals 'aqui foi trocando o formato na gravação no mysql não era possível tratar as milesimas de  segundo 000
          sSql = sSql & ", `munck_fim` = NULL" & vbCrLf
        End If

        ' Km text that is not numeric is written as 0. The reason id and description come from the
        ' combo values parsed earlier.
        sSql = sSql & ", `km_saida` = " & classPrincipal.SetDoubleMySql(CDbl(IIf(IsNumeric(Txt_Km_Saida.Text), Txt_Km_Saida.Text, 0))) & vbCrLf & _
               ", `km_chegada` = " & classPrincipal.SetDoubleMySql(CDbl(IIf(IsNumeric(Txt_Km_Chegada.Text), Txt_Km_Chegada.Text, 0))) & vbCrLf & _
               ", `id_motivo_saida` = " & cCodMotivoSaida & vbCrLf & _
               ", `descricao_motivo_saida` = " & classPrincipal.SetStringMySql_Id(cCodMotivoSaida, sDescMotivoSaida, False) & vbCrLf & _
               ", `id_usuario` = " & classPrincipal.usuario.id & vbCrLf & _
               ", `nome_usuario` = '" & classPrincipal.SetStringMySql(classPrincipal.usuario.nome, False) & "'" & vbCrLf & _
               ", `data_usuario` = CURRENT_TIMESTAMP()"
        If Txt_Codigo_Principal.Text.Length > 0 Then
          sSql = sSql & " WHERE `id` = " & Val(Txt_Codigo_Principal.Text)
        End If
        classMySQL.Executar(sSql, True, True, 0)

        ' After an insert, the new id is padded to five digits, copied to Txt_Codigo and logged as
        ' "INCLUSÃO". An update is logged as "ALTERAÇÃO/ATUALIZAÇÃO". The extra LinkCenter history
        ' is written only when istr_Bd_LinkCenter is not empty.
        If Not Txt_Codigo_Principal.Text.Length > 0 Then
          'Classe de Acesso do ID
          Txt_Codigo_Principal.Text = Format(classPrincipal.GetLastInsertID("movto_veiculo"), "00000")
          Txt_Codigo.Text = Txt_Codigo_Principal.Text
          AddHistorico(CDbl(Txt_Codigo_Principal.Text), "INCLUSÃO")
          If istr_Bd_LinkCenter.Length > 0 Then
            AddHistoricoLinkCenter("MOVTO DE VEÍCULO " & Txt_Codigo_Principal.Text & " ADICIONADA")
          End If
        Else
          AddHistorico(CDbl(Txt_Codigo_Principal.Text), "ALTERAÇÃO/ATUALIZAÇÃO")
          If istr_Bd_LinkCenter.Length > 0 Then
            AddHistoricoLinkCenter("MOVTO DE VEÍCULO " & Txt_Codigo_Principal.Text & " ALTERADA/ATUALIZADA")
          End If
        End If
        ' The vehicle's stored km becomes the arrival km, but only when both the arrival km and
        ' the vehicle code are filled.
        If Txt_Km_Chegada.Text.Length > 0 And Txt_Codigo_Veiculo.Text.Length > 0 Then
          sSql = "UPDATE `veiculo` SET `km` = " & classPrincipal.SetDoubleMySql(CDbl(IIf(IsNumeric(Txt_Km_Chegada.Text), Txt_Km_Chegada.Text, 0))) & " WHERE `id` = " & Val(Txt_Codigo_Veiculo.Text)
          classMySQL.Executar(sSql, True, True, 0)
        End If
        MessageBox.Show("Registro salvo com sucesso.", classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)
        bSuc = True
        ' The form is cleared only when limpar is True; the child routines call with False to keep
        ' the new id on screen.
        If limpar Then classPrincipal.LimparForm(Me)
      End If
      ' When a check failed, bSuc is still False here, and the reason has already been shown to
      ' the user.
      Return bSuc
    Catch ex As Exception
      ' The configuration recordset is closed on the error path as well as after the km check.
      If rsConfig.State = ADODB.ObjectStateEnum.adStateOpen Then rsConfig.Close()
      With classMySQL.dbConnection
        If .Errors.Count > 0 Then
          MessageBox.Show("Erro: " & .Errors(.Errors.Count - 1).Description, classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
          MessageBox.Show("Erro: " & ex.Message, classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
      End With
    End Try
  End Function

  Private Sub Txt_Codigo_Veiculo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Codigo_Veiculo.LostFocus
    ' The vehicle lookup runs only when the code box has text, and the code is passed as a Double.
    If Txt_Codigo_Veiculo.Text <> "" Then LocalizarVeiculoID(CDbl(Txt_Codigo_Veiculo.Text))
  End Sub

  Private Sub Btn_Hora_Saida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Hora_Saida.Click
    ' Fills the departure time with the current clock as "HH:mm", for example "14:05".
    Txt_Hora_Saida.Text = Format(Now, "HH:mm")
  End Sub

  Private Sub Btn_Hora_Chegada_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Hora_Chegada.Click
    Txt_Hora_Chegada.Text = Format(Now, "HH:mm")
  End Sub

  Private Sub Btn_Hora_Fim_Munck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Hora_Fim_Munck.Click
    ' The munck end and munck start buttons fill their own boxes the same way.
    Txt_Munck_Fim.Text = Format(Now, "HH:mm")
  End Sub

  Private Sub Btn_Hora_Inicio_Munck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Hora_Inicio_Munck.Click
    Txt_Munck_Inicio.Text = Format(Now, "HH:mm")
  End Sub

  Private Sub Txt_Codigo_Colaborador_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Codigo_Colaborador.LostFocus
    ' The collaborator lookup runs only when the code box has text, and the code is passed as a
    ' Double.
    If Txt_Codigo_Colaborador.Text <> "" Then LocalizarColaborador(CDbl(Txt_Codigo_Colaborador.Text))
  End Sub

  Private Sub Txt_Indicativo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Indicativo.LostFocus
    ' The vehicle is looked up by its indicativo text instead of its numeric code.
    If Txt_Indicativo.Text <> "" Then LocalizarVeiculo(Txt_Indicativo.Text)
  End Sub

  Private Sub Txt_Hora_Saida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Hora_Saida.KeyDown
    With sender
      ' Enter moves focus to the matching current-time button, so a second Enter presses it and
      ' fills the box. The other three time boxes pair with their buttons the same way.
      If e.KeyCode = Keys.Enter Then Btn_Hora_Saida.Focus()
    End With
  End Sub

  Private Sub Txt_Hora_Chegada_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Hora_Chegada.KeyDown
    With sender
      If e.KeyCode = Keys.Enter Then Btn_Hora_Chegada.Focus()
    End With
  End Sub

  Private Sub Txt_Munck_Inicio_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Munck_Inicio.KeyDown
    With sender
      If e.KeyCode = Keys.Enter Then Btn_Hora_Inicio_Munck.Focus()
    End With
  End Sub

  Private Sub Txt_Munck_Fim_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Munck_Fim.KeyDown
    With sender
      If e.KeyCode = Keys.Enter Then Btn_Hora_Fim_Munck.Focus()
    End With
  End Sub

  Private Sub Txt_Codigo_Ordem_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Codigo_Ordem.TextChanged

  End Sub
End Class
