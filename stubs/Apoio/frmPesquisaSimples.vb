' Stand-in for the maker's shared forms library Apoio.UI: frmPesquisaSimples, the search window. It
' lists p3Tabela's p7ColunasLista under the p6Colunas headings (p6(i, 1): D right, E left, C centre),
' keeps p4CriterioOpcional, filters on p8ColunasFiltro as the user types, orders by p5OrdemListagem,
' and on a chosen row (double-click, Enter or Selecionar) calls p2MetodoOrigem on p1FormOrigem with
' the row's first p11QtdeColunasRetorno columns, then closes.

Namespace Apoio.UI

    Public Class frmPesquisaSimples
        Inherits Form

        Public p1FormOrigem As Form
        Public p2MetodoOrigem As String = ""
        Public p3Tabela As String = ""
        Public p4CriterioOpcional As String = ""
        Public p5OrdemListagem As String = ""
        Public p6Colunas(,) As String
        Public p7ColunasLista() As String
        Public p8ColunasFiltro() As String
        Public p9RetornarResultado As Boolean
        Public p11QtdeColunasRetorno As Integer = 1

        Private WithEvents txtFiltro As New TextBox With {.Dock = DockStyle.Top}
        Private WithEvents grdLista As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .RowHeadersVisible = False}
        Private WithEvents btSelecionar As New Button With {.Text = "Selecionar", .Dock = DockStyle.Bottom}

        Public Sub New()
            Text = "Pesquisa"
            ClientSize = New Size(800, 450)
            StartPosition = FormStartPosition.CenterScreen
            Controls.Add(grdLista)
            Controls.Add(txtFiltro)
            Controls.Add(btSelecionar)
        End Sub

        Private Sub frmPesquisaSimples_Load(sender As Object, e As EventArgs) Handles Me.Load
            Listar()
            ActiveControl = txtFiltro
        End Sub

        Private Sub txtFiltro_TextChanged(sender As Object, e As EventArgs) Handles txtFiltro.TextChanged
            Listar()
        End Sub

        ''' <summary>Lists the rows whose filter columns contain the typed text.</summary>
        Private Sub Listar()
            Dim criterios As New List(Of String)
            If p4CriterioOpcional <> "" Then criterios.Add("(" & p4CriterioOpcional & ")")
            If txtFiltro.Text <> "" Then criterios.Add("(" & String.Join(" OR ", p8ColunasFiltro.Select(Function(c) c & " LIKE @p0")) & ")")
            Dim sql = "SELECT " & String.Join(", ", p7ColunasLista) & " FROM " & p3Tabela
            If criterios.Count > 0 Then sql &= " WHERE " & String.Join(" AND ", criterios)
            If p5OrdemListagem <> "" Then sql &= " ORDER BY " & p5OrdemListagem
            Dim rs As New ADODB.Recordset
            If Not Modulos.classMySQL.Consultar(sql, rs, {"%" & txtFiltro.Text & "%"}) Then
                MsgBox(Modulos.classMySQL.dbConnection.Errors(0).Description, MsgBoxStyle.Critical)
                Exit Sub
            End If
            grdLista.DataSource = rs.ToDataTable()
            For i = 0 To grdLista.Columns.Count - 1
                grdLista.Columns(i).HeaderText = p6Colunas(i, 0)
                grdLista.Columns(i).DefaultCellStyle.Alignment = If(p6Colunas(i, 1) = "D", DataGridViewContentAlignment.MiddleRight,
                    If(p6Colunas(i, 1) = "C", DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.MiddleLeft))
            Next
        End Sub

        ''' <summary>Hands the chosen row back to the caller's method and closes.</summary>
        Private Sub Retornar()
            If grdLista.CurrentRow Is Nothing Then Exit Sub
            Dim valores = Enumerable.Range(0, p11QtdeColunasRetorno).Select(Function(i) grdLista.CurrentRow.Cells(i).Value).ToArray()
            If p9RetornarResultado Then CallByName(p1FormOrigem, p2MetodoOrigem, CallType.Method, valores)
            Close()
        End Sub

        Private Sub grdLista_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdLista.CellDoubleClick
            If e.RowIndex >= 0 Then Retornar()
        End Sub

        Private Sub btSelecionar_Click(sender As Object, e As EventArgs) Handles btSelecionar.Click
            Retornar()
        End Sub

        ''' <summary>Enter chooses the current row and Esc closes, wherever the focus is.</summary>
        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
            If keyData = Keys.Enter Then
                Retornar()
            ElseIf keyData = Keys.Escape Then
                Close()
            Else
                Return MyBase.ProcessCmdKey(msg, keyData)
            End If
            Return True
        End Function
    End Class

End Namespace
