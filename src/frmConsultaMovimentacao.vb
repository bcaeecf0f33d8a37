Imports Modulos

''' <summary>
''' For a period and an optional vehicle, collaborator or order: the km run per vehicle and order,
''' and per movement split by the order types; the Munck hours per movement split the same way; the
''' collaborators' man-hours (each crew member gets the hours of the trip). Voided movements are left
''' out. Each list shows its total.
''' </summary>
Public Class frmConsultaMovimentacao

    ''' <summary>The order types of the split lists: ODI, ODI marked ODD, ODD, without order.</summary>
    Private ReadOnly tipos() As String = {"m.`tipo` = 'ODI' AND m.`odd` = 0", "m.`tipo` = 'ODI' AND m.`odd` = 1", "m.`tipo` = 'ODD'", "IFNULL(m.`tipo`, '') = ''"}

    ''' <summary>@p0 and @p1 the period, @p2 the vehicle, @p3 the collaborator, @p4 the order; 0 is any.</summary>
    Private Const FILTRO As String = " WHERE ISNULL(m.`data_cancelamento`) AND m.`data` BETWEEN @p0 AND @p1 AND (@p2 = 0 OR m.`id_veiculo` = @p2)" &
        " AND (@p3 = 0 OR EXISTS (SELECT 1 FROM `movto_veiculo_det` d WHERE d.`id_movto_veiculo` = m.`id` AND d.`id_colaborador` = @p3))" &
        " AND (@p4 = 0 OR EXISTS (SELECT 1 FROM `movto_veiculo_ordem` o WHERE o.`id_movto_veiculo` = m.`id` AND o.`id_ordem` = @p4))"
    ''' <summary>
    ''' One row per movement.
    ''' </summary>
    Private Const MOVTO As String = " FROM `movto_veiculo` m"
    ''' <summary>
    ''' One row per crew member of each movement, so a trip's hours count once per member: a 2-hour
    ''' trip with 3 members gives 6 man-hours.
    ''' </summary>
    Private Const EQUIPE As String = " FROM `movto_veiculo` m JOIN `movto_veiculo_det` c ON c.`id_movto_veiculo` = m.`id`"
    ''' <summary>
    ''' A missing reading counts as 0. Departure 1200 and arrival 1350 give 150; with neither
    ''' reading the movement gives 0.
    ''' </summary>
    Private Const KM As String = "IFNULL(m.`km_chegada`, 0) - IFNULL(m.`km_saida`, 0)"
    ''' <summary>
    ''' Whole minutes divided by 60, so a trip from 08:00 to 10:30 gives 150 / 60 = 2.5 hours.
    ''' </summary>
    Private Const HORAS As String = "TIMESTAMPDIFF(MINUTE, m.`hora_saida`, m.`hora_chegada`) / 60"
    ''' <summary>
    ''' Computed the same way. The per-movement Munck lists keep only rows whose end is after the
    ''' start.
    ''' </summary>
    Private Const HORAS_MUNCK As String = "TIMESTAMPDIFF(MINUTE, m.`munck_inicio`, m.`munck_fim`) / 60"

    ''' <summary>
    ''' Read on load. An empty value means there is no Vida database to search orders in.
    ''' </summary>
    Private strBdVida As String = String.Empty

    ''' <summary>
    ''' The period starts on the 1st of the current month and ends today.
    ''' </summary>
    Private Sub frmConsultaMovimentacao_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        strBdVida = classPrincipal.GetConfig("bd.integracao.vida", Nothing, "", "")
        dtpDataInicio.Value = DateSerial(Today.Year, Today.Month, 1)
        dtpDataFim.Value = Today
        Carregar(cbVeiculos, "SELECT `id`, `descricao` FROM `veiculo` ORDER BY `descricao`")
        Carregar(cbColaborador, "SELECT `id`, `nome` FROM `colaborador` ORDER BY `nome`")
    End Sub

    ''' <summary>Fills cb with "TODOS" and "00001 - name" items; IdCombo reads the code back.</summary>
    Private Sub Carregar(ByVal cb As ComboBox, ByVal strSQL As String)
        Dim rs As New ADODB.Recordset
        cb.Items.Clear()
        cb.Items.Add("TODOS")
        If classMySQL.Consultar(strSQL, rs, True, True) Then
            While Not rs.EOF
                cb.Items.Add(Format(rs.Fields(0).Value, "00000") & " - " & rs.Fields(1).Value.ToString())
                rs.MoveNext()
            End While
            rs.Close()
        End If
        cb.SelectedIndex = 0
    End Sub

    Private Function IdCombo(ByVal cb As ComboBox) As Double
        Return Val(Microsoft.VisualBasic.Left(cb.Text, 5))
    End Function

    Private Function Valores(ByVal idVeiculo As Double, ByVal idColaborador As Double) As Object()
        ' The order is the one FILTRO expects, @p0 to @p4. An empty order code gives Val("") = 0,
        ' which means no order filter.
        Return {dtpDataInicio.Value.Date, dtpDataFim.Value.Date, idVeiculo, idColaborador, Val(txtCodigoOrdem.Text)}
    End Function

    ''' <summary>The km and Munck lists by order type, of one vehicle or, with 0, of all.</summary>
    Private Sub ListarMovimentos(ByVal idVeiculo As Double)
        ' The four arrays line up by index with tipos, so changing the order of tipos means
        ' changing these arrays too. The collaborator filter still comes from the combo box, not
        ' from a list selection.
        Dim listasKm() As ListView = {lvVeiculosOdi, lvVeiculosOdiOdd, lvVeiculosOdd, lvVeiculosSemOrdem}
        Dim totaisKm() As TextBox = {txtTotalKmOdi, txtTotalKmOdiOdd, txtTotalKmOdd, txtTotalKmSemOrdem}
        Dim listasMunck() As ListView = {lvVeiculosMunckOdi, lvVeiculosMunckOdiOdd, lvVeiculosMunckOdd, lvVeiculosMunckSemOrdem}
        Dim totaisMunck() As TextBox = {txtTotalMunckHoraOdi, txtTotalMunckHoraOdiOdd, txtTotalMunckHoraOdd, txtTotalMunckHoraSemOrdem}
        For i = 0 To 3
            ' The Munck query also drops movements whose end is not after the start, including
            ' those with either time missing.
            totaisKm(i).Text = Format(PreencherLista(listasKm(i), "SELECT LPAD(m.`id`, 5, '0'), m.`data`, " & KM & MOVTO & FILTRO & " AND (" & tipos(i) & ") ORDER BY m.`data`, m.`id`",
                                                     Valores(idVeiculo, IdCombo(cbColaborador))), "#,##0.00")
            totaisMunck(i).Text = Format(PreencherLista(listasMunck(i), "SELECT LPAD(m.`id`, 5, '0'), m.`data`, " & HORAS_MUNCK & MOVTO & FILTRO & " AND (" & tipos(i) & ")" &
                                                        " AND m.`munck_fim` > m.`munck_inicio` ORDER BY m.`data`, m.`id`", Valores(idVeiculo, IdCombo(cbColaborador))), "#,##0.00")
        Next
    End Sub

    ''' <summary>The man-hour lists by order type, of one collaborator or, with 0, of all.</summary>
    Private Sub ListarColaboradores(ByVal idColaborador As Double)
        ' The extra @p3 condition on c keeps only the chosen collaborator's own crew row. FILTRO's
        ' EXISTS alone would also bring the other members of the same trip.
        Dim listas() As ListView = {lvColaboradoresOdi, lvColaboradoresOdiOdd, lvColaboradoresOdd, lvColaboradoresSemOrdem}
        Dim totais() As TextBox = {txtTotalHomemHoraOdi, txtTotalHomemHoraOdiOdd, txtTotalHomemHoraOdd, txtTotalHomemHoraSemOrdem}
        For i = 0 To 3
            totais(i).Text = Format(PreencherLista(listas(i), "SELECT LPAD(m.`id`, 5, '0'), c.`nome_colaborador`, " & HORAS & EQUIPE & FILTRO & " AND (" & tipos(i) & ")" &
                                                   " AND (@p3 = 0 OR c.`id_colaborador` = @p3) ORDER BY m.`data`, m.`id`", Valores(IdCombo(cbVeiculos), idColaborador)), "#,##0.00")
        Next
    End Sub

    Private Sub btListar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btListar.Click
        ' A range that ends before it starts is refused before anything is queried. In the vehicle
        ' list below, GREATEST(count, 1) keeps a trip without orders from dividing by zero. A 150
        ' km trip with two orders gives 75 to each. With an order filter, the @p4 condition on o
        ' keeps only that order's row.
        If dtpDataFim.Value.Date < dtpDataInicio.Value.Date Then
            MessageBox.Show("A data final não pode ser anterior à data inicial!", classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' Each order of a trip gets an even share of its km, as in modImpressao's ConsultaTransporte; a trip without orders is one row.
        txtTotalKm.Text = Format(PreencherLista(lvVeiculos, "SELECT LPAD(m.`id_veiculo`, 5, '0'), m.`descricao_veiculo`, m.`indicativo`, m.`placa`, LPAD(IFNULL(o.`id_ordem`, 0), 5, '0'), " &
                                                "o.`tipo`, o.`ordem`, o.`subordem`, SUM((" & KM & ") / GREATEST((SELECT COUNT(*) FROM `movto_veiculo_ordem` x WHERE x.`id_movto_veiculo` = m.`id`), 1))" &
                                                MOVTO & " LEFT JOIN `movto_veiculo_ordem` o ON o.`id_movto_veiculo` = m.`id`" & FILTRO & " AND (@p4 = 0 OR o.`id_ordem` = @p4) GROUP BY m.`id_veiculo`, m.`descricao_veiculo`, " &
                                                "m.`indicativo`, m.`placa`, o.`id_ordem`, o.`tipo`, o.`ordem`, o.`subordem`", Valores(IdCombo(cbVeiculos), IdCombo(cbColaborador))), "#,##0.00")
        ' The split lists start with the combo box's vehicle; selecting a row in lvVeiculos
        ' narrows them later.
        ListarMovimentos(IdCombo(cbVeiculos))
        ' One SUM(IF ...) column per entry of tipos, in the same order, then a last column with
        ' the hours of all movements, whatever their type.
        txtTotalHomemHora.Text = Format(PreencherLista(lvColaboradores, "SELECT LPAD(c.`id_colaborador`, 5, '0'), c.`nome_colaborador`, " &
                                                       String.Join(", ", tipos.Select(Function(t) "SUM(IF(" & t & ", " & HORAS & ", 0))")) & ", SUM(" & HORAS & ")" &
                                                       EQUIPE & FILTRO & " AND (@p3 = 0 OR c.`id_colaborador` = @p3) GROUP BY c.`id_colaborador`, c.`nome_colaborador`",
                                                       Valores(IdCombo(cbVeiculos), IdCombo(cbColaborador))), "#,##0.00")
        ' The man-hour split lists start with the combo box's collaborator; a row selected in
        ' lvColaboradores narrows them.
        ListarColaboradores(IdCombo(cbColaborador))
    End Sub

    Private Sub lvVeiculos_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lvVeiculos.SelectedIndexChanged
        ' The first column is the padded vehicle id, so Val reads it back. With no single row
        ' selected, the lists return to the combo box's filter. The order of the selected row is
        ' not applied; only the vehicle is.
        If lvVeiculos.SelectedItems.Count = 1 Then
            ListarMovimentos(Val(lvVeiculos.SelectedItems(0).Text))
        Else
            ListarMovimentos(IdCombo(cbVeiculos))
        End If
    End Sub

    Private Sub lvColaboradores_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lvColaboradores.SelectedIndexChanged
        ' The same for collaborators: one selected row narrows the man-hour lists to that
        ' collaborator, otherwise the combo box's choice applies.
        If lvColaboradores.SelectedItems.Count = 1 Then
            ListarColaboradores(Val(lvColaboradores.SelectedItems(0).Text))
        Else
            ListarColaboradores(IdCombo(cbColaborador))
        End If
    End Sub

    Private Sub cbVeiculos_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbVeiculos.SelectedIndexChanged, cbColaborador.SelectedIndexChanged
        btListar.PerformClick()
    End Sub

    Private Sub btRefreshVeiculos_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btRefreshVeiculos.Click
        Carregar(cbVeiculos, "SELECT `id`, `descricao` FROM `veiculo` ORDER BY `descricao`")
    End Sub

    Private Sub btRefreshColaboradores_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btRefreshColaboradores.Click
        Carregar(cbColaborador, "SELECT `id`, `nome` FROM `colaborador` ORDER BY `nome`")
    End Sub

    Private Sub btPesquisarOrdem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btPesquisarOrdem.Click
        ' The search calls LocalizarOrdem back by name, so that method must stay Public under that
        ' name.
        If strBdVida.Trim.Length = 0 Then
            MessageBox.Show("Não foi possível localizar a integração com o módulo Vida.NET!" & vbNewLine & vbNewLine &
                            "Verifique a propriedade `bd.integracao.vida` na configuração.",
                            classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            PesquisarOrdem(Me, "LocalizarOrdem", strBdVida)
        End If
    End Sub

    ''' <summary>Takes the order that the search hands back as the order filter.</summary>
    Public Sub LocalizarOrdem(ByVal id As Double)
        Dim rs As New ADODB.Recordset
        ' The order is looked up in the Vida database's cad_ordem. When it is not found, the
        ' fields keep their previous content. txtCodigoOrdem is what Valores sends as @p4; the
        ' order and sub-order boxes are for display.
        If classMySQL.Consultar("SELECT `cod_ordem`, `sub_ordem` FROM " & strBdVida & ".`cad_ordem` WHERE `id_ordem` = @p0", rs, {id}) Then
            If rs.RecordCount > 0 Then
                txtCodigoOrdem.Text = Format(id, "00000")
                txtOrdem.Text = rs("cod_ordem").Value.ToString()
                txtSubOrdem.Text = rs("sub_ordem").Value.ToString()
            End If
            rs.Close()
        End If
    End Sub

    Private Sub btLimparOrdem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btLimparOrdem.Click
        ' With the code empty, Val gives 0, so the next listing has no order filter.
        txtCodigoOrdem.Clear()
        txtOrdem.Clear()
        txtSubOrdem.Clear()
    End Sub

    Private Sub btFechar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btFechar.Click
        Close()
    End Sub

End Class
