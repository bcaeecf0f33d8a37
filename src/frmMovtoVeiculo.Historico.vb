' Loads, records and shows the history and order lines of a vehicle movement, reading and writing
' MySQL tables through ADODB recordsets via Consultar and Executar. LocalizarHistorico and
' LocalizarOrdemDet_List rebuild the Lst_Historico and Lst_Ordem list views from the tables for a
' given movement id. AddHistorico inserts one history row and appends it to Lst_Historico, and
' Inutilizar and AddListOrdem call it after their own writes succeed. AddHistoricoLinkCenter
' copies a history text into the os_historico table of the database named by istr_Bd_LinkCenter,
' once for each OS linked to the movement. Txt_Codigo_Principal holds the current movement id that
' most of these methods read, and every method reports failures the same way: the last
' dbConnection error if there is one, otherwise the exception message.
Imports ADODB
Imports Modulos.classPrincipal
Imports Modulos.classEmail
Imports Modulos.classMySQL
Imports System.Data.OleDb
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class frmMovtoVeiculo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears Lst_Historico and refills it with one row per history entry of the given movement, in
    ''' three columns: date, text and user name.
    ''' </summary>
    Private Sub LocalizarHistorico(ByVal id_movto As Double)
        Dim dateData As New Date
        Dim strHistorico As String = String.Empty
        Dim strUsuario As String = String.Empty
        Dim strComando As String = String.Empty
        Dim rsHistorico As New Recordset

        Try

            Lst_Historico.Items.Clear()

            ' Sorting by data descending puts the newest entry at the top, while AddHistorico
            ' appends new entries at the bottom until the list is reloaded.
            strComando = "SELECT * FROM `movto_veiculo_historico` " & _
                         "WHERE `id_movto_veiculo` = " & id_movto & " " & _
                         "ORDER BY `data` DESC"
            ' Rows are read only when Consultar returns True and the recordset is open; otherwise
            ' the list stays empty.
            If Consultar(strComando, rsHistorico, True, True) Then
                With rsHistorico
                    ' A recordset that did not open is skipped.
                    If .State = ObjectStateEnum.adStateOpen Then
                        If .RecordCount > 0 Then
                            While Not .EOF
                                ' A null date falls back to the value 01/01/1900 00:00:00, and
                                ' null text or user fields become empty strings, so every row
                                ' still fills all three columns.
                                dateData = IIf(IsDBNull(.Fields("data").Value), "01/01/1900 00:00:00", .Fields("data").Value)
                                strHistorico = IIf(IsDBNull(.Fields("historico").Value), "", .Fields("historico").Value)
                                strUsuario = IIf(IsDBNull(.Fields("nome_usuario").Value), "", .Fields("nome_usuario").Value)
                                ' The date becomes the item text, and the next two SubItems.Add
                                ' calls target this new item through Items.Count - 1.
                                Lst_Historico.Items.Add(Format(dateData, "dd/MM/yyyy HH:mm:ss"))
                                Lst_Historico.Items(Lst_Historico.Items.Count - 1).SubItems.Add(strHistorico)
                                Lst_Historico.Items(Lst_Historico.Items.Count - 1).SubItems.Add(strUsuario)
                                .MoveNext()
                            End While
                        End If
                        ' The recordset is closed only when it was opened.
                        .Close()
                    End If
                End With
            End If
        Catch ex As Exception
            ' When the ADO connection holds errors, the last one in its collection is shown;
            ' otherwise the .NET exception message is shown.
            With dbConnection
                If .Errors.Count > 0 Then
                    MessageBox.Show("Erro: " & .Errors(.Errors.Count - 1).Description, _
                               strTituloMensagem, _
                               MessageBoxButtons.OK, _
                               MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Erro: " & ex.Message, _
                                    strTituloMensagem, _
                                    MessageBoxButtons.OK, _
                                    MessageBoxIcon.Error)
                End If
            End With
        Finally
            ' Releases the recordset reference whether the load succeeded or failed.
            rsHistorico = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Clears Lst_Ordem and refills it from movto_veiculo_ordem with columns: order code, ordem,
    ''' subordem, tipo, ODD flag, descricao and the detail row id. AddListOrdem appends rows with
    ''' the same layout and reads column 0 back as an integer.
    ''' </summary>
    Private Sub LocalizarOrdemDet_List(ByVal id_movto_veiculo As Double)
        Dim id_ordem_det As Double = 0
        Dim id_ordem As Double = 0
        Dim strOrdem As String = String.Empty
        Dim strSubOrdem As String = String.Empty
        Dim strTipo As String = String.Empty
        Dim strDescricao As String = String.Empty
        Dim iODD As Integer = 0
        Dim strComando As String = String.Empty
        Dim rsOrdens As New Recordset

        Try

            Lst_Ordem.Items.Clear()

            strComando = "SELECT * FROM `movto_veiculo_ordem` " & _
                         "WHERE `id_movto_veiculo` = " & id_movto_veiculo
            If Consultar(strComando, rsOrdens, True, True) Then
                With rsOrdens
                    If .State = ObjectStateEnum.adStateOpen Then
                        If .RecordCount > 0 Then
                            While Not .EOF
                                id_ordem_det = IIf(IsDBNull(.Fields("id").Value), 0, .Fields("id").Value)
                                id_ordem = IIf(IsDBNull(.Fields("id_ordem").Value), 0, .Fields("id_ordem").Value)
                                strOrdem = IIf(IsDBNull(.Fields("ordem").Value), "", .Fields("ordem").Value)
                                strSubOrdem = IIf(IsDBNull(.Fields("subordem").Value), "", .Fields("subordem").Value)
                                strTipo = IIf(IsDBNull(.Fields("tipo").Value), "", .Fields("tipo").Value)
                                strDescricao = IIf(IsDBNull(.Fields("descricao").Value), "", .Fields("descricao").Value)
                                ' The odd value goes through CDbl and then CInt, so a numeric
                                ' field of any type is accepted; a null becomes 0.
                                iODD = CInt(CDbl(IIf(IsDBNull(.Fields("odd").Value), 0, .Fields("odd").Value)))
                                ' The order code is padded to five digits, for example 42 becomes
                                ' "00042". AddListOrdem's duplicate check parses it back with
                                ' CInt, so it compares as 42.
                                Lst_Ordem.Items.Add(Format(id_ordem, "00000"))
                                Lst_Ordem.Items(Lst_Ordem.Items.Count - 1).SubItems.Add(strOrdem)
                                Lst_Ordem.Items(Lst_Ordem.Items.Count - 1).SubItems.Add(strSubOrdem)
                                Lst_Ordem.Items(Lst_Ordem.Items.Count - 1).SubItems.Add(strTipo)
                                ' Only an odd value of exactly 1 shows "S"; any other value,
                                ' including a null, shows "N".
                                Lst_Ordem.Items(Lst_Ordem.Items.Count - 1).SubItems.Add(IIf((iODD = 1), "S", "N"))
                                Lst_Ordem.Items(Lst_Ordem.Items.Count - 1).SubItems.Add(strDescricao)
                                ' The last column keeps the movto_veiculo_ordem row id, unpadded.
                                Lst_Ordem.Items(Lst_Ordem.Items.Count - 1).SubItems.Add(id_ordem_det.ToString)
                                .MoveNext()
                            End While
                        End If
                        .Close()
                    End If
                End With
            End If
        Catch ex As Exception
            With dbConnection
                If .Errors.Count > 0 Then
                    MessageBox.Show("Erro: " & .Errors(.Errors.Count - 1).Description, _
                               strTituloMensagem, _
                               MessageBoxButtons.OK, _
                               MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Erro: " & ex.Message, _
                                    strTituloMensagem, _
                                    MessageBoxButtons.OK, _
                                    MessageBoxIcon.Error)
                End If
            End With
        Finally
            rsOrdens = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Marks the current movement as cancelled by setting data_cancelamento to the server's
    ''' CURRENT_TIMESTAMP(). On success it clears the form and records a history entry.
    ''' </summary>
    Public Sub Inutilizar()
        Dim iMovto As Double = 0
        Dim strComando As String = String.Empty

        Try

            ' Non-numeric or empty code text gives 0, and the update then targets id 0.
            iMovto = IIf(IsNumeric(Txt_Codigo_Principal.Text), Txt_Codigo_Principal.Text, 0)
            ' The trace message is written before the update runs, so it is recorded whether or
            ' not the update succeeds. The id is padded to five digits, for example 7 becomes
            ' "00007".
            GravaRastreamento("Movto de Veículos N.º " & Format(iMovto, "00000") & " inutilizado.")
            strComando = "UPDATE `movto_veiculo` " & _
                         "SET `data_cancelamento` = CURRENT_TIMESTAMP() " & _
                         "WHERE `id` = " & iMovto
            If Executar(strComando, True, True, 0) Then
                Modulos.classPrincipal.LimparForm(Me)
                ' Runs only when the update succeeded, after the form reset, which is why it uses
                ' the id captured before the reset.
                AddHistorico(iMovto, "INUTILIZADO/CANCELADO")
            End If

        Catch ex As Exception
            With dbConnection
                If .Errors.Count > 0 Then
                    MessageBox.Show("Erro: " & .Errors(.Errors.Count - 1).Description, _
                               strTituloMensagem, _
                               MessageBoxButtons.OK, _
                               MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Erro: " & ex.Message, _
                                    strTituloMensagem, _
                                    MessageBoxButtons.OK, _
                                    MessageBoxIcon.Error)
                End If
            End With
        End Try
    End Sub

    ''' <summary>
    ''' Inserts one history row with the server time from GetDataHoraMySQL and the current user's id
    ''' and name. On success it appends the same values to Lst_Historico, so the list matches the
    ''' table without a reload.
    ''' </summary>
    Private Sub AddHistorico(ByVal id_movto As Double, ByVal historico As String)
        Dim strComando As String = String.Empty
        Dim datehora As Date

        Try
            ' The time is read once and used both in the INSERT and in the list row, so both hold
            ' the same value.
            datehora = GetDataHoraMySQL()
            ' Uses MySQL's INSERT ... SET form. Text values go through SetStringMySql and the date
            ' through SetDateMySql before being placed in quotes.
            strComando = "INSERT INTO `movto_veiculo_historico` SET" & vbNewLine & _
                         "  `id_movto_veiculo` = " & id_movto & vbNewLine & _
                         ", `historico` = '" & SetStringMySql(historico, False) & "'" & vbNewLine & _
                         ", `data` = '" & SetDateMySql(datehora, True) & "'" & vbNewLine & _
                         ", `id_usuario` = " & usuario.id & vbNewLine & _
                         ", `nome_usuario` = '" & SetStringMySql(FirstToUpper(usuario.nome), False) & "'"

            ' The list row is added only when Executar reports success. The user name passes
            ' through FirstToUpper both in the table and in the list.
            If Executar(strComando, True, True, 0) Then
                Lst_Historico.Items.Add(Format(datehora, "dd/MM/yyyy HH:mm:ss"))
                Lst_Historico.Items(Lst_Historico.Items.Count - 1).SubItems.Add(historico)
                Lst_Historico.Items(Lst_Historico.Items.Count - 1).SubItems.Add(FirstToUpper(usuario.nome))
            End If
        Catch ex As Exception
            With dbConnection
                If .Errors.Count > 0 Then
                    MessageBox.Show("Erro: " & .Errors(.Errors.Count - 1).Description, _
                               strTituloMensagem, _
                               MessageBoxButtons.OK, _
                               MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Erro: " & ex.Message, _
                                    strTituloMensagem, _
                                    MessageBoxButtons.OK, _
                                    MessageBoxIcon.Error)
                End If
            End With
        End Try
    End Sub

    ''' <summary>
    ''' For each OS linked to the current movement, inserts the given text into os_historico in the
    ''' database named by istr_Bd_LinkCenter. It does nothing when the movement code is non-numeric
    ''' or not above zero.
    ''' </summary>
    Private Sub AddHistoricoLinkCenter(ByVal historico As String)
        Dim iOS As Double = 0
        Dim iOSAtendimento As Double = 0
        Dim strComando As String = String.Empty
        Dim rsOS As New Recordset

        Try

            If CDbl(IIf(IsNumeric(Txt_Codigo_Principal.Text), Txt_Codigo_Principal.Text, 0)) > 0 Then
                ' The aliases turn id_os into id_sub and protocolo into id, the two columns that
                ' identify a row of the os table in the inserts below.
                strComando = "SELECT `id_os` `id_sub`, `protocolo` `id` FROM `movto_veiculo_os` " & _
                             "WHERE `id_movto_veiculo` = " & CDbl(Txt_Codigo_Principal.Text)
                If Consultar(strComando, rsOS, True, True) Then
                    With rsOS
                        If .State = ObjectStateEnum.adStateOpen Then
                            If .RecordCount > 0 Then
                                While Not .EOF
                                    iOS = IIf(IsDBNull(.Fields("id_sub").Value), 0, .Fields("id_sub").Value)
                                    iOSAtendimento = IIf(IsDBNull(.Fields("id").Value), 0, .Fields("id").Value)
                                    ' id_uc, id_consumidor and id_reclamante are copied through
                                    ' subqueries from the os row whose id and id_sub match this
                                    ' link, and the row is stamped with CURRENT_TIMESTAMP() and
                                    ' the current user.
                                    strComando = "INSERT INTO " & istr_Bd_LinkCenter & ".`os_historico` SET" & vbNewLine & _
                                                 "  `historico` = '" & SetStringMySql(historico, False) & "'" & vbNewLine & _
                                                 ", `data` = CURRENT_TIMESTAMP()" & vbNewLine & _
                                                 ", `id_uc` = (SELECT `id_uc` FROM " & istr_Bd_LinkCenter & ".`os` WHERE `id` = " & iOSAtendimento & " AND `id_sub` = " & iOS & ")" & vbNewLine & _
                                                 ", `id_consumidor` = (SELECT `id_consumidor` FROM " & istr_Bd_LinkCenter & ".`os` WHERE `id` = " & iOSAtendimento & " AND `id_sub` = " & iOS & ")" & vbNewLine & _
                                                 ", `id_reclamante` = (SELECT `id_reclamante` FROM " & istr_Bd_LinkCenter & ".`os` WHERE `id` = " & iOSAtendimento & " AND `id_sub` = " & iOS & ")" & vbNewLine & _
                                                 ", `id_atendimento` = " & iOSAtendimento & vbNewLine & _
                                                 ", `id_sub` = " & iOS & vbNewLine & _
                                                 ", `id_usuario` = " & usuario.id & vbNewLine & _
                                                 ", `data_hora_usuario` = CURRENT_TIMESTAMP()"

                                    ' Executar's result is not checked, so the loop moves on to
                                    ' the next linked OS even when an insert fails.
                                    Executar(strComando, True, True, 0)
                                    .MoveNext()
                                End While
                            End If
                            .Close()
                        End If
                    End With
                End If
            End If

        Catch ex As Exception
            With dbConnection
                If .Errors.Count > 0 Then
                    MessageBox.Show("Erro: " & .Errors(.Errors.Count - 1).Description, _
                               strTituloMensagem, _
                               MessageBoxButtons.OK, _
                               MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Erro: " & ex.Message, _
                                    strTituloMensagem, _
                                    MessageBoxButtons.OK, _
                                    MessageBoxIcon.Error)
                End If
            End With
        End Try
    End Sub

    ''' <summary>
    ''' Saves the order fields as a detail row of the movement, records it in the history, appends
    ''' it to Lst_Ordem, copies the order onto the movement header, and clears the fields for the
    ''' next entry. The movement must already have a code, so an unsaved movement is offered to
    ''' Salvar first.
    ''' </summary>
    Private Sub AddListOrdem()
        Dim result As Boolean = True
        Dim strComando As String = String.Empty

        Try
            If Txt_Codigo_Principal.Text.Length = 0 Then
                If MessageBox.Show("É necessário salvar o documento antes de continuar." & vbNewLine & _
                                   "Deseja salvar agora?", _
                                   strTituloMensagem, _
                                   MessageBoxButtons.YesNo, _
                                   MessageBoxIcon.Question, _
                                   MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                    ' The flow continues only when Salvar(False) returns True; declining the
                    ' prompt also stops it.
                    If Salvar(False) Then
                        result = True
                    Else
                        result = False
                    End If
                Else
                    result = False
                End If
            End If
            ' The sub-order is checked also when the save happened just above.
            If result And Txt_Sub_Ordem.Text.Length = 0 Then
                MessageBox.Show("Favor verificar a sub ordem.", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)
                result = False
            End If

            If result Then

                ' Before saving, every listed row's column 0 is compared as an integer with
                ' Txt_Codigo_Ordem; a match shows a message and leaves without writing anything.
                For Each lstOrdemItem As ListViewItem In Lst_Ordem.Items
                    If CInt(lstOrdemItem.SubItems.Item(0).Text) = CInt(Txt_Codigo_Ordem.Text) Then
                        MsgBox("Essa Ordem/SubOrdem já está selecionada para esse veículo.", vbInformation + vbOKOnly, "Atenção")
                        Exit Sub
                    End If
                Next

                ' With a detail id and a movement code present, the existing row is updated;
                ' otherwise a new row is inserted. Both cases share the same SET list.
                If Txt_Codigo_Ordem_Det.Text.Length > 0 And Txt_Codigo_Principal.Text.Length > 0 Then
                    strComando = "UPDATE `movto_veiculo_ordem` SET"
                Else
                    strComando = "INSERT INTO `movto_veiculo_ordem` SET"
                End If

                ' CDbl on a non-numeric code raises an exception here, which the Catch block
                ' reports, and nothing is written.
                strComando = strComando & "  `id_movto_veiculo` = " & CDbl(Txt_Codigo_Principal.Text) & vbNewLine & _
                             ", `id_ordem` = " & CDbl(Txt_Codigo_Ordem.Text) & vbNewLine & _
                             ", `ordem` = '" & SetStringMySql(Txt_Ordem.Text, False) & "'" & vbNewLine & _
                             ", `subordem` = '" & SetStringMySql(Txt_Sub_Ordem.Text, False) & "'" & vbNewLine & _
                             ", `descricao` = '" & SetStringMySql(Txt_Descricao_Ordem.Text, False) & "'" & vbNewLine & _
                             ", `tipo` = '" & SetStringMySql(Txt_Tipo_Ordem.Text, False) & "'" & vbNewLine & _
                             ", `odd` = " & IIf(Chk_ODD.Checked, 1, 0)


                ' Only the update gets a WHERE clause, limited to the detail row id.
                If Txt_Codigo_Ordem_Det.Text.Length > 0 And Txt_Codigo_Principal.Text.Length > 0 Then
                    strComando = strComando & " WHERE `id` = " & CDbl(Txt_Codigo_Ordem_Det.Text)
                End If

                If Executar(strComando, True, True, 0) Then
                    ' An empty detail id means an insert happened, so the new id is read with
                    ' GetLastInsertID and kept for the list's last column.
                    If Txt_Codigo_Ordem_Det.Text.Trim.Length = 0 Then
                        Txt_Codigo_Ordem_Det.Text = GetLastInsertID("movto_veiculo_ordem")
                        ' The history text combines tipo, ordem and subordem; for example tipo X,
                        ' ordem A and sub-order B give "INCLUSÃO DE X (ORDEM: A / SUB-ORDEM: B)".
                        ' The movement code text is converted to the Double parameter.
                        AddHistorico(Txt_Codigo_Principal.Text, "INCLUSÃO DE " & Txt_Tipo_Ordem.Text & " (ORDEM: " & Txt_Ordem.Text & " / SUB-ORDEM: " & Txt_Sub_Ordem.Text & ")")
                    Else
                        AddHistorico(Txt_Codigo_Principal.Text, "ALTERAÇÃO DE " & Txt_Tipo_Ordem.Text & " (ORDEM: " & Txt_Ordem.Text & " / SUB-ORDEM: " & Txt_Sub_Ordem.Text & ")")
                    End If
                    ' A new list row is appended after both an insert and an update. Its code
                    ' column is CStr(CInt(...)), so "00042" is shown as "42", unlike the padded
                    ' rows loaded by LocalizarOrdemDet_List.
                    Lst_Ordem.Items.Add(CStr(CInt(Txt_Codigo_Ordem.Text)))
                    Lst_Ordem.Items(Lst_Ordem.Items.Count - 1).SubItems.Add(Txt_Ordem.Text)
                    Lst_Ordem.Items(Lst_Ordem.Items.Count - 1).SubItems.Add(Txt_Sub_Ordem.Text)
                    Lst_Ordem.Items(Lst_Ordem.Items.Count - 1).SubItems.Add(Txt_Tipo_Ordem.Text)
                    Lst_Ordem.Items(Lst_Ordem.Items.Count - 1).SubItems.Add(IIf(Chk_ODD.Checked, "S", "N"))
                    Lst_Ordem.Items(Lst_Ordem.Items.Count - 1).SubItems.Add(Txt_Descricao_Ordem.Text)
                    Lst_Ordem.Items(Lst_Ordem.Items.Count - 1).SubItems.Add(Txt_Codigo_Ordem_Det.Text)
                Else
                    ' A failed detail save leaves the header and the order fields as they are.
                    Exit Sub
                End If

                ' The movement header always takes the fields of the order handled most recently,
                ' replacing whatever it held before. This runs only when the detail save above
                ' succeeded.
                strComando = "UPDATE `movto_veiculo` SET `id_ordem` =" & CDbl(Txt_Codigo_Ordem.Text) & _
                             ", `ordem` ='" & SetStringMySql(Txt_Ordem.Text, False) & "'" & _
                             ", `subordem` ='" & SetStringMySql(Txt_Sub_Ordem.Text, False) & "'" & _
                             ",  `tipo` ='" & SetStringMySql(Txt_Tipo_Ordem.Text, False) & "'" & _
                             ", `odd` = " & IIf(Chk_ODD.Checked, 1, 0) & _
                             " WHERE `id` = " & CDbl(Txt_Codigo_Principal.Text)

                ' The header update's result is not checked, and the header text boxes below are
                ' set either way.
                Executar(strComando, True, True, 0)
                Txt_Tipo_Ordem_Cabec.Text = Txt_Tipo_Ordem.Text
                ' The header ODD box receives 1 or 0, not the S/N shown in the list.
                Txt_ODD_Cabec.Text = IIf(Chk_ODD.Checked, 1, 0)
                ' Clearing the detail id makes the next call insert rather than update, and focus
                ' returns to the order code for the next entry.
                Txt_Codigo_Ordem.Clear()
                Txt_Descricao_Ordem.Clear()
                Txt_Ordem.Clear()
                Txt_Sub_Ordem.Clear()
                Txt_Tipo_Ordem.Clear()
                Txt_Codigo_Ordem_Det.Clear()
                Chk_ODD.Checked = False
                Txt_Codigo_Ordem.Select()
            End If
        Catch ex As Exception
            With dbConnection
                If .Errors.Count > 0 Then
                    MessageBox.Show("Erro: " & .Errors(.Errors.Count - 1).Description, _
                               strTituloMensagem, _
                               MessageBoxButtons.OK, _
                               MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Erro: " & ex.Message, _
                                    strTituloMensagem, _
                                    MessageBoxButtons.OK, _
                                    MessageBoxIcon.Error)
                End If
            End With
        End Try
    End Sub

End Class
