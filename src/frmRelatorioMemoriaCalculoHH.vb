Imports Modulos.classMySQL
Imports Modulos.classPrincipal

Public Class frmRelatorioMemoriaCalculoHH

    Private Sub frmRelatorioMemoriaCalculoHH_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        'carrega o combo com os meses disponíveis para impressão
        Call CarregaMesAno()

        'seleciona opção de ordem de impressão
        cmbOrdemImpressao.SelectedIndex = 0

    End Sub

    Private Sub CarregaMesAno()
        Dim sSQL As String
        Dim rs As New ADODB.Recordset

        'carrega os meses existentes na tabela de mensal_colaborador
        sSQL = "select ano_mes from mensal_colaborador group by ano_mes"

        'limpa o combo
        cmbMesAno.Items.Clear()

        'inclue a opção -TODOS-
        cmbMesAno.Items.Add("TODOS")

        'não permite imprimir
        btImprimir.Enabled = False

        If Consultar(sSQL, rs, True, True) Then
            'verifica se retornou algo
            If rs.RecordCount > 0 Then
                Do While Not rs.EOF
                    'adiciona o mês/ano ao combo
                    cmbMesAno.Items.Add(Mid(rs.Fields("ano_mes").Value, 5, 2) & "/" & Mid(rs.Fields("ano_mes").Value, 1, 4))

                    'move próximo
                    rs.MoveNext()
                Loop

                btImprimir.Enabled = True
            End If
        End If


    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButton1.Click
        Me.Close()
    End Sub

    Private Sub btLimparOrdem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btLimparOrdem.Click
        Me.txtCodigoOrdem.Text = ""
        Me.txtDescricaoOrdem.Text = ""
        Me.txtSubOrdem.Text = ""
        Me.txtOrdem.Text = ""
    End Sub

    ''' <summary>
    ''' The boxes are cleared before the query, so a missing, blocked or failed lookup leaves them
    ''' empty. pId is concatenated straight into the SQL text.
    ''' </summary>
    Public Sub LocalizarOrdem(ByVal pId As Integer)
        Dim sSQL As String

        'obtem nome da base do Vida.NET
        Dim sBaseIntegracao As String = GetConfig("bd.integracao.vida", Nothing, "", "")

        If sBaseIntegracao.Length < 1 Then
            MsgBox("Não foi possível localizar a integração com o módulo Vida.NET." & vbNewLine & vbNewLine & _
                   "Verifique a propriedade `bd.integracao.vida` na configuração!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Vida.NET não localizado")
            Exit Sub
        End If

        Dim rs As ADODB.Recordset
        rs = New ADODB.Recordset

        'limpa campos
        txtCodigoOrdem.Clear()
        txtOrdem.Clear()
        txtSubOrdem.Clear()
        txtDescricaoOrdem.Clear()

        'seleciona no banco de dados Vida.NET
        sSQL = "SELECT `cod_ordem`, `sub_ordem`, `descricao`, `acoc_dt_emissao` " & _
               "FROM `" & sBaseIntegracao & "`.`cad_ordem` " & _
               "WHERE `id_ordem` = " & pId & " "

        If Consultar(sSQL, rs, True, True) Then
            If rs.RecordCount > 0 Then

                ' Ticking chkAcoc skips the ACOC check. Otherwise a non-null emission date goes to
                ' OrdemBloqueada along with the integration database name, and a blocked order
                ' stops here with the fields still empty.
                If Not chkAcoc.Checked Then
                    'verifica bloqueio pela data de emissão do ACOC
                    If Not IsDBNull(rs.Fields("acoc_dt_emissao").Value) Then
                        If OrdemBloqueada(CDate(rs.Fields("acoc_dt_emissao").Value), sBaseIntegracao) Then
                            MsgBox("Esta ordem não pode ser utilizada pois o ACOC já foi emitido!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                            rs.Close()
                            Exit Sub
                        End If
                    End If
                End If


                ' The id is shown padded to five digits, so 42 appears as "00042".
                txtCodigoOrdem.Text = Format(pId, "00000")
                txtOrdem.Text = rs.Fields("cod_ordem").Value.ToString
                txtSubOrdem.Text = rs.Fields("sub_ordem").Value.ToString
                txtDescricaoOrdem.Text = rs.Fields("descricao").Value.ToString


            Else
                MsgBox("Ordem não cadastrada!", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            End If
            rs.Close()

        Else
            MsgBox("Ocorreu um erro ao pesquisar a ordem!", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
        End If

        'seleciona o código da ordem
        txtCodigoOrdem.Select()
        ' Runs after a success, a not-found or a query error, but not after the configuration or
        ' ACOC exits. Selecting all the text lets a new code be typed straight over the old one.
        txtCodigoOrdem.SelectAll()
    End Sub

    Private Sub btLocalizarOrdem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btLocalizarOrdem.Click
        'obtem nome da base do Vida.NET
        Dim sBaseIntegracao As String = GetConfig("bd.integracao.vida", Nothing, "", "")

        If sBaseIntegracao.Length < 1 Then
            MsgBox("Não foi possível localizar a integração com o módulo Vida.NET." & vbNewLine & vbNewLine & _
                   "Verifique a propriedade `bd.integracao.vida` na configuração!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Vida.NET não localizado")
            Exit Sub
        End If

        ' The database name is checked here as well as in LocalizarOrdem, so the search is never
        ' opened without it.
        PesquisarOrdem(Me, "LocalizarOrdem", sBaseIntegracao, "")
    End Sub

    Private Sub txtCodigoOrdem_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtCodigoOrdem.KeyDown
        If e.KeyCode = Keys.F3 Then

            btLocalizarOrdem.PerformClick()

        ElseIf txtCodigoOrdem.Text.Length > 0 And e.KeyCode = Keys.Enter Then

            ' Enter looks up only non-empty text, while F3 opens the search whatever the box
            ' holds. The text goes where an Integer is expected and is converted implicitly.
            LocalizarOrdem(txtCodigoOrdem.Text)

        End If
    End Sub

    Private Sub txtCodigoOrdem_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtCodigoOrdem.KeyPress
        SomenteInteger(e.KeyChar, txtCodigoOrdem, False)
    End Sub

    Private Sub btImprimir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btImprimir.Click
        If cmbMesAno.SelectedIndex < 0 Then
            MsgBox("Informe o mês/ano para impressão.", MsgBoxStyle.Exclamation, "Informação requerida")
            cmbMesAno.Select()
            cmbMesAno.DroppedDown = True
            Exit Sub
        End If

        If cmbMesAno.SelectedIndex = 0 And txtCodigoOrdem.Text.Length <= 0 Then
            MsgBox("Ao selecionar o mês/Ano ""TODOS"", deve-se informar a Ordem/Subordem.", MsgBoxStyle.Exclamation, "Informação requerida")
            txtCodigoOrdem.Select()
            Exit Sub
        End If

        ImprimirMemoriaCalculoHomemHora(Me, _
                                        txtCodigoOrdem.Text, txtSubOrdem.Text, False, _
                                        IIf(cmbMesAno.SelectedIndex = 0, "", Microsoft.VisualBasic.Right(cmbMesAno.SelectedItem.ToString, 4) & Microsoft.VisualBasic.Left(cmbMesAno.SelectedItem.ToString, 2)), _
                                        Microsoft.VisualBasic.Left(cmbOrdemImpressao.Text, 1), pgb)
    End Sub

End Class
