Imports System.IO
Imports Modulos.classPrincipal
Imports Modulos.classMySQL

''' <summary>
''' Lists the companies/branches; the chosen one becomes intIdEmpresa (and Apoio's copy), its logo
''' file logoEmpresa, and its name the owner window's status bar label.
''' </summary>
Public Class frmSelecionarRegional

    Private Sub frmSelecionarRegional_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rs As New ADODB.Recordset

        lvEmpresas.Items.Clear()
        If Consultar("SELECT `id`, `nome`, `logo` FROM `empresa` ORDER BY `id`", rs, True, True) Then
            Do While Not rs.EOF
                Dim item = lvEmpresas.Items.Add(rs("id").Value.ToString)
                item.SubItems.Add(rs("nome").Value.ToString)
                item.Tag = rs("logo").Value.ToString
                item.Selected = (rs("id").Value = intIdEmpresa)
                rs.MoveNext()
            Loop
        End If
        If lvEmpresas.SelectedItems.Count = 0 And lvEmpresas.Items.Count > 0 Then lvEmpresas.Items(0).Selected = True
    End Sub

    Private Sub btSelecionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSelecionar.Click, lvEmpresas.DoubleClick
        If lvEmpresas.SelectedItems.Count = 0 Then
            MsgBox("Selecione a empresa!", MsgBoxStyle.Exclamation, strTituloMensagem)
            Exit Sub
        End If

        Dim item = lvEmpresas.SelectedItems(0)
        intIdEmpresa = CInt(item.Text)
        Apoio.UI.modLocal.intIdEmpresa = intIdEmpresa

        ' The logo is a file name, relative to the program's folder or absolute.
        Dim arquivo = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, item.Tag)
        Apoio.UI.modLocal.logoEmpresa = If(item.Tag <> "" AndAlso File.Exists(arquivo), Image.FromFile(arquivo), Nothing)

        If TypeOf Me.Owner Is frmPrincipal Then
            CType(Me.Owner, frmPrincipal).labelNomeEmpresa.Text = item.SubItems(1).Text
            Me.Owner.Invalidate()
        End If
        Me.Close()
    End Sub

End Class
