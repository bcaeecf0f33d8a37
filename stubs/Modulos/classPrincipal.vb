' Stand-in for the maker's shared library Modulos: classPrincipal, the session and the helpers that
' the forms share (settings from `configuracoes`, the SQL literal formatters, form clearing and
' checking, key filters, tracking, report header), written from what the forms call.

Imports System.Globalization

Namespace Modulos

    ''' <summary>The logged-in user, as frmLogin fills it from nss.usuario.</summary>
    Public Class classUsuario
        Public id As Integer
        Public nome As String = ""
        Public login As String = ""
        Public senha As String = ""
        ''' <summary>The access profile (nss.permissao_menu.id_permissao); 0 applies none.</summary>
        Public perfil_menus As Integer
    End Class

    Partial Public Class classPrincipal

        Public Shared usuario As New classUsuario
        Public Shared nomeSistema As String = "Veículos"
        Public Shared strTituloMensagem As String = nomeSistema
        ''' <summary>The id of the company chosen at login (frmSelecionarRegional); Apoio.UI.modLocal keeps its own copy.</summary>
        Public Shared intIdEmpresa As Integer

        ''' <summary>The administrator's password, from the settings file's senha_admin key.</summary>
        Public Shared ReadOnly Property senha_admin As String
            Get
                Dim valor As String = Nothing
                classMySQL.LerConfiguracao().TryGetValue("senha_admin", valor)
                Return valor
            End Get
        End Property

        ''' <summary>Decodes nothing: the hidden text stays hidden.</summary>
        Public Shared Function Crypt(ByVal strTexto As String) As String
            Return String.Empty
        End Function

        ''' <summary>The valor of the `configuracoes` row named strNome (of the database strBanco, or
        ''' the connection's when empty); strPadrao when there is none.</summary>
        Public Shared Function GetConfig(ByVal strNome As String, Optional ByVal rs As ADODB.Recordset = Nothing, Optional ByVal strPadrao As String = "", Optional ByVal strBanco As String = "") As String
            Dim tabela = If(strBanco = "", "`configuracoes`", "`" & strBanco & "`.`configuracoes`")
            If rs Is Nothing Then rs = New ADODB.Recordset
            If classMySQL.Consultar("SELECT `valor` FROM " & tabela & " WHERE `nome` = @p0", rs, {strNome}) AndAlso Not rs.EOF AndAlso Not IsDBNull(rs("valor").Value) Then
                Return rs("valor").Value.ToString()
            End If
            Return strPadrao
        End Function

        ''' <summary>The text for inside an SQL string literal (the caller adds the quotes): quotes
        ''' and backslashes escaped; in capitals when bolMaiusculas.</summary>
        Public Shared Function SetStringMySql(ByVal strTexto As String, Optional ByVal bolMaiusculas As Boolean = False) As String
            If strTexto Is Nothing Then Return ""
            If bolMaiusculas Then strTexto = strTexto.ToUpper()
            Return strTexto.Replace("\", "\\").Replace("'", "''")
        End Function

        ''' <summary>A description's SQL literal, quotes included; NULL when its id is 0.</summary>
        Public Shared Function SetStringMySql_Id(ByVal dblId As Double, ByVal strTexto As String, Optional ByVal bolMaiusculas As Boolean = False) As String
            If dblId = 0 Then Return "NULL"
            Return "'" & SetStringMySql(strTexto, bolMaiusculas) & "'"
        End Function

        ''' <summary>A date for inside an SQL literal: yyyy-MM-dd, with HH:mm:ss when bolHora.</summary>
        Public Shared Function SetDateMySql(ByVal dtData As Date, Optional ByVal bolHora As Boolean = False) As String
            Return dtData.ToString(If(bolHora, "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd"), CultureInfo.InvariantCulture)
        End Function

        ''' <summary>A number as SQL takes it, with a dot for the decimals.</summary>
        Public Shared Function SetDoubleMySql(ByVal valor As Object) As String
            Return CDbl(valor).ToString(CultureInfo.InvariantCulture)
        End Function

        ''' <summary>The id of the row that the last INSERT on this connection added to strTabela.</summary>
        Public Shared Function GetLastInsertID(ByVal strTabela As String) As Long
            Dim rs As New ADODB.Recordset
            If classMySQL.Consultar("SELECT LAST_INSERT_ID() AS `id`", rs, True, True) AndAlso Not rs.EOF Then Return CLng(rs("id").Value)
            Return 0
        End Function

        ''' <summary>
        ''' The first row's strCampo of strTabela where strCondicao holds (which may end in ORDER BY
        ''' and LIMIT); objPadrao when there is no row, the value is NULL or the query fails (its error
        ''' shown when bolExibirErro). strBanco names another database than the connection's.
        ''' </summary>
        Public Shared Function GetValorCampoTabela(ByVal strCampo As String, ByVal strTabela As String, ByVal strCondicao As String, ByVal objPadrao As Object, Optional ByVal bolExibirErro As Boolean = True, Optional ByVal strBanco As String = "") As Object
            Dim rs As New ADODB.Recordset
            Dim strSQL = "SELECT " & strCampo & " FROM " & If(strBanco = "", "", "`" & strBanco & "`.") & strTabela
            If strCondicao <> "" Then strSQL &= " WHERE " & strCondicao
            If Not classMySQL.Consultar(strSQL, rs, True, bolExibirErro) Then
                If bolExibirErro Then MsgBox(classMySQL.dbConnection.Errors(0).Description, MsgBoxStyle.Critical, strTituloMensagem)
                Return objPadrao
            End If
            If rs.EOF OrElse IsDBNull(rs.Fields(0).Value) Then Return objPadrao
            Return rs.Fields(0).Value
        End Function

        ''' <summary>The database server's date and time.</summary>
        Public Shared Function GetDataHoraMySQL() As Date
            Dim rs As New ADODB.Recordset
            If classMySQL.Consultar("SELECT NOW() AS `agora`", rs, True, True) AndAlso Not rs.EOF Then Return CDate(rs("agora").Value)
            Return Now
        End Function

        ''' <summary>The steps that bring an older database to this build, in order; the
        ''' `configuracoes` row versao_banco counts those already run.</summary>
        Private Shared ReadOnly atualizacoes() As String = {
            "CREATE TABLE IF NOT EXISTS `rastreamento` (`id` INT AUTO_INCREMENT PRIMARY KEY, `id_usuario` INT, `nome_usuario` VARCHAR(100), `data_hora` DATETIME, `maquina` VARCHAR(100), `descricao` TEXT)",
            "CREATE TABLE IF NOT EXISTS `vida_justificativa` (`id` INT AUTO_INCREMENT PRIMARY KEY, `ano_mes` INT, `justificativa` TEXT, `id_usuario` INT, `nome_usuario` VARCHAR(100), `data_hora_usuario` DATETIME)"}

        ''' <summary>Runs the steps that the database has not had yet; nothing when it is current.</summary>
        Public Shared Sub atualizaBancoDeDados(ByVal frm As Form)
            Dim intVersao = CInt(Val(GetConfig("versao_banco", Nothing, "0", "")))
            For i = intVersao To atualizacoes.Length - 1
                If Not classMySQL.Executar(atualizacoes(i)) OrElse Not classMySQL.Executar("REPLACE INTO `configuracoes` (`nome`, `valor`) VALUES ('versao_banco', @p0)", {i + 1}) Then
                    MessageBox.Show(frm, "Não foi possível atualizar o banco de dados:" & vbNewLine & classMySQL.dbConnection.Errors(0).Description, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Next
        End Sub

    End Class

End Namespace
