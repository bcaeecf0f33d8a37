' Offers a choice of management reports and prints each checked one for the configured month. The
' print handler stops when nothing is checked, then reads the "ano_mes" setting, takes the year
' from its first four characters and the month from its last two, and passes those dates to the
' print routines one after another. Escape and Ctrl+P trigger the close and print buttons.
Imports Modulos
Public Class frmRelatoriosGerenciais

    Private Sub btFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFechar.Click
        Me.Close()
    End Sub

    Private Sub btImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btImprimir.Click
        If chkDemonstrativoCustos.Checked = False And chkDemonstrativoCustosTransporte.Checked = False And _
        chkMemoriaCalculoHomemHora.Checked = False And chkMemoriaCalculoRsKm.Checked = False Then
            MsgBox("Por favor, selecione pelo menos uma opção de impressão!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' For example, "202403" gives year 2024 and month 3, so the reports start on
        ' DateSerial(2024, 3, 1).
        Dim ano_mes As String = classPrincipal.GetConfig("ano_mes")
        If chkDemonstrativoCustos.Checked = True Then
            Veiculos.modImpressao.ImprimirDemonstrativoCustos(Me, DateSerial(Convert.ToInt16(Microsoft.VisualBasic.Left(ano_mes, 4)), Convert.ToInt16(Microsoft.VisualBasic.Right(ano_mes, 2)), 1), False, "", "", False, True, True)
        End If

        If chkDemonstrativoCustosTransporte.Checked = True Then
            Veiculos.modImpressao.ImprimirDemonstrativoCustosTransporte(Me, DateSerial(Convert.ToInt16(Microsoft.VisualBasic.Left(ano_mes, 4)), Convert.ToInt16(Microsoft.VisualBasic.Right(ano_mes, 2)), 1), "", "", True)
        End If

        If chkMemoriaCalculoHomemHora.Checked = True Then
            ' This routine takes the raw "ano_mes" string rather than a parsed date.
            Veiculos.modImpressao.ImprimirMemoriaCalculoHomemHora(Me, "", "", True, ano_mes, 1, Nothing)
        End If

        If chkMemoriaCalculoRsKm.Checked = True Then
            ' The end date uses day 0 of the next month, which DateSerial rolls back to that
            ' month's last day: month 3 gives March 31, and month 12 gives DateSerial(year, 13,
            ' 0), which is December 31.
            Veiculos.modImpressao.ImprimirMemoriaCalculoVeiculos(Me, DateSerial(Convert.ToInt16(Microsoft.VisualBasic.Left(ano_mes, 4)), _
            Convert.ToInt16(Microsoft.VisualBasic.Right(ano_mes, 2)), 1), DateSerial(Convert.ToInt16(Microsoft.VisualBasic.Left(ano_mes, 4)), _
            Convert.ToInt16(Microsoft.VisualBasic.Right(ano_mes, 2)) + 1, 0), "", "", "", True)
        End If

        ' Shown once, after every selected report has been sent in turn.
        MsgBox("Concluído!", MsgBoxStyle.Information)
    End Sub

    Private Sub frmRelatoriosGerenciais_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Returns focus to the owning window before the form releases its resources.
        Me.Owner.BringToFront()
        MyBase.Dispose()
    End Sub

    Private Sub frmRelatoriosGerenciais_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            ' Suppressing the key stops it from also reaching the focused control.
            e.SuppressKeyPress = True
            btFechar.PerformClick()
        End If
        If e.Control And e.KeyCode = Keys.P Then
            e.SuppressKeyPress = True
            btImprimir.PerformClick()
        End If
    End Sub

    Private Sub frmRelatoriosGerenciais_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

End Class
