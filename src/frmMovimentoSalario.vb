Imports Modulos

''' <summary>
''' Os valores do mês de um colaborador em colaborador_salario, que a importação da planilha de
''' salários grava e que o encerramento mensal e os relatórios de salários leem.
''' </summary>
Public Class frmMovimentoSalario

    ''' <summary>As colunas de valores de colaborador_salario, na ordem da planilha de salários.</summary>
    Public Shared ReadOnly Colunas() As String = {"salario_vantagens", "ferias", "um_terco", "decimo_terceiro", "inss", "fgts",
                                                  "conv_medico", "conv_odonto", "seguro_vida", "vale_alimentacao", "horas_mes"}

    ''' <summary>
    ''' Returns the eleven value boxes in the same order as Colunas, so index i of one always
    ''' matches index i of the other; Localizar and Salvar rely on this pairing, and any reorder or
    ''' new column must change both arrays together.
    ''' </summary>
    Private Function Campos() As TextBox()
        Return {txtSalarioVantagens, txtFerias, txtUmTerco, txtDecimoTerceiro, txtInss, txtFgts,
                txtConvMedico, txtConvOdonto, txtSeguroVida, txtValeAlimentacao, txtHorasMes}
    End Function

    ''' <summary>
    ''' Grava (id 0: inclui) os valores do mês de um colaborador. O SET é avaliado da esquerda
    ''' para a direita, então os valores por hora dividem os valores já gravados no mesmo comando.
    ''' </summary>
    Public Shared Function GravarSalario(id As Double, anoMes As Integer, idColaborador As Double, valores() As Double, importado As Integer) As Boolean
        ' Fixed parameters take @p0 to @p2 in this order, so the loop below numbers the value
        ' columns from @p3.
        Dim parametros As New List(Of Object) From {anoMes, idColaborador, importado}
        Dim sql As String = If(id > 0, "UPDATE", "INSERT INTO") & " `colaborador_salario` SET `ano_mes` = @p0, `id_colaborador` = @p1, `importado` = @p2"
        ' Reads valores(i) for each of the eleven columns, so valores needs at least that many
        ' entries or the indexing fails.
        For i = 0 To Colunas.Length - 1
            sql &= ", `" & Colunas(i) & "` = @p" & (i + 3)
            parametros.Add(valores(i))
        Next
        ' NULLIF turns zero hours into NULL, so each per-hour value becomes NULL instead of a
        ' division error; custo_hora then also ends up NULL, because any sum with NULL is NULL in
        ' MySQL.
        sql &= ", `remuneracao_hora` = `salario_vantagens` / NULLIF(`horas_mes`, 0)" &
               ", `encargos_hora` = (`ferias` + `um_terco` + `decimo_terceiro` + `inss` + `fgts`) / NULLIF(`horas_mes`, 0)" &
               ", `beneficios_hora` = (`conv_medico` + `conv_odonto` + `seguro_vida` + `vale_alimentacao`) / NULLIF(`horas_mes`, 0)" &
               ", `custo_hora` = `remuneracao_hora` + `encargos_hora` + `beneficios_hora`"
        If id > 0 Then
            ' The id parameter comes last, so its number equals the count so far: 3 fixed plus 11
            ' columns gives @p14.
            sql &= " WHERE `id` = @p" & parametros.Count
            parametros.Add(id)
        End If
        Return classMySQL.Executar(sql, parametros.ToArray())
    End Function

    Private Sub frmMovimentoSalario_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A form opened without a loaded record starts in new-record mode.
        If txtCodigoPrincipal.Text = "" Then btNovo.PerformClick()
    End Sub

    Private Sub btNovo_Click(sender As Object, e As EventArgs) Handles btNovo.Click
        classPrincipal.LimparForm(Me)
        Dim anoMes As String = classPrincipal.GetConfig("ano_mes", Nothing, "", "")
        ' The configured month is read as text, with its first four characters taken as the year
        ' and its last two as the month; a shorter or non-numeric value makes CInt fail here.
        dtpMesAno.Value = DateSerial(CInt(Strings.Left(anoMes, 4)), CInt(Strings.Right(anoMes, 2)), 1)
        For Each campo In Campos()
            ' Every value box starts at zero, so a save with no typing writes zeros rather than
            ' failing the numeric checks.
            campo.Text = "0,00"
        Next
        txtCodigoColaborador.Select()
    End Sub

    Private Sub btSalvar_Click(sender As Object, e As EventArgs) Handles btSalvar.Click
        Salvar()
    End Sub

    Private Sub btExcluir_Click(sender As Object, e As EventArgs) Handles btExcluir.Click
        ' Deletion is offered only after a record has been loaded or saved, which fills the code
        ' box.
        If txtCodigoPrincipal.Text <> "" Then Excluir(CDbl(txtCodigoPrincipal.Text))
    End Sub

    Private Sub btImprimir_Click(sender As Object, e As EventArgs) Handles btImprimir.Click
        Dim f As New frmRelSalario
        f.Show(Me)
    End Sub

    Private Sub btPesquisar_Click(sender As Object, e As EventArgs) Handles btPesquisar.Click
        With New Apoio.UI.frmPesquisaSimples
            .p1FormOrigem = Me
            ' The search form is given the method name as a string, so renaming Localizar or
            ' making it non-public is not caught by the compiler.
            .p2MetodoOrigem = "Localizar"
            .p3Tabela = "colaborador_salario"
            .p4CriterioOpcional = ""
            .p5OrdemListagem = "ano_mes, id_colaborador"
            .p6Colunas = New String(,) {{"Código", "D"}, {"Mês/Ano", "D"}, {"Cód. Colaborador", "D"}, {"Horas Mês", "D"}, {"Custo Hora", "D"}}
            .p7ColunasLista = {"id", "ano_mes", "id_colaborador", "horas_mes", "custo_hora"}
            .p8ColunasFiltro = {"id", "ano_mes", "id_colaborador", "horas_mes", "custo_hora"}
            .p9RetornarResultado = True
            .Show(Me)
        End With
    End Sub

    Private Sub btLocalizarColaborador_Click(sender As Object, e As EventArgs) Handles btLocalizarColaborador.Click
        ' Passes LocalizarColaborador by name together with a filter limited to active employees.
        PesquisarColaborador(Me, "LocalizarColaborador", "ativo=1")
    End Sub

    Private Sub txtCodigoColaborador_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoColaborador.KeyDown
        If e.KeyCode = Keys.Enter And txtCodigoColaborador.Text <> "" Then
            e.SuppressKeyPress = True
            ' Val reads the leading digits, so text like "12a" looks up employee 12.
            LocalizarColaborador(Val(txtCodigoColaborador.Text))
        ElseIf e.KeyCode = Keys.F3 Then
            btLocalizarColaborador.PerformClick()
        End If
    End Sub

    Private Sub txtValor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtSalarioVantagens.KeyPress, txtFerias.KeyPress, txtUmTerco.KeyPress,
            txtDecimoTerceiro.KeyPress, txtInss.KeyPress, txtFgts.KeyPress, txtConvMedico.KeyPress, txtConvOdonto.KeyPress, txtSeguroVida.KeyPress,
            txtValeAlimentacao.KeyPress, txtHorasMes.KeyPress
        classPrincipal.SomenteDouble(e.KeyChar, sender, False)
    End Sub

    Public Sub LocalizarColaborador(id As Double)
        Dim rs As New ADODB.Recordset
        txtNomeColaborador.Clear()
        ' AndAlso skips RecordCount when the query itself fails; either way an unknown employee
        ' clears the code box and leaves the name empty.
        If classMySQL.Consultar("SELECT `nome` FROM `colaborador` WHERE `id` = @p0", rs, {id}) AndAlso rs.RecordCount > 0 Then
            txtCodigoColaborador.Text = Format(id, "00000")
            txtNomeColaborador.Text = rs("nome").Value.ToString()
        Else
            MsgBox("Colaborador não cadastrado!", MsgBoxStyle.Exclamation)
            txtCodigoColaborador.Clear()
        End If
    End Sub

    Public Sub Localizar(id As Double)
        Dim rs As New ADODB.Recordset
        ' The LEFT JOIN keeps the salary row even when its employee no longer exists; nome is then
        ' DBNull, ToString gives an empty name, and Salvar will refuse to save until an employee
        ' is chosen again.
        If classMySQL.Consultar("SELECT `s`.*, `c`.`nome` FROM `colaborador_salario` `s` LEFT JOIN `colaborador` `c` ON `c`.`id` = `s`.`id_colaborador` WHERE `s`.`id` = @p0", rs, {id}) Then
            If rs.RecordCount > 0 Then
                txtCodigoPrincipal.Text = Format(id, "00000")
                ' ano_mes is stored as an integer yyyyMM, so integer division by 100 gives the
                ' year and the remainder gives the month.
                dtpMesAno.Value = DateSerial(rs("ano_mes").Value \ 100, rs("ano_mes").Value Mod 100, 1)
                txtCodigoColaborador.Text = Format(rs("id_colaborador").Value, "00000")
                txtNomeColaborador.Text = rs("nome").Value.ToString()
                For i = 0 To Colunas.Length - 1
                    ' NULL columns show as zero; "Standard" formats with two decimals and
                    ' thousands separators.
                    Campos()(i).Text = Format(CDbl(IIf(IsDBNull(rs(Colunas(i)).Value), 0, rs(Colunas(i)).Value)), "Standard")
                Next
            Else
                MsgBox("Movimentação salarial não cadastrada!", MsgBoxStyle.Exclamation)
                btNovo.PerformClick()
            End If
        End If
    End Sub

    Private Sub Salvar()
        ' Only a successful employee lookup fills the name, so an empty name means no valid
        ' employee is selected.
        If txtNomeColaborador.Text = "" Then
            MsgBox("Por favor, selecione o colaborador!", MsgBoxStyle.Exclamation)
            txtCodigoColaborador.Select()
            Exit Sub
        End If
        ' Any box whose text is not numeric is saved as zero rather than stopping the save.
        Dim valores = Campos().Select(Function(c) CDbl(IIf(IsNumeric(c.Text), c.Text, 0))).ToArray()
        ' An empty code box gives Val 0, which makes GravarSalario insert; importado 0 marks the
        ' row as entered by hand.
        If GravarSalario(Val(txtCodigoPrincipal.Text), CInt(Format(dtpMesAno.Value, "yyyyMM")), Val(txtCodigoColaborador.Text), valores, 0) Then
            ' The new id is fetched right after the insert, so the next save of this form updates
            ' that row instead of inserting a duplicate.
            If txtCodigoPrincipal.Text = "" Then txtCodigoPrincipal.Text = Format(classPrincipal.GetLastInsertID("colaborador_salario"), "00000")
            MsgBox("Movimentação salarial gravada com sucesso!", MsgBoxStyle.Information)
        Else
            MsgBox("Ocorreu um erro ao gravar a movimentação salarial!", MsgBoxStyle.Critical)
        End If
    End Sub

    Private Sub Excluir(id As Double)
        If MsgBox("Deseja excluir a movimentação salarial atual?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Exclusão") = MsgBoxResult.Yes Then
            ' A failed delete shows no message and leaves the form unchanged.
            If classMySQL.Executar("DELETE FROM `colaborador_salario` WHERE `id` = @p0", {id}) Then
                MsgBox("Movimentação salarial excluída com sucesso!", MsgBoxStyle.Information, "Exclusão")
                btNovo.PerformClick()
            End If
        End If
    End Sub

    Private Sub btFechar_Click(sender As Object, e As EventArgs) Handles btFechar.Click
        ' Closing a form shown with ShowDialog only hides it; the caller disposes it.
        Me.Close()
    End Sub

End Class
