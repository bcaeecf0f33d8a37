Imports System.IO
Imports Modulos

''' <summary>
''' Gera a planilha de salários do mês: um arquivo de texto separado por ";" (abre em qualquer
''' planilha) com uma linha por colaborador ativo e os valores que já houver no mês em
''' colaborador_salario. Preenchida, ela volta pela importação de salários.
''' </summary>
Public Class frmGeracaoPlanilhaSalarios

    Private Sub frmGeracaoPlanilhaSalarios_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim anoMes As String = classPrincipal.GetConfig("ano_mes", Nothing, "", "")
        ' ano_mes is read as yyyyMM text, with the first four characters as the year, the last two
        ' as the month and the day fixed at 1. For example, "202403" gives 1 March 2024.
        dtpMesAno.Value = DateSerial(CInt(Strings.Left(anoMes, 4)), CInt(Strings.Right(anoMes, 2)), 1)
        txtArquivo.Text = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "salarios_" & anoMes & ".csv")
    End Sub

    Private Sub btFechar_Click(sender As Object, e As EventArgs) Handles btFechar.Click
        Me.Close()
    End Sub

    Private Sub btArquivo_Click(sender As Object, e As EventArgs) Handles btArquivo.Click
        Using dlg As New SaveFileDialog With {.Filter = "Planilha (*.csv)|*.csv", .FileName = txtArquivo.Text}
            If dlg.ShowDialog(Me) = DialogResult.OK Then txtArquivo.Text = dlg.FileName
        End Using
    End Sub

    Private Sub btGerar_Click(sender As Object, e As EventArgs) Handles btGerar.Click
        ' The month comes from the picker, so it can differ from the configured one. Its yyyyMM
        ' number is both the lookup key and the first field of every line.
        Dim anoMes As Integer = CInt(Format(dtpMesAno.Value, "yyyyMM"))
        Dim rs As New ADODB.Recordset
        ' The header, the SELECT column list and each data line all follow the order of
        ' frmMovimentoSalario.Colunas, which keeps every value under its own heading.
        Dim linhas As New List(Of String) From {"ano_mes;id_colaborador;nome;" & String.Join(";", frmMovimentoSalario.Colunas)}

        ' The LEFT JOIN keeps active collaborators who have no salary row for the month. Their
        ' columns come back null and are written as 0.00.
        If Not classMySQL.Consultar("SELECT `c`.`id`, `c`.`nome`, `s`.`" & String.Join("`, `s`.`", frmMovimentoSalario.Colunas) & "` FROM `colaborador` `c` LEFT JOIN `colaborador_salario` `s` " &
                                    "ON `s`.`id_colaborador` = `c`.`id` AND `s`.`ano_mes` = @p0 WHERE `c`.`ativo` = 1 ORDER BY `c`.`nome`", rs, {anoMes}) Then
            MsgBox("Ocorreu um erro ao pesquisar os colaboradores!", MsgBoxStyle.Critical)
            Exit Sub
        End If
        While Not rs.EOF
            ' Semicolons in the name become commas, so a name cannot add fields and shift the
            ' columns after it.
            Dim linha As String = anoMes & ";" & rs("id").Value & ";" & rs("nome").Value.ToString().Replace(";", ",")
            For Each coluna In frmMovimentoSalario.Colunas
                ' Format follows the current culture, so under a comma-decimal culture 12.5 is
                ' written as 12,50.
                linha &= ";" & Format(CDbl(IIf(IsDBNull(rs(coluna).Value), 0, rs(coluna).Value)), "0.00")
            Next
            linhas.Add(linha)
            rs.MoveNext()
        End While

        Try
            File.WriteAllLines(txtArquivo.Text, linhas, System.Text.Encoding.UTF8)
            ' The header line is excluded from the count.
            MsgBox("Planilha gerada com " & linhas.Count - 1 & " colaboradores em " & txtArquivo.Text, MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox("Não foi possível gravar a planilha: " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

End Class
