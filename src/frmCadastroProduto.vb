' Maintains rows of the MySQL `produto` table (description and unit) through classMySQL, letting
' the user create, load, update and delete one product at a time. txtCodigoPrincipal holds the id
' of the loaded record and sets the mode: when it is empty, Salvar inserts and the delete button
' is disabled; when it holds an id, saves and deletes target that row. Records are loaded by
' LocalizarProduto, reached by pressing Enter in txtCodigo or through PesquisarProduto. Keyboard
' shortcuts call PerformClick on the buttons, so keys and mouse clicks run the same handlers.
Imports ADODB
Imports Modulos

Public Class frmCadastroProduto

    Private Sub btExcluir_Click(sender As Object, e As EventArgs) Handles btExcluir.Click
        ' Deletion needs a loaded record; with no id there is no row to target.
        If txtCodigoPrincipal.Text <> "" Then
            Excluir()
        End If
    End Sub

    Private Sub btFechar_Click(sender As System.Object, e As System.EventArgs) Handles btFechar.Click

        Me.Close()

    End Sub

    Private Sub btNovo_Click(sender As Object, e As EventArgs) Handles btNovo.Click

        Limpar()

    End Sub

    Private Sub btPesquisar_Click(sender As System.Object, e As System.EventArgs) Handles btPesquisar.Click

        ' The form and the text "LocalizarProduto" are handed over, matching the name of the
        ' public loader method below.
        PesquisarProduto(Me, "LocalizarProduto", "")

    End Sub

    Private Sub btSalvar_Click(sender As System.Object, e As System.EventArgs) Handles btSalvar.Click

        Salvar()

    End Sub

    Private Sub Excluir()
        Dim strSQL As String
        Dim bolResultado As Boolean
        Dim bolCommit As Boolean
        Dim intRows As Integer

        If MsgBox("Tem certeza de que deseja excluir o produto selecionado?", vbQuestion + vbYesNo) = vbYes Then

            ' The id text is zero-padded, such as "00012", and becomes a numeric literal that
            ' MySQL reads as 12.
            strSQL = "DELETE FROM `produto` WHERE `id` = " & txtCodigoPrincipal.Text & " "
            bolCommit = True
            bolResultado = True

            bolResultado = classMySQL.Executar(strSQL, bolCommit, bolResultado, intRows)

            If bolResultado = True Then

                MsgBox("Produto excluído com sucesso!", vbInformation)
                ' Clearing the form empties txtCodigoPrincipal, which also disables the delete
                ' button through its TextChanged handler.
                Limpar()

            Else

                MsgBox("Ocorreu um erro ao excluir o produto selecionado!", vbCritical)

            End If
        End If
    End Sub

    Private Sub frmCadastroProduto_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' This expects the form to have been shown with an owner, since Owner is used without a
        ' check.
        Me.Owner.BringToFront()
        Me.Dispose()
    End Sub

    Private Sub frmCadastroProduto_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown


        ' Ctrl+N, Ctrl+S, Ctrl+E and Ctrl+L map to new, save, delete and search, while Escape
        ' without Ctrl closes the form.
        If e.Control Then
            Select Case e.KeyCode
                Case Keys.N
                    e.SuppressKeyPress = True
                    btNovo.PerformClick()
                Case Keys.S
                    e.SuppressKeyPress = True
                    btSalvar.PerformClick()
                Case Keys.E
                    e.SuppressKeyPress = True
                    btExcluir.PerformClick()
                Case Keys.L
                    e.SuppressKeyPress = True
                    btPesquisar.PerformClick()
            End Select
        Else
            Select Case e.KeyCode
                Case Keys.Escape
                    e.SuppressKeyPress = True
                    btFechar.PerformClick()
            End Select
        End If

    End Sub

    Private Sub frmCadastroProduto_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' Only the "admin" login sees the raw id box, but the box still sets the mode when it is
        ' hidden.
        txtCodigoPrincipal.Visible = (classPrincipal.usuario.login = "admin")

    End Sub

    Private Sub Limpar()
        txtCodigoPrincipal.Clear()
        txtCodigo.Clear()
        txtDescricao.Clear()
        txtUnidade.Clear()
        txtCodigo.Select()
    End Sub

    Public Sub LocalizarProduto(ByVal pIdProduto As Integer)
        Dim strSQL As String = ""
        Dim Recordset As New Recordset

        strSQL = "SELECT `descricao`, `unidade` "

        strSQL += "FROM `produto` "
        strSQL += "WHERE `id` = " & pIdProduto & " "

        If classMySQL.Consultar(strSQL, Recordset, True, True) = True Then

            If Recordset.RecordCount > 0 Then

                ' The id is padded to five digits, so 42 becomes "00042", and is copied to
                ' txtCodigo so both boxes match.
                txtCodigoPrincipal.Text = Format(pIdProduto, "00000")
                txtCodigo.Text = txtCodigoPrincipal.Text
                txtDescricao.Text = Recordset.Fields("descricao").Value.ToString
                txtUnidade.Text = Recordset.Fields("unidade").Value.ToString

            Else

                MsgBox("O produto informado não está cadastrado!", vbExclamation)
                Limpar()

            End If
            Recordset.Close()

        Else

            MsgBox("Ocorreu um erro ao pesquisar o produto!", vbCritical)
            Limpar()

        End If

        ' The code stays focused and selected, so typing the next code replaces it.
        txtCodigo.Select()
        txtCodigo.SelectAll()
    End Sub

    Private Sub Salvar()
        Dim strSQL As String = ""
        Dim intRows As Integer
        Dim bolCommit As Boolean
        Dim bolResultado As Boolean

        ' The fields are checked in order, description first and then unit, and the first blank
        ' one gets focus and stops the save.
        If txtDescricao.Text.Trim = "" Then
            MsgBox("Por favor, digite a descrição do produto!", vbExclamation)
            txtDescricao.Select()
            txtDescricao.SelectAll()
            Exit Sub
        End If

        If txtUnidade.Text.Trim = "" Then
            MsgBox("Por favor, digite a unidade do produto!", vbExclamation)
            txtUnidade.Select()
            txtUnidade.SelectAll()
            Exit Sub
        End If

        If txtCodigoPrincipal.Text = "" Then
            ' MySQL's INSERT ... SET form allows the same SET list for both statements, so only
            ' the WHERE clause below differs.
            strSQL = "INSERT INTO `produto` SET "
        Else
            strSQL = "UPDATE `produto` SET "
        End If
        strSQL += "`descricao` = '" & classPrincipal.SetStringMySql(txtDescricao.Text.Trim, False) & "', "
        strSQL += "`unidade` = '" & classPrincipal.SetStringMySql(txtUnidade.Text.Trim, False) & "' "

        If txtCodigoPrincipal.Text <> "" Then
            strSQL += "WHERE `id` = " & txtCodigoPrincipal.Text & " "
        End If

        bolCommit = True
        bolResultado = True
        bolResultado = classMySQL.Executar(strSQL, bolCommit, bolResultado, intRows)

        If bolResultado = True Then
            If txtCodigoPrincipal.Text = "" Then
                ' The new id is read back after the insert, which puts the form into edit mode so
                ' the next save updates this row.
                txtCodigoPrincipal.Text = Format(classPrincipal.GetLastInsertID("produto"), "00000")
                txtCodigo.Text = txtCodigoPrincipal.Text
            End If
            MsgBox("Dados gravados com sucesso!", vbInformation)
        Else
            MsgBox("Ocorreu um erro ao gravar os dados do produto!", vbCritical)
        End If

        txtCodigo.Select()
        txtCodigo.SelectAll()

    End Sub

    Private Sub txtCodigo_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown

        Select Case e.KeyCode
            Case Keys.Enter
                If txtCodigo.Text <> "" Then
                    e.SuppressKeyPress = True
                    ' The text is converted implicitly to the Integer parameter, so "00012" looks
                    ' up id 12.
                    LocalizarProduto(txtCodigo.Text)
                End If
            Case Keys.F3
                e.SuppressKeyPress = True
                PesquisarProduto(Me, "LocalizarProduto", "")
        End Select

    End Sub

    Private Sub txtCodigo_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodigo.KeyPress

        classPrincipal.SomenteInteger(e.KeyChar, txtCodigo, False)

    End Sub

    Private Sub txtCodigoPrincipal_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtCodigoPrincipal.TextChanged
        ' The delete button stays enabled exactly when an id is present, whether the id was
        ' loaded, saved or cleared.
        btExcluir.Enabled = Me.txtCodigoPrincipal.Text <> ""
    End Sub
End Class
