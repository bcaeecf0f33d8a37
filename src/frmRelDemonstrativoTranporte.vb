' Lists the periods found in mensal_colaborador as month/year choices and prints the transport
' cost statement for the chosen one. Loading fills the list, and printing turns the selected text
' back into the first day of that month. That date, with the order and sub-order text, goes to the
' overridable Imprimir.
Imports Modulos

Public Class frmRelDemonstrativoTranporte

    Private Sub frmRelDemonstrativoTranporte_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call CarregaMesAno()
    End Sub

    Private Sub CarregaMesAno()
        Dim rsTMP As New ADODB.Recordset
        Dim strSQL As String

        strSQL = "select ano_mes from mensal_colaborador group by ano_mes order by ano_mes"

        cmbMesAno.Items.Clear()
        ' Stays disabled unless the query returns at least one period.
        btImprimir.Enabled = False
        If classMySQL.Consultar(strSQL, rsTMP, True, True) Then
            If rsTMP.RecordCount > 0 Then
                While Not rsTMP.EOF
                    ' ano_mes is read as year then month, e.g. "202403" becomes "03/2024".
                    cmbMesAno.Items.Add(Mid(rsTMP("ano_mes").Value, 5, 2) & "/" & Mid(rsTMP("ano_mes").Value, 1, 4))
                    rsTMP.MoveNext()
                End While
                btImprimir.Enabled = True
                ' Preselects the last row returned, the latest period.
                cmbMesAno.SelectedIndex = cmbMesAno.Items.Count - 1
            End If
            rsTMP.Close()
        End If

    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Me.Close()
    End Sub

    Private Sub btImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btImprimir.Click
        ' Catches an empty list or no selection before any parsing.
        If cmbMesAno.SelectedIndex < 0 Then
            MsgBox("Informe o mês/ano para impressão.", MsgBoxStyle.Exclamation, "Informação requerida")
            cmbMesAno.Select()
            cmbMesAno.DroppedDown = True
        Else
            ' Reverses the display format, e.g. "03/2024" gives year 2024 and month 3, so
            ' DateSerial yields 1 March 2024.
            Call Imprimir(DateSerial(CInt(Microsoft.VisualBasic.Right(cmbMesAno.SelectedItem.ToString, 4)), CInt(Microsoft.VisualBasic.Left(cmbMesAno.SelectedItem.ToString, 2)), 1))
        End If
    End Sub

    ''' <summary>Prints the month chosen; frmRelDemonstrativoCustos prints its cost statement instead.</summary>
    Protected Overridable Sub Imprimir(ByVal dtMesAno As Date)
        Call ImprimirDemonstrativoCustosTransporte(Me, dtMesAno, txtOrdem.Text, txtSubOrdem.Text, False)
    End Sub
End Class
