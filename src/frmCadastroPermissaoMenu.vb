Imports Modulos.classMySQL

''' <summary>
''' The access profiles of nss.permissao_menu and their permissao_menu_det rows: one per item of the
''' main window's menu, by its name, with habilitado, which frmPrincipal.confMenus applies at the
''' start.
''' </summary>
Public Class frmCadastroPermissaoMenu

    ''' <summary>The main menu's items: name and indented text.</summary>
    Private ReadOnly menus As New List(Of KeyValuePair(Of String, String))

    ''' <summary>
    ''' The key column is id_permissao instead of the base default id. The menu list is read from a
    ''' frmPrincipal that is built only for this and disposed by Using, so the list always follows
    ''' the main menu's current items.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Tabela = "`nss`.`permissao_menu`"
        Chave = "id_permissao"
        NaoCadastrado = "Perfil de acesso não cadastrado!"
        p6Colunas = modPesquisa.p6PerfilU
        p7ColunasLista = modPesquisa.p7PerfilU
        p8ColunasFiltro = modPesquisa.p8PerfilU
        Using f As New frmPrincipal
            ListarMenus(f.MenuPrincipal.Items, 0)
        End Using
        MostrarMenus()
    End Sub

    ''' <summary>
    ''' Walks depth first, indenting each level by four spaces: a second-level item "&amp;Salvar"
    ''' becomes "    Salvar". Items that are not ToolStripMenuItem, such as separators, are skipped
    ''' together with anything under them.
    ''' </summary>
    Private Sub ListarMenus(ByVal itens As ToolStripItemCollection, ByVal nivel As Integer)
        For Each item As ToolStripItem In itens
            If TypeOf item Is ToolStripMenuItem Then
                menus.Add(New KeyValuePair(Of String, String)(item.Name, Space(nivel * 4) & item.Text.Replace("&", "")))
                ListarMenus(CType(item, ToolStripMenuItem).DropDownItems, nivel + 1)
            End If
        Next
    End Sub

    ''' <summary>Every menu item, enabled.</summary>
    Private Sub MostrarMenus()
        lvMenus.Items.Clear()
        For Each m In menus
            ' The item's Name is the menu item's name, which Localizar's Find and Salvar's inserts
            ' use as the key.
            lvMenus.Items.Add(m.Key, m.Value, 0).Checked = True
        Next
    End Sub

    ''' <summary>
    ''' After the base clears the fields, every menu comes back checked.
    ''' </summary>
    Protected Overrides Sub Limpar()
        MyBase.Limpar()
        MostrarMenus()
    End Sub

    ''' <summary>
    ''' The base loads the profile first. The detail rows are read only when it left a code in
    ''' txtCodigoPrincipal. Resetting all items to checked first means a menu with no stored row
    ''' shows as enabled.
    ''' </summary>
    Public Overrides Sub Localizar(ByVal id As Double)
        Dim rs As New ADODB.Recordset

        MyBase.Localizar(id)
        If txtCodigoPrincipal.Text = "" Then Exit Sub

        MostrarMenus()
        If Consultar("SELECT `name`, `habilitado` FROM `nss`.`permissao_menu_det` WHERE `id_permissao` = @p0", rs, {id}) Then
            Do While Not rs.EOF
                ' Find matches the item Name exactly, at the top level of the list only; a stored
                ' name that no current menu item has is ignored.
                For Each item In lvMenus.Items.Find(rs.Fields("name").Value.ToString, False)
                    item.Checked = CBool(rs.Fields("habilitado").Value)
                Next
                rs.MoveNext()
            Loop
        End If
    End Sub

    ''' <summary>Saves the profile, then one permissao_menu_det row per menu item.</summary>
    Protected Overrides Function Salvar() As Boolean
        ' After a successful base save, txtCodigoPrincipal holds the profile's id, including the
        ' new id of an insert.
        If Not MyBase.Salvar() Then Return False

        Dim id As Long = CLng(txtCodigoPrincipal.Text)
        ' Deleting and then inserting one row per list item drops the rows of menus that no longer
        ' exist.
        Executar("DELETE FROM `nss`.`permissao_menu_det` WHERE `id_permissao` = @p0", {id})
        For Each item As ListViewItem In lvMenus.Items
            Executar("INSERT INTO `nss`.`permissao_menu_det` SET `id_permissao` = @p0, `name` = @p1, `habilitado` = @p2", {id, item.Name, item.Checked})
        Next
        Return True
    End Function

    Protected Overrides Sub Excluir(ByVal id As Double)
        MyBase.Excluir(id)
        ' The details are deleted only when the code box is empty after the base call, that is,
        ' after the user confirmed and the form was cleared; answering No leaves both the profile
        ' and its rows.
        If txtCodigoPrincipal.Text = "" Then Executar("DELETE FROM `nss`.`permissao_menu_det` WHERE `id_permissao` = @p0", {id})
    End Sub
End Class
