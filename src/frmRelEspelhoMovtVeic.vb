''' <summary>
''' Lets the user choose a date range and an order, then prints a vehicle movement report for them.
''' On load the range is set to the whole current month. The search button checks the
''' `bd.integracao.vida` setting and passes the name of the public LocalizarOrdem method to
''' PesquisarOrdem. LocalizarOrdem reads that order from the configured database's cad_ordem table
''' into the order fields, which printing then passes on.
''' </summary>
Public Class frmRelEspelhoMovtVeic

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Me.Close()
    End Sub

    Private Sub frmRelEspelhoMovtVeic_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Por padrão, o mês corrente
        Dim dtIni As DateTime = Convert.ToDateTime("01/" & Mid(Format(Now, "dd/MM/yyyy"), 4))
        ' One month ahead minus one day is the month's last day, e.g. day 30 for a 30-day month.
        Dim dtFim As DateTime = dtIni.AddMonths(1).AddDays(-1)

        txtData1.Value = Format(dtIni, "dd/MM/yyyy")
        txtData2.Value = Format(dtFim, "dd/MM/yyyy")
    End Sub

    Private Sub btImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btImprimir.Click
        ' Order and sub-order are passed as text and are empty after Limpar.
        ImprimirMovimentoVeiculos(Me, 1, 0, txtData1.Value, txtData2.Value, txtOrdem.Text, txtSubOrdem.Text)
    End Sub

    Private Sub btLimpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btLimpar.Click
        txtCodigoOrdem.Text = ""
        txtOrdem.Text = ""
        txtSubOrdem.Text = ""
    End Sub

    Private Sub btPesq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPesq.Click
        Dim bdVida As String = Modulos.classPrincipal.GetConfig("bd.integracao.vida", Nothing, "", "")

        If bdVida = "" Then
            MsgBox("Não foi possível localizar a integração com o módulo Vida.NET!" & vbNewLine & vbNewLine & _
                   "Verifique a propriedade `bd.integracao.vida` na configuração.", MsgBoxStyle.Exclamation, "Vida.NET não localizado")
            Exit Sub
        End If

        PesquisarOrdem(Me, "LocalizarOrdem", bdVida, "")
    End Sub

    Public Sub LocalizarOrdem(ByVal id As Double)
        Dim bdVida As String = Modulos.classPrincipal.GetConfig("bd.integracao.vida", Nothing, "", "")

        If bdVida.Length < 1 Then
            MsgBox("Não foi possível localizar a integração com o módulo Vida.NET." & vbNewLine & _
                   "Verifique a propriedade `bd.integracao.vida` na configuração", MsgBoxStyle.Exclamation, "Vida.NET não localizado")
            Exit Sub
        End If

        Dim sSQL As String = ""
        Dim rss As New ADODB.Recordset

        ' Fields are cleared first, so an id with no matching row leaves them empty.
        txtCodigoOrdem.Text = ""
        txtOrdem.Text = ""
        txtSubOrdem.Text = ""

        sSQL = "select cod_ordem,sub_ordem,descricao,modelo_ordem,acoc_dt_emissao "
        ' The configured value is used as the database name prefixing cad_ordem.
        sSQL = sSQL & "from " & bdVida & ".cad_ordem "
        sSQL = sSQL & "where id_ordem=" & id

        If Modulos.classMySQL.Consultar(sSQL, rss, True, True) = True Then
            If rss.RecordCount > 0 Then
                ' The id is shown zero-padded to five digits, e.g. 42 becomes 00042.
                txtCodigoOrdem.Text = Format(id, "00000")
                txtOrdem.Text = rss.Fields("cod_ordem").Value
                txtSubOrdem.Text = rss.Fields("sub_ordem").Value
            End If
            ' The recordset is closed only when the query succeeded.
            rss.Close()
        End If
    End Sub
End Class
