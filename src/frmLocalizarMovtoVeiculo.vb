Imports Modulos

''' <summary>
''' Finds the vehicle movements of a period, optionally of the vehicles whose description, call sign
''' or plate holds the typed text, and opens the chosen one, or a new one, in frmMovtoVeiculo.
''' </summary>
Public Class frmLocalizarMovtoVeiculo

    ''' <summary>
    ''' The search opens on the current month so far, from its 1st day through today.
    ''' </summary>
    Private Sub frmLocalizarMovtoVeiculo_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        dtpDataInicio.Value = DateSerial(Today.Year, Today.Month, 1)
        dtpDataFim.Value = Today
    End Sub

    Private Sub btPesquisar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btPesquisar.Click
        ' Only the date parts are bound, so BETWEEN covers both end days whole. The typed text is
        ' wrapped in % to match anywhere in the description, call sign and plate joined by spaces.
        ' Blank text leaves only the period filter. The first column pads the id to five digits,
        ' and btAbrir reads it back.
        PreencherLista(lvMovimentos, "SELECT LPAD(`id`, 5, '0'), `data`, `descricao_veiculo`, `indicativo`, `placa`, `descricao_motivo_saida`, " &
                       "CONCAT_WS(' / ', `ordem`, `subordem`), IF(ISNULL(`data_cancelamento`), '', 'Inutilizado') FROM `movto_veiculo` " &
                       "WHERE `data` BETWEEN @p0 AND @p1 AND CONCAT_WS(' ', `descricao_veiculo`, `indicativo`, `placa`) LIKE @p2 ORDER BY `data`, `id`",
                       dtpDataInicio.Value.Date, dtpDataFim.Value.Date, "%" & txtVeiculo.Text.Trim & "%")
        If lvMovimentos.Items.Count = 0 Then
            MessageBox.Show("Nenhuma movimentação encontrada.", classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub btNovo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btNovo.Click
        Dim f As New frmMovtoVeiculo
        f.Show(Me)
    End Sub

    ''' <summary>
    ''' The button and a double-click on the list share this handler, and they act only when exactly
    ''' one movement is selected.
    ''' </summary>
    Private Sub btAbrir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btAbrir.Click, lvMovimentos.DoubleClick
        If lvMovimentos.SelectedItems.Count = 1 Then
            Dim f As New frmMovtoVeiculo
            f.Show(Me)
            ' Val turns a padded id such as "00042" into 42. Show runs the new form's Load first,
            ' which clears it for a new record, so the record is located after Show to keep it
            ' from being wiped.
            f.Localizar(Val(lvMovimentos.SelectedItems(0).Text))
        End If
    End Sub

    Private Sub btFechar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btFechar.Click
        Close()
    End Sub

End Class
