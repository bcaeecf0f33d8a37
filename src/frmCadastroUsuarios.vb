Imports Modulos.classMySQL

''' <summary>The users of nss.usuario: login, password and the access profile (perfil_menus) that frmPrincipal applies.</summary>
Public Class frmCadastroUsuarios

    ''' <summary>
    ''' The table is in the nss database. The key stays the default id, and the search columns come
    ''' from modPesquisa.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Tabela = "`nss`.`usuario`"
        NaoCadastrado = "Usuário não cadastrado!"
        p6Colunas = modPesquisa.p6Usuario
        p7ColunasLista = modPesquisa.p7Usuario
        p8ColunasFiltro = modPesquisa.p8Usuario
    End Sub

    Private Sub frmCadastroUsuarios_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rs As New ADODB.Recordset
        ' Binding with a ValueMember makes the base form save cmbPerfil's SelectedValue, the
        ' id_permissao, or 0 when nothing is chosen. Localizar sets the combo by that id.
        If Consultar("SELECT `id_permissao`, `descricao` FROM `nss`.`permissao_menu` ORDER BY `descricao`", rs, True, True) Then
            cmbPerfil.DisplayMember = "descricao"
            cmbPerfil.ValueMember = "id_permissao"
            cmbPerfil.DataSource = rs.ToDataTable()
        End If
    End Sub
End Class
