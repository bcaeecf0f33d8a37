' Maintains records of the tipo_movto table (a description keyed by a numeric id) through a form
' whose hidden txtCodigoPrincipal field decides whether a save inserts or updates. A code typed
' and confirmed with Enter, or chosen in the search form, goes to Localizar, which loads the
' description and fills both code fields. Salvar then updates that row, or inserts a new one and
' writes the generated id back into the form. Excluir deletes the loaded row after the user
' confirms.
Imports ADODB
Imports Modulos

Public Class frmCadastroTipoMovto

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Localizar is Public, and its name is handed to the search form as p2MetodoOrigem. When a row
    ''' is found, the padded code goes into both code fields, so a later save updates this id; for
    ''' example, id 12 is shown as 00012. When no row is found or the query fails, all three fields
    ''' are cleared, which returns the form to insert mode.
    ''' </summary>
    Public Sub Localizar(ByVal id As Double)
        Dim SQL As String = ""
        Dim rst As Recordset = New Recordset

        SQL = "SELECT `descricao` FROM `tipo_movto` WHERE `id` = " & id & " "

        If classMySQL.Consultar(SQL, rst, True, True) Then
            If rst.RecordCount > 0 Then

                txtCodigo.Text = Format(id, "00000")
                txtCodigoPrincipal.Text = txtCodigo.Text
                txtDescricao.Text = rst.Fields("descricao").Value.ToString

            Else
                MsgBox("Tipo de movimento não cadastrado!", MsgBoxStyle.Exclamation)
                txtCodigo.Clear()
                txtCodigoPrincipal.Clear()
                txtDescricao.Clear()
            End If
        Else
            MsgBox("Ocorreu um erro ao pesquisar o tipo de movimento!", MsgBoxStyle.Critical)
            txtCodigo.Clear()
            txtCodigoPrincipal.Clear()
            txtDescricao.Clear()
        End If

        ' Whatever the outcome, focus goes back to the selected code so the next code can be typed
        ' straight over it.
        txtCodigo.Select()
        txtCodigo.SelectAll()
    End Sub

    Private Sub Salvar()
        Dim SQL As String = ""

        ' A non-empty hidden code means a record is loaded, so the statement becomes an UPDATE;
        ' otherwise it is an INSERT. Both use MySQL's SET form, so one column list serves both.
        If txtCodigoPrincipal.Text.Length > 0 Then
            SQL = "UPDATE `tipo_movto` SET "
        Else
            SQL = "INSERT INTO `tipo_movto` SET "
        End If

        SQL = SQL & "`descricao` = '" & classPrincipal.SetStringMySql(txtDescricao.Text, False) & "', "
        SQL = SQL & "`id_usuario` = " & classPrincipal.usuario.id & ", "
        SQL = SQL & "`nome_usuario` = '" & classPrincipal.SetStringMySql(classPrincipal.usuario.nome, False) & "', "
        ' The last assignment has no trailing comma so that the WHERE clause can follow it
        ' directly in update mode.
        SQL = SQL & "`data_usuario` = '" & Format(Now(), "yyyy-MM-dd HH:mm:ss") & "' "

        If txtCodigoPrincipal.Text <> "" Then
            SQL = SQL & "WHERE `id` = " & txtCodigoPrincipal.Text & " "
        End If

        ' On failure the method leaves before touching the code fields, so a failed insert keeps
        ' the form in insert mode.
        If Not classMySQL.Executar(SQL, True, True, 0) Then
            MsgBox("Ocorreu um erro ao gravar o tipo de movimento!", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' After an insert, the new id is fetched, padded and stored in both fields, so a second
        ' save updates this row instead of inserting a duplicate.
        If txtCodigoPrincipal.Text = "" Then
            txtCodigo.Text = Format(classPrincipal.GetLastInsertID("tipo_movto"), "00000")
            txtCodigoPrincipal.Text = txtCodigo.Text
        End If

        MsgBox("Registro salvo com sucesso.", MsgBoxStyle.Information)

        txtCodigo.Select()
        txtCodigo.SelectAll()
    End Sub

    Private Sub btSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSalvar.Click
        Salvar()
    End Sub

    Private Sub Excluir(ByVal id As Double)
        Dim SQL As String

        If MsgBox("Deseja excluir o registro atual?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Exclusão") = MsgBoxResult.Yes Then

            SQL = "DELETE FROM `tipo_movto` WHERE `id` = " & id & " "
            If Not classMySQL.Executar(SQL, True, True, 0) Then
                MsgBox("Ocorreu um erro ao excluir o tipo de movimento!", MsgBoxStyle.Critical)
                Exit Sub
            End If

            ' The form is cleared only after the delete has succeeded.
            classPrincipal.LimparForm(Me)

            MsgBox("Registro excluído com sucesso.", MsgBoxStyle.Information, "Exclusão")

            txtCodigo.Select()
            txtCodigo.SelectAll()

        End If
    End Sub

    Private Sub btExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btExcluir.Click
        ' Deletion needs a loaded record; the padded text, such as 00012, converts implicitly to
        ' the Double 12.
        If txtCodigoPrincipal.Text <> "" Then Excluir(txtCodigoPrincipal.Text)
    End Sub

    Private Sub txtCodigo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown
        ' Enter looks up the typed code only if it is not empty; F3 opens the same search that the
        ' search button opens.
        If e.KeyCode = Keys.Enter And txtCodigo.Text <> "" Then
            Localizar(txtCodigo.Text)
        ElseIf e.KeyCode = Keys.F3 Then
            Dim frmPesquisa As New Apoio.UI.frmPesquisaSimples
            frmPesquisa.p1FormOrigem = Me
            frmPesquisa.p2MetodoOrigem = "Localizar"
            frmPesquisa.p3Tabela = "tipo_movto"
            frmPesquisa.p4CriterioOpcional = ""
            frmPesquisa.p5OrdemListagem = "descricao"
            frmPesquisa.p6Colunas = modPesquisa.p6Tipo_movto
            frmPesquisa.p7ColunasLista = modPesquisa.p7Tipo_movto
            frmPesquisa.p8ColunasFiltro = modPesquisa.p8Tipo_movto
            frmPesquisa.p9RetornarResultado = True
            frmPesquisa.Show(Me)
        End If
    End Sub

    Private Sub txtCodigo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodigo.KeyPress
        classPrincipal.SomenteInteger(e.KeyChar, txtCodigo, False)
    End Sub

    Private Sub btNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btNovo.Click
        classPrincipal.LimparForm(Me)
    End Sub

    Private Sub btPesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPesquisar.Click
        Dim frmPesquisa = New Apoio.UI.frmPesquisaSimples
        frmPesquisa.p1FormOrigem = Me
        frmPesquisa.p2MetodoOrigem = "Localizar"
        frmPesquisa.p3Tabela = "tipo_movto"
        frmPesquisa.p4CriterioOpcional = ""
        frmPesquisa.p5OrdemListagem = "descricao"
        frmPesquisa.p6Colunas = modPesquisa.p6Tipo_movto
        frmPesquisa.p7ColunasLista = modPesquisa.p7Tipo_movto
        frmPesquisa.p8ColunasFiltro = modPesquisa.p8Tipo_movto
        frmPesquisa.p9RetornarResultado = True
        frmPesquisa.Show(Me)
    End Sub

    Private Sub frmCadastroTipoMovto_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The hidden code is shown only to the admin login, but it drives insert versus update for
        ' every user.
        txtCodigoPrincipal.Visible = (classPrincipal.usuario.login = "admin")
    End Sub
End Class
