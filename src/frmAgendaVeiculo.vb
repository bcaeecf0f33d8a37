Imports Modulos

''' <summary>
''' The vehicles' bookings of one date (agenda_veiculo): each a vehicle, a tipo_agenda and a
''' description; added and removed here.
''' </summary>
Public Class frmAgendaVeiculo

    ''' <summary>
    ''' Both combo boxes are filled before Listar runs, and the vehicle combo offers only active
    ''' vehicles (`ativo` = 1). Bookings already made for a vehicle that is now inactive still show
    ''' in the list through its join.
    ''' </summary>
    Private Sub frmAgendaVeiculo_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Carregar(cbVeiculo, "SELECT `id`, `descricao` FROM `veiculo` WHERE `ativo` = 1 ORDER BY `descricao`")
        Carregar(cbTipoAgenda, "SELECT `id`, `descricao` FROM `tipo_agenda` ORDER BY `descricao`")
        Listar()
    End Sub

    ''' <summary>Fills cb with "00001 - description" items; the code is read back by Val.</summary>
    Private Sub Carregar(ByVal cb As ComboBox, ByVal strSQL As String)
        Dim rs As New ADODB.Recordset
        cb.Items.Clear()
        ' Clearing first means a reload does not duplicate items. When the query fails, the combo
        ' box stays empty.
        If classMySQL.Consultar(strSQL, rs, True, True) Then
            While Not rs.EOF
                ' The code is padded to five digits, so id 7 with "Van" gives "00007 - Van". Val
                ' on that text reads the leading 7 and stops at the space, which is how
                ' btAdicionar turns the chosen item back into the id.
                cb.Items.Add(Format(rs("id").Value, "00000") & " - " & rs("descricao").Value.ToString())
                rs.MoveNext()
            End While
            rs.Close()
        End If
    End Sub

    ''' <summary>
    ''' Only the date part of the picker is compared, the same value btAdicionar stores. The LEFT
    ''' JOINs keep a booking whose vehicle or type row is gone, with empty cells. The first column
    ''' is the booking id, which btRemover reads from the item's Text.
    ''' </summary>
    Private Sub Listar()
        PreencherLista(lvAgenda, "SELECT a.`id`, v.`descricao`, v.`indicativo`, t.`descricao`, a.`descricao` FROM `agenda_veiculo` a " &
                       "LEFT JOIN `veiculo` v ON v.`id` = a.`id_veiculo` LEFT JOIN `tipo_agenda` t ON t.`id` = a.`id_tipo_agenda` " &
                       "WHERE a.`data` = @p0 ORDER BY v.`descricao`, a.`id`", dtpData.Value.Date)
    End Sub

    ''' <summary>
    ''' Any change of the date reloads the list for the new day.
    ''' </summary>
    Private Sub dtpData_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dtpData.ValueChanged
        Listar()
    End Sub

    Private Sub btAdicionar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btAdicionar.Click
        ' TestarCampos gives back a message naming the empty fields; an empty string means both
        ' were chosen.
        Dim sLista As String = classPrincipal.TestarCampos({cbVeiculo, cbTipoAgenda})
        If sLista.Length > 0 Then
            MessageBox.Show(sLista, "Informação requerida", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        ElseIf classMySQL.Executar("INSERT INTO `agenda_veiculo` (`data`, `id_veiculo`, `id_tipo_agenda`, `descricao`) VALUES (@p0, @p1, @p2, @p3)",
                                   {dtpData.Value.Date, Val(cbVeiculo.Text), Val(cbTipoAgenda.Text), txtDescricao.Text.Trim}) Then
            ' Only the description is cleared after a successful insert, so the vehicle and type
            ' stay chosen for the next booking.
            txtDescricao.Clear()
            Listar()
        End If
    End Sub

    Private Sub btRemover_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btRemover.Click
        ' Nothing happens with no row or several rows selected. The question defaults to its
        ' second button, so pressing Enter does not delete.
        If lvAgenda.SelectedItems.Count = 1 Then
            If MessageBox.Show("Deseja excluir o registro selecionado?", classPrincipal.strTituloMensagem, MessageBoxButtons.YesNo,
                               MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                ' The item's Text is the booking id from the first column of Listar's query.
                classMySQL.Executar("DELETE FROM `agenda_veiculo` WHERE `id` = @p0", {Val(lvAgenda.SelectedItems(0).Text)})
                Listar()
            End If
        End If
    End Sub

    Private Sub btFechar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btFechar.Click
        Close()
    End Sub

End Class
