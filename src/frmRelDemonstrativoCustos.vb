Imports Modulos

''' <summary>
''' The month's cost statement, of one order / sub-order or of all, through
''' modImpressao.ImprimirDemonstrativoCustos; the months are those that the monthly closing filled.
''' </summary>
Public Class frmRelDemonstrativoCustos

    Private Sub frmRelDemonstrativoCustos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rs As New ADODB.Recordset

        cmbMesAno.Items.Clear()
        btImprimir.Enabled = False
        If classMySQL.Consultar("SELECT `ano_mes` FROM `mensal_colaborador` GROUP BY `ano_mes`", rs, True, True) Then
            While Not rs.EOF
                ' "202403" is listed as "03/2024".
                cmbMesAno.Items.Add(Mid(rs("ano_mes").Value, 5, 2) & "/" & Mid(rs("ano_mes").Value, 1, 4))
                rs.MoveNext()
            End While
            btImprimir.Enabled = cmbMesAno.Items.Count > 0
            cmbMesAno.SelectedIndex = cmbMesAno.Items.Count - 1
        End If
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Me.Close()
    End Sub

    Private Sub btImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btImprimir.Click
        If cmbMesAno.SelectedIndex < 0 Then
            MsgBox("Informe o mês/ano para impressão.", MsgBoxStyle.Exclamation, "Informação requerida")
            cmbMesAno.Select()
        Else
            Call ImprimirDemonstrativoCustos(Me, DateSerial(CInt(Strings.Right(cmbMesAno.SelectedItem.ToString, 4)), CInt(Strings.Left(cmbMesAno.SelectedItem.ToString, 2)), 1), False, txtOrdem.Text, txtSubOrdem.Text, False, True, False)
        End If
    End Sub
End Class
