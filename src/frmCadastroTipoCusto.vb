' Maintains rows of the tipo_custo table from a form. A code typed into txtCodigo, or picked in
' the search form, goes to Localizar, which fills the description and copies the code into
' txtCodigoPrincipal. That second box is the shared state for the rest of the form. When it holds
' a code, Salvar issues an UPDATE and the delete button removes that row. When it is empty, Salvar
' inserts and then reads the new id back. The search form calls Localizar back by name, so its
' name and public signature must stay as they are.
Imports Modulos.classPrincipal
Imports Modulos.classMySQL
Imports ADODB
Imports Apoio

Public Class frmCadastroTipoCusto

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both failure paths, a missing row and a failed query, clear all three boxes. Every path ends
    ''' by selecting txtCodigo so the next code can be typed.
    ''' </summary>
    Public Sub Localizar(ByVal id As Double)
        Dim strSQL As String = ""
        Dim rs As New ADODB.Recordset

        strSQL = "SELECT `descricao`" & _
                 " FROM `tipo_custo`" & _
                 " WHERE `id` = " & id & " "

        If Modulos.classMySQL.Consultar(strSQL, rs, True, True) Then
            If rs.RecordCount > 0 Then
                ' Format pads the id to five digits, so 42 becomes "00042". The same text in
                ' txtCodigoPrincipal marks this row as the one that saving and deleting act on.
                Me.txtCodigo.Text = Format(id, "00000")
                Me.txtCodigoPrincipal.Text = Me.txtCodigo.Text
                Me.txtDescricao.Text = rs.Fields("descricao").Value.ToString
            Else
                MsgBox("Tipo de custo não cadastrado!", MsgBoxStyle.Exclamation)
                Me.txtCodigo.Clear()
                Me.txtCodigoPrincipal.Clear()
                Me.txtDescricao.Clear()
            End If
            rs.Close()
        Else
            MsgBox("Ocorreu um erro ao pesquisar o tipo de custo!", MsgBoxStyle.Critical)
            Me.txtCodigo.Clear()
            Me.txtCodigoPrincipal.Clear()
            Me.txtDescricao.Clear()
        End If

        Me.txtCodigo.Select()
        Me.txtCodigo.SelectAll()
    End Sub

    Private Sub Salvar()
        Dim strSQL As String = ""

        ' An empty txtCodigoPrincipal means a new record. MySQL accepts INSERT ... SET, so both
        ' branches share the column list built below.
        If Me.txtCodigoPrincipal.Text.Length > 0 Then
            strSQL = "UPDATE `tipo_custo` SET "
        Else
            strSQL = "INSERT INTO `tipo_custo` SET "
        End If

        strSQL = strSQL & "`descricao` = '" & SetStringMySql(Me.txtDescricao.Text, False) & "', "

        'colunas padrao
        strSQL = strSQL & "`id_usuario` = " & Modulos.classPrincipal.usuario.id & ", "
        ' Audit columns record who saved the row and when, on inserts and updates alike.
        strSQL = strSQL & "`nome_usuario` = '" & SetStringMySql(Modulos.classPrincipal.usuario.nome, False) & "', "
        strSQL = strSQL & "`data_usuario` = '" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "' "

        If Me.txtCodigoPrincipal.Text <> "" Then 'se estiver alterando algum registro
            ' This is appended only for updates. Text such as "00042" goes in unquoted, so MySQL
            ' reads it as the number 42.
            strSQL = strSQL & "WHERE `id` = " & Me.txtCodigoPrincipal.Text & " "
        End If

        Executar(strSQL, True, True, 0)

        ' After an insert, GetLastInsertID supplies the new id. Storing it in both boxes makes a
        ' second click on save update this row instead of inserting a duplicate.
        If Me.txtCodigoPrincipal.Text = "" Then 'se for inclusão de novo registro
            Me.txtCodigo.Text = Format(Modulos.classPrincipal.GetLastInsertID("tipo_custo"), "00000")
            Me.txtCodigoPrincipal.Text = Me.txtCodigo.Text
        End If

        MsgBox("Registro salvo com sucesso.", MsgBoxStyle.Information)

        Me.txtCodigo.Select()
        Me.txtCodigo.SelectAll()
    End Sub

    Private Sub btSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSalvar.Click
        Salvar()
    End Sub

    Private Sub Excluir(ByVal id As Double)
        ' Nothing is deleted unless the user answers Yes.
        If MsgBox("Deseja excluir o registro atual?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Exclusão") = MsgBoxResult.Yes Then
            Dim strSQL As String = ""

            strSQL = "DELETE FROM `tipo_custo` WHERE `id` = " & id & " "
            Modulos.classMySQL.Executar(strSQL, True, True, 0)

            Modulos.classPrincipal.LimparForm(Me)

            MsgBox("Registro excluído com sucesso.", MsgBoxStyle.Information, "Exclusão")
            Me.txtCodigo.Select()
            Me.txtCodigo.SelectAll()
        End If
    End Sub

    Private Sub btExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btExcluir.Click
        If Me.txtCodigoPrincipal.Text <> "" Then
            ' The text converts implicitly to Double, so "00042" arrives as 42.
            Excluir(Me.txtCodigoPrincipal.Text)
        End If
    End Sub

    Private Sub txtCodigo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown
        If e.KeyCode = Keys.Enter And Me.txtCodigo.Text <> "" Then
            ' Non-numeric text is passed as 0, which reaches Localizar as an ordinary lookup of id
            ' 0.
            Localizar(IIf(IsNumeric(Me.txtCodigo.Text), Me.txtCodigo.Text, 0))
        ElseIf e.KeyCode = Keys.F3 Then
            ' F3 opens the same search as btPesquisar. p2MetodoOrigem names Localizar so the
            ' chosen row returns through it.
            With New Apoio.UI.frmPesquisaSimples
                .p1FormOrigem = Me
                .p2MetodoOrigem = "Localizar"
                .p3Tabela = "tipo_custo"
                .p4CriterioOpcional = ""
                .p5OrdemListagem = "descricao"
                .p6Colunas = modPesquisa.p6Tipo_movto
                .p7ColunasLista = modPesquisa.p7Tipo_movto
                .p8ColunasFiltro = modPesquisa.p8Tipo_movto
                .p9RetornarResultado = True
                .Show(Me)
            End With
        End If
    End Sub

    Private Sub txtCodigo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodigo.KeyPress
        ' Each keystroke in the code box is passed to SomenteInteger before it is accepted.
        SomenteInteger(e.KeyChar, Me.txtCodigo, False)
    End Sub

    Private Sub btNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btNovo.Click
        LimparForm(Me)
    End Sub

    Private Sub btPesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPesquisar.Click
        With New Apoio.UI.frmPesquisaSimples
            .p1FormOrigem = Me
            .p2MetodoOrigem = "Localizar"
            .p3Tabela = "tipo_custo"
            .p4CriterioOpcional = ""
            .p5OrdemListagem = "descricao"
            .p6Colunas = modPesquisa.p6Tipo_movto
            .p7ColunasLista = modPesquisa.p7Tipo_movto
            .p8ColunasFiltro = modPesquisa.p8Tipo_movto
            .p9RetornarResultado = True
            .Show(Me)
        End With
    End Sub

    Private Sub frmCadastroTipoCusto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' txtCodigoPrincipal is visible only when the login is "admin". When hidden, it still
        ' controls whether saving inserts or updates.
        Me.txtCodigoPrincipal.Visible = (Modulos.classPrincipal.usuario.login = "admin")
    End Sub
End Class
