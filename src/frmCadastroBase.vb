Imports ADODB
Imports Modulos.classMySQL
Imports Modulos.classPrincipal

''' <summary>
''' The registration form that the simple tables share, after frmCadastroTipoCusto: code, the
''' fields of the record, new, save, delete, search. Each field control's Tag names its column in
''' Tabela (a TextBox or ComboBox gives its Text, a ComboBox with a ValueMember its SelectedValue,
''' a CheckBox 1 or 0, a DateTimePicker its date).
''' </summary>
Public Class frmCadastroBase

    ''' <summary>The table, qualified with its database when it is not the program's own.</summary>
    Protected Tabela As String = ""
    ''' <summary>The key column.</summary>
    Protected Chave As String = "id"
    ''' <summary>The message for a code that is not registered.</summary>
    Protected NaoCadastrado As String = "Registro não cadastrado!"
    ''' <summary>The columns of the search window, for a table that has no Pesquisar sub in modPesquisa.</summary>
    Protected p6Colunas(,) As String
    Protected p7ColunasLista() As String
    Protected p8ColunasFiltro() As String

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Me.Close()
    End Sub

    ''' <summary>The controls whose Tag names a column.</summary>
    Protected Function Campos(Optional ByVal pai As Control = Nothing) As List(Of Control)
        Dim lista As New List(Of Control)
        For Each c As Control In If(pai, Me).Controls
            If TypeOf c.Tag Is String Then lista.Add(c)
            lista.AddRange(Campos(c))
        Next
        Return lista
    End Function

    Private Function Valor(ByVal c As Control, ByVal coluna As DataColumn) As Object
        If TypeOf c Is CheckBox Then Return IIf(CType(c, CheckBox).Checked, 1, 0)
        If TypeOf c Is DateTimePicker Then Return CType(c, DateTimePicker).Value.Date
        ' A list with nothing chosen gives 0.
        If TypeOf c Is ComboBox AndAlso CType(c, ComboBox).ValueMember <> "" Then Return If(CType(c, ComboBox).SelectedValue, 0)
        ' A number in a numeric column goes as a number, read as the user writes it (decimal comma in pt-BR).
        If coluna IsNot Nothing AndAlso coluna.DataType IsNot GetType(String) AndAlso IsNumeric(c.Text) Then Return CDbl(c.Text)
        ' An empty field is stored as NULL.
        Return IIf(c.Text = "", DBNull.Value, c.Text)
    End Function

    ''' <summary>Called back by name ("Localizar") from the search window.</summary>
    Public Overridable Sub Localizar(ByVal id As Double)
        Dim rs As New Recordset
        Dim lista = Campos()

        If Consultar("SELECT " & String.Join(", ", lista.Select(Function(c) "`" & c.Tag & "`")) & " FROM " & Tabela & " WHERE `" & Chave & "` = @p0", rs, {id}) Then
            If rs.RecordCount > 0 Then
                Me.txtCodigo.Text = Format(id, "00000")
                Me.txtCodigoPrincipal.Text = Me.txtCodigo.Text
                For Each c In lista
                    Dim v = rs.Fields(c.Tag).Value
                    If TypeOf c Is CheckBox Then
                        CType(c, CheckBox).Checked = (Not IsDBNull(v) AndAlso CBool(v))
                    ElseIf TypeOf c Is DateTimePicker Then
                        If Not IsDBNull(v) Then CType(c, DateTimePicker).Value = v
                    ElseIf TypeOf c Is ComboBox AndAlso CType(c, ComboBox).ValueMember <> "" Then
                        CType(c, ComboBox).SelectedValue = v
                    Else
                        c.Text = v.ToString
                    End If
                Next
            Else
                MsgBox(NaoCadastrado, MsgBoxStyle.Exclamation)
                Limpar()
            End If
        Else
            MsgBox("Ocorreu um erro ao pesquisar o registro!", MsgBoxStyle.Critical)
            Limpar()
        End If

        Me.txtCodigo.Select()
        Me.txtCodigo.SelectAll()
    End Sub

    ''' <summary>Inserts the record, or updates the loaded one; False when the database refuses it.</summary>
    Protected Overridable Function Salvar() As Boolean
        Dim rs As New Recordset
        Dim lista = Campos()
        Consultar("SELECT * FROM " & Tabela & " WHERE 1 = 0", rs, True, True)
        Dim valores = lista.Select(Function(c) Valor(c, rs.ToDataTable.Columns(c.Tag))).ToList()
        Dim strSQL As String = " SET " & String.Join(", ", lista.Select(Function(c, i) "`" & c.Tag & "` = @p" & i))

        If Me.txtCodigoPrincipal.Text <> "" Then
            strSQL = "UPDATE " & Tabela & strSQL & " WHERE `" & Chave & "` = @p" & valores.Count
            valores.Add(CLng(Me.txtCodigoPrincipal.Text))
        Else
            strSQL = "INSERT INTO " & Tabela & strSQL
        End If

        If Not Executar(strSQL, valores.ToArray) Then
            MsgBox("Ocorreu um erro ao salvar o registro!", MsgBoxStyle.Critical)
            Return False
        End If

        If Me.txtCodigoPrincipal.Text = "" Then
            Me.txtCodigo.Text = Format(GetLastInsertID(Tabela), "00000")
            Me.txtCodigoPrincipal.Text = Me.txtCodigo.Text
        End If

        MsgBox("Registro salvo com sucesso.", MsgBoxStyle.Information)
        Me.txtCodigo.Select()
        Me.txtCodigo.SelectAll()
        Return True
    End Function

    Private Sub btSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSalvar.Click
        Salvar()
    End Sub

    Protected Overridable Sub Excluir(ByVal id As Double)
        If MsgBox("Deseja excluir o registro atual?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Exclusão") = MsgBoxResult.Yes Then
            Executar("DELETE FROM " & Tabela & " WHERE `" & Chave & "` = @p0", {id})
            Limpar()
            MsgBox("Registro excluído com sucesso.", MsgBoxStyle.Information, "Exclusão")
            Me.txtCodigo.Select()
            Me.txtCodigo.SelectAll()
        End If
    End Sub

    Private Sub btExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btExcluir.Click
        If Me.txtCodigoPrincipal.Text <> "" Then
            Excluir(Me.txtCodigoPrincipal.Text)
        End If
    End Sub

    ''' <summary>Opens the search window, which calls Localizar with the chosen row's code.</summary>
    Protected Overridable Sub Pesquisar()
        With New Apoio.UI.frmPesquisaSimples
            .p1FormOrigem = Me
            .p2MetodoOrigem = "Localizar"
            .p3Tabela = Tabela
            .p4CriterioOpcional = ""
            .p5OrdemListagem = Chave
            .p6Colunas = p6Colunas
            .p7ColunasLista = p7ColunasLista
            .p8ColunasFiltro = p8ColunasFiltro
            .p9RetornarResultado = True
            .Show(Me)
        End With
    End Sub

    Private Sub txtCodigo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown
        If e.KeyCode = Keys.Enter And Me.txtCodigo.Text <> "" Then
            Localizar(Me.txtCodigo.Text)
        ElseIf e.KeyCode = Keys.F3 Then
            Pesquisar()
        End If
    End Sub

    Private Sub txtCodigo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodigo.KeyPress
        SomenteInteger(e.KeyChar, Me.txtCodigo, False)
    End Sub

    Protected Overridable Sub Limpar()
        LimparForm(Me)
    End Sub

    Private Sub btNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btNovo.Click
        Limpar()
    End Sub

    Private Sub btPesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPesquisar.Click
        Pesquisar()
    End Sub

    Private Sub frmCadastroBase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.txtCodigoPrincipal.Visible = (usuario.login = "admin")
    End Sub
End Class
