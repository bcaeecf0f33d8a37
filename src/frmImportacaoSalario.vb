Imports System.IO
Imports Modulos

''' <summary>
''' Lê a planilha de salários preenchida (o arquivo separado por ";" da geração de planilha) para
''' colaborador_salario: cada linha substitui os valores do colaborador naquele mês. As linhas
''' importadas são listadas; um duplo clique abre a movimentação salarial da linha.
''' </summary>
Public Class frmImportacaoSalario

    Private Sub btFechar_Click(sender As Object, e As EventArgs) Handles btFechar.Click
        Me.Close()
    End Sub

    Private Sub btArquivo_Click(sender As Object, e As EventArgs) Handles btArquivo.Click
        Using dlg As New OpenFileDialog With {.Filter = "Planilha (*.csv)|*.csv|Todos os arquivos|*.*"}
            If dlg.ShowDialog(Me) = DialogResult.OK Then txtArquivo.Text = dlg.FileName
        End Using
    End Sub

    Private Sub btImportar_Click(sender As Object, e As EventArgs) Handles btImportar.Click
        ' A valid line needs three leading fields (ano_mes, id_colaborador, name) followed by n
        ' value columns.
        Dim n As Integer = frmMovimentoSalario.Colunas.Length
        Dim anoMes As Integer = 0
        Dim importados As Integer = 0

        If Not File.Exists(txtArquivo.Text) Then
            MsgBox("Arquivo não encontrado!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Lines are processed one at a time, so a failed line is only left out of the count.
        ' anoMes ends up holding the month of the last accepted line, and that month is the one
        ' listed afterwards. If no line is accepted, it stays 0.
        For Each linha In File.ReadAllLines(txtArquivo.Text)
            Dim campos() As String = linha.Split(";"c)
            ' O cabeçalho e as linhas incompletas não são importados.
            If campos.Length < n + 3 OrElse Not IsNumeric(campos(0)) OrElse Not IsNumeric(campos(1)) Then Continue For
            anoMes = CInt(campos(0))
            ' The values are the fields after the first three, taken in Colunas order. Non-numeric
            ' cells become 0, and any fields beyond n are ignored.
            Dim valores = campos.Skip(3).Take(n).Select(Function(v) CDbl(IIf(IsNumeric(v), v, 0))).ToArray()
            ' AndAlso runs GravarSalario only after the delete succeeds. A line counts as imported
            ' only when both steps succeed.
            If classMySQL.Executar("DELETE FROM `colaborador_salario` WHERE `ano_mes` = @p0 AND `id_colaborador` = @p1", {anoMes, CDbl(campos(1))}) AndAlso
               frmMovimentoSalario.GravarSalario(0, anoMes, CDbl(campos(1)), valores, 1) Then importados += 1
        Next

        Listar(anoMes)
        MsgBox(importados & " salários importados.", MsgBoxStyle.Information)
    End Sub

    Private Sub Listar(anoMes As Integer)
        Dim rs As New ADODB.Recordset
        lvSalarios.Items.Clear()
        ' The LEFT JOIN keeps salary rows that have no matching collaborator. Their name shows as
        ' empty text.
        If classMySQL.Consultar("SELECT `s`.`id`, `s`.`ano_mes`, `c`.`nome`, `s`.`horas_mes`, `s`.`custo_hora` FROM `colaborador_salario` `s` " &
                                "LEFT JOIN `colaborador` `c` ON `c`.`id` = `s`.`id_colaborador` WHERE `s`.`ano_mes` = @p0 ORDER BY `c`.`nome`", rs, {anoMes}) Then
            While Not rs.EOF
                ' The first column holds the salary row id padded to five digits. The double-click
                ' handler turns it back into a number with CDbl.
                With lvSalarios.Items.Add(Format(rs("id").Value, "00000"))
                    .SubItems.Add(rs("ano_mes").Value.ToString())
                    .SubItems.Add(rs("nome").Value.ToString())
                    ' Null hours or cost are shown as 0 and formatted with "Standard", which gives
                    ' two decimals in the current culture.
                    .SubItems.Add(Format(CDbl(IIf(IsDBNull(rs("horas_mes").Value), 0, rs("horas_mes").Value)), "Standard"))
                    .SubItems.Add(Format(CDbl(IIf(IsDBNull(rs("custo_hora").Value), 0, rs("custo_hora").Value)), "Standard"))
                End With
                rs.MoveNext()
            End While
        End If
    End Sub

    Private Sub lvSalarios_DoubleClick(sender As Object, e As EventArgs) Handles lvSalarios.DoubleClick
        If lvSalarios.SelectedItems.Count = 0 Then Exit Sub
        Using f As New frmMovimentoSalario
            f.Localizar(CDbl(lvSalarios.SelectedItems(0).Text))
            f.ShowDialog(Me)
        End Using
        ' After the dialog closes, the list is reloaded for the month in the selected row's second
        ' column, so changes made in the dialog appear.
        Listar(CInt(lvSalarios.SelectedItems(0).SubItems(1).Text))
    End Sub

End Class
