Imports Modulos.classMySQL

''' <summary>
''' What the start-up alerts of frmPrincipal count: driving licences expiring within 30 days,
''' periodic maintenance due by date within 30 days, and maintenance within 500 km of its target.
''' </summary>
Public Class frmVencimentoHabilitacao

    ''' <summary>
    ''' Three queries reuse one recordset and append to one list in a fixed order: licences, then
    ''' maintenance by date, then maintenance by km.
    ''' </summary>
    Private Sub frmVencimentoHabilitacao_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strSQL As String = ""
        Dim rs As New ADODB.Recordset

        lvVencimentos.Items.Clear()

        strSQL = "SELECT `nome`, `data_validade` FROM `colaborador` "
        ' DATEDIFF from 0 to 30 keeps dates from today up to 30 days ahead. A date 30 days away is
        ' listed, one 31 days away is not, and licences already expired are left out.
        strSQL &= "WHERE DATEDIFF(`data_validade`, CURRENT_DATE()) BETWEEN 0 AND 30 ORDER BY `data_validade`"
        If Consultar(strSQL, rs, True, True) Then
            Do While Not rs.EOF
                Adicionar("Habilitação", rs("nome").Value.ToString, Format(rs("data_validade").Value, "dd/MM/yyyy"))
                rs.MoveNext()
            Loop
        End If

        strSQL = "SELECT `descricao_veiculo`, `descricao_tipo_custo`, `data_proxima_manutencao_periodica` FROM `custo_outros` "
        ' The same 0 to 30 day window as the licences, applied to the next periodic maintenance
        ' date.
        strSQL &= "WHERE DATEDIFF(`data_proxima_manutencao_periodica`, CURRENT_DATE()) BETWEEN 0 AND 30 ORDER BY `data_proxima_manutencao_periodica`"
        If Consultar(strSQL, rs, True, True) Then
            Do While Not rs.EOF
                Adicionar("Manutenção por data", rs("descricao_veiculo").Value.ToString & " - " & rs("descricao_tipo_custo").Value.ToString, Format(rs("data_proxima_manutencao_periodica").Value, "dd/MM/yyyy"))
                rs.MoveNext()
            Loop
        End If

        ' The current km is the highest km_chegada among the vehicle's non-cancelled movements, or
        ' 0 when it has none.
        strSQL = "SELECT a.`descricao_veiculo`, a.`descricao_tipo_custo`, a.`km_proxima_manutencao_periodica`, MAX(IFNULL(b.`km_chegada`, 0)) AS `km_atual` "
        strSQL &= "FROM `custo_outros` a "
        strSQL &= "LEFT JOIN `movto_veiculo` b ON a.`id_veiculo` = b.`id_veiculo` AND ISNULL(b.`data_cancelamento`) "
        ' Rows with no target km are skipped.
        strSQL &= "WHERE IFNULL(a.`km_proxima_manutencao_periodica`, '') <> '' "
        strSQL &= "GROUP BY a.`id`, a.`descricao_veiculo`, a.`descricao_tipo_custo`, a.`km_proxima_manutencao_periodica` "
        ' A row is listed when the current km plus 500 passes the target. With a target of 10000,
        ' a current 9600 gives 10100 and is listed, while 9400 gives 9900 and is not. Targets
        ' already exceeded are listed too, since there is no lower bound.
        strSQL &= "HAVING (MAX(IFNULL(b.`km_chegada`, 0)) + 500) > IFNULL(a.`km_proxima_manutencao_periodica`, 0)"
        If Consultar(strSQL, rs, True, True) Then
            Do While Not rs.EOF
                Adicionar("Manutenção por km", rs("descricao_veiculo").Value.ToString & " - " & rs("descricao_tipo_custo").Value.ToString, "Km " & rs("km_proxima_manutencao_periodica").Value & " (atual: " & rs("km_atual").Value & ")")
                rs.MoveNext()
            Loop
        End If
    End Sub

    ''' <summary>
    ''' Each row has three columns: the alert type, what it concerns, and its due date or km.
    ''' </summary>
    Private Sub Adicionar(ByVal strTipo As String, ByVal strDescricao As String, ByVal strVencimento As String)
        lvVencimentos.Items.Add(New ListViewItem({strTipo, strDescricao, strVencimento}))
    End Sub

    Private Sub btFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFechar.Click
        Me.Close()
    End Sub

End Class
