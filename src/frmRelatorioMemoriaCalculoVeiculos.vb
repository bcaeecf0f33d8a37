' Windows form that gathers a date period and an optional vehicle, then passes them to the print
' routine in modImpressao. A vehicle is chosen either by typing its code and pressing Enter, or
' through the search opened by F3 or the find button, which is given the name of LocalizarVeiculo.
' The two date pickers keep start no later than end, and Load fills both from the "ano_mes"
' setting.
Imports Modulos.classPrincipal
Imports Modulos.classMySQL

Public Class frmRelatorioMemoriaCalculoVeiculos

    Private Sub btFechar_Click(sender As Object, e As EventArgs) Handles btFechar.Click
        Me.Close()
    End Sub

    Private Sub btImprimir_Click(sender As Object, e As EventArgs) Handles btImprimir.Click
        ' The vehicle boxes are passed as shown, so an empty code reaches the print routine as an
        ' empty string.
        modImpressao.ImprimirMemoriaCalculoVeiculos(Me, dtpPeriodoInicio.Value, dtpPeriodoFim.Value, txtCodigoVeiculo.Text, txtDescricaoVeiculo.Text, txtPlacaVeiculo.Text, False)
    End Sub

    Private Sub btLimparVeiculo_Click(sender As Object, e As EventArgs) Handles btLimparVeiculo.Click
        LimparVeiculo()

        txtCodigoVeiculo.Select()
    End Sub

    Private Sub btLocalizarVeiculo_Click(sender As Object, e As EventArgs) Handles btLocalizarVeiculo.Click
        ' The search receives the public method name as a string, so renaming LocalizarVeiculo
        ' requires changing this text as well.
        modPesquisa.PesquisarVeiculo(Me, "LocalizarVeiculo", "")
    End Sub

    Private Sub dtpPeriodoInicio_ValueChanged(sender As Object, e As EventArgs) Handles dtpPeriodoInicio.ValueChanged
        ' Moving the other picker raises its ValueChanged, which then finds the order valid and
        ' stops.
        If dtpPeriodoFim.Value < dtpPeriodoInicio.Value Then dtpPeriodoFim.Value = dtpPeriodoInicio.Value
    End Sub

    Private Sub dtpPeriodoFim_ValueChanged(sender As Object, e As EventArgs) Handles dtpPeriodoFim.ValueChanged
        If dtpPeriodoFim.Value < dtpPeriodoInicio.Value Then dtpPeriodoInicio.Value = dtpPeriodoFim.Value
    End Sub

    Private Sub frmRelatorioMemoriaCalculoVeiculos_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Assumes the form was shown with an owner.
        Me.Owner.BringToFront()

        Me.Dispose()
    End Sub

    Private Sub frmRelatorioMemoriaCalculoVeiculos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim vMesReferencia As String

        vMesReferencia = GetConfig("ano_mes", Nothing, "", "")

        If vMesReferencia <> "" Then
            ' Expects the year in the first four characters and the month in the last two, e.g.
            ' "202403" gives 1 March 2024.
            dtpPeriodoInicio.Value = DateSerial(Strings.Left(vMesReferencia, 4), Strings.Right(vMesReferencia, 2), 1)
            ' Day 0 of the next month is the last day of this one: DateSerial(2024, 4, 0) gives 31
            ' March 2024.
            dtpPeriodoFim.Value = DateSerial(Strings.Left(vMesReferencia, 4), Strings.Right(vMesReferencia, 2) + 1, 0)
        End If
    End Sub

    Private Sub LimparVeiculo()
        txtCodigoVeiculo.Clear()
        txtDescricaoVeiculo.Clear()
        txtPlacaVeiculo.Clear()
    End Sub

    Public Sub LocalizarVeiculo(pIdVeiculo As Integer)
        Dim vSQL As String
        Dim rs As New ADODB.Recordset

        ' Clearing first leaves all three boxes empty when the id is not found or the query fails.
        LimparVeiculo()

        vSQL = "SELECT `descricao`, `placa` "
        vSQL &= "FROM `veiculo` "
        vSQL &= "WHERE `id` = " & pIdVeiculo & " "

        If Consultar(vSQL, rs, True, True) Then
            If rs.RecordCount > 0 Then
                ' Shows the id zero-padded, e.g. 42 becomes "00042".
                txtCodigoVeiculo.Text = Strings.Format(pIdVeiculo, "00000")
                txtDescricaoVeiculo.Text = rs.Fields("descricao").Value.ToString
                txtPlacaVeiculo.Text = rs.Fields("placa").Value.ToString
            End If
        End If

        txtCodigoVeiculo.Select()
        txtCodigoVeiculo.SelectAll()
    End Sub

    Private Sub txtCodigoVeiculo_GotFocus(sender As Object, e As EventArgs) Handles txtCodigoVeiculo.GotFocus
        txtCodigoVeiculo.SelectAll()
    End Sub

    Private Sub txtCodigoVeiculo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoVeiculo.KeyDown
        If e.KeyCode = Keys.F3 Then
            e.SuppressKeyPress = True
            modPesquisa.PesquisarVeiculo(Me, "LocalizarVeiculo", "")
        End If

        If e.KeyCode = Keys.Enter And txtCodigoVeiculo.Text <> "" Then
            e.SuppressKeyPress = True
            ' The text is converted implicitly to the Integer parameter.
            LocalizarVeiculo(txtCodigoVeiculo.Text)
        End If
    End Sub

    Private Sub txtCodigoVeiculo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoVeiculo.KeyPress
        SomenteInteger(e.KeyChar, txtCodigoVeiculo, False)
    End Sub
End Class
