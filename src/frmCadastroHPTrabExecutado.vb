' Maintains rows of the hp_trabalho_executado table from a Windows form: it looks a row up by id
' or by codigo, saves it as an insert or an update, and deletes it after confirmation.
' txtCodigoPrincipal holds the zero-padded id of the loaded row and acts as the form's state. When
' it is empty, a save inserts; when it is filled, a save updates that row and delete is allowed.
' Lookups start either from Enter in txtCodigo or from frmPesquisaSimples, opened by F3 or
' btPesquisar, which is handed this form and the method name "Localizar". Every lookup, save and
' delete ends by focusing and selecting txtCodigo.
Imports ADODB
Imports Modulos.classMySQL
Imports Modulos.classPrincipal

Public Class frmCadastroHPTrabExecutado

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Fills the three boxes from the row whose primary key equals id, and shows id itself padded
    ''' to five digits, so 42 becomes "00042". A missing row or a failed query clears all three
    ''' boxes after a message, so an old id cannot carry into the next save and turn it into an
    ''' update.
    ''' </summary>
    Public Sub Localizar(ByVal id As Double)
        Dim sSQL As String = ""
        Dim rs As New Recordset

        sSQL = "SELECT id, codigo, `descricao` FROM `hp_trabalho_executado` WHERE `id` = " & id & " "

        If Consultar(sSQL, rs, True, True) Then
            If rs.RecordCount > 0 Then
                txtCodigo.Text = rs.Fields("codigo").Value
                txtCodigoPrincipal.Text = Format(id, "00000")
                txtDescricao.Text = rs.Fields("descricao").Value.ToString
            Else
                MsgBox("Tipo de trabalho não cadastrado!", MsgBoxStyle.Exclamation)
                txtCodigo.Clear()
                txtCodigoPrincipal.Clear()
                txtDescricao.Clear()
            End If
        Else
            MsgBox("Ocorreu um erro ao pesquisar o tipo de trabalho!", MsgBoxStyle.Critical)
            txtCodigo.Clear()
            txtCodigoPrincipal.Clear()
            txtDescricao.Clear()
        End If

        txtCodigo.Select()
        txtCodigo.SelectAll()
    End Sub
    ''' <summary>
    ''' Works like Localizar but matches on codigo. The id shown here therefore comes from the
    ''' returned row rather than from the argument.
    ''' </summary>
    Public Sub LocalizarCodigo(ByVal codigo As Double)
        Dim sSQL As String = ""
        Dim rs As New Recordset

        sSQL = "SELECT id, codigo, `descricao` FROM `hp_trabalho_executado` WHERE `codigo` = " & codigo & " "

        If Consultar(sSQL, rs, True, True) Then
            If rs.RecordCount > 0 Then
                txtCodigo.Text = rs.Fields("codigo").Value
                txtCodigoPrincipal.Text = Format(rs.Fields("id").Value, "00000")
                txtDescricao.Text = rs.Fields("descricao").Value.ToString
            Else
                MsgBox("Tipo de trabalho não cadastrado!", MsgBoxStyle.Exclamation)
                txtCodigo.Clear()
                txtCodigoPrincipal.Clear()
                txtDescricao.Clear()
            End If
        Else
            MsgBox("Ocorreu um erro ao pesquisar o tipo de trabalho!", MsgBoxStyle.Critical)
            txtCodigo.Clear()
            txtCodigoPrincipal.Clear()
            txtDescricao.Clear()
        End If

        txtCodigo.Select()
        txtCodigo.SelectAll()
    End Sub
    ''' <summary>
    ''' Both cases use MySQL's INSERT/UPDATE ... SET form. Only the leading verb and the trailing
    ''' WHERE differ, and both depend on whether txtCodigoPrincipal is filled.
    ''' </summary>
    Private Sub Salvar()
        Dim sSQL As String = ""

        If txtCodigoPrincipal.Text.Length > 0 Then
            sSQL = "UPDATE `hp_trabalho_executado` SET "
        Else
            sSQL = "INSERT INTO `hp_trabalho_executado` SET "
        End If
        sSQL = sSQL & "`codigo` = '" & SetStringMySql(txtCodigo.Text, False) & "', "
        sSQL = sSQL & "`descricao` = '" & SetStringMySql(txtDescricao.Text, False) & "', "
        ' These audit columns record the current user and the local time of the save.
        sSQL = sSQL & "`id_usuario` = " & usuario.id & ", "
        sSQL = sSQL & "`nome_usuario` = '" & SetStringMySql(usuario.nome, False) & "', "
        sSQL = sSQL & "`data_usuario` = '" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "' "
        If txtCodigoPrincipal.Text <> "" Then
            sSQL = sSQL & "WHERE `id` = " & txtCodigoPrincipal.Text & " "
        End If

        Executar(sSQL, True, True, 0)

        ' After an insert, the new id is read back and shown, which puts the form into update
        ' mode. A second click of save then updates the same row instead of inserting a duplicate.
        If txtCodigoPrincipal.Text = "" Then
            txtCodigoPrincipal.Text = Format(GetLastInsertID("hp_trabalho_executado"), "00000")
        End If

        MsgBox("Registro salvo com sucesso.", MsgBoxStyle.Information)

        txtCodigo.Select()
        txtCodigo.SelectAll()
    End Sub
    Private Sub btSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSalvar.Click

        If txtCodigo.Text = "" Then
            MsgBox("Favor selecionar um Codigo/Posição.")
        Else
            Salvar()
        End If

    End Sub
    ''' <summary>
    ''' The row is deleted only when the user answers Yes; the form is then reset through
    ''' LimparForm.
    ''' </summary>
    Private Sub Excluir(ByVal id As Double)
        If MsgBox("Deseja excluir o registro atual?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Exclusão") = MsgBoxResult.Yes Then
            Executar("DELETE FROM `hp_trabalho_executado` WHERE `id` = " & id & " ", True, True, 0)
            LimparForm(Me)
            MsgBox("Registro excluído com sucesso.", MsgBoxStyle.Information, "Exclusão")
            txtCodigo.Select()
            txtCodigo.SelectAll()
        End If
    End Sub
    Private Sub btExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btExcluir.Click
        If txtCodigoPrincipal.Text <> "" Then
            ' Text such as "00042" is converted implicitly to the Double 42 for the call.
            Excluir(txtCodigoPrincipal.Text)
        End If
    End Sub

    Private Sub txtCodigo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown
        ' Enter with text searches by codigo, converting the text implicitly to Double. F3 opens
        ' the same search window as btPesquisar.
        If e.KeyCode = Keys.Enter And txtCodigo.Text <> "" Then
            LocalizarCodigo(txtCodigo.Text)
        ElseIf e.KeyCode = Keys.F3 Then
            Dim f As New Apoio.UI.frmPesquisaSimples

            f.p1FormOrigem = Me
            f.p2MetodoOrigem = "Localizar"
            f.p3Tabela = "hp_trabalho_executado"
            f.p4CriterioOpcional = ""
            f.p5OrdemListagem = "id"
            f.p6Colunas = p6HP_trabalho
            f.p7ColunasLista = p7HP_trabalho
            f.p8ColunasFiltro = p8HP_trabalho
            f.p9RetornarResultado = True
            f.Show(Me)
        End If

    End Sub

    Private Sub txtCodigo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodigo.KeyPress
        SomenteInteger(e.KeyChar, txtCodigo, False)
    End Sub

    Private Sub btNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btNovo.Click
        LimparForm(Me)
    End Sub

    ''' <summary>
    ''' Show(Me) opens the search window without blocking and sets this form as its owner;
    ''' p2MetodoOrigem names Localizar, which takes an id.
    ''' </summary>
    Private Sub btPesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPesquisar.Click
        Dim f As New Apoio.UI.frmPesquisaSimples

        f.p1FormOrigem = Me
        f.p2MetodoOrigem = "Localizar"
        f.p3Tabela = "hp_trabalho_executado"
        f.p4CriterioOpcional = ""
        f.p5OrdemListagem = "id"
        f.p6Colunas = p6HP_trabalho
        f.p7ColunasLista = p7HP_trabalho
        f.p8ColunasFiltro = p8HP_trabalho
        f.p9RetornarResultado = True
        f.Show(Me)
    End Sub
End Class
