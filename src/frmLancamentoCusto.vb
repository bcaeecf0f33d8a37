' Drives the cost-entry form: on load it fills the cost-type combo and seeds the service fields
' from its selection. Toolbar buttons and their keyboard shortcuts are routed to shared helpers
' that clear, save, delete and search. Every handler works through the form's controls as shared
' state. Shortcuts act only by clicking the matching toolbar button, so each action has one code
' path.
Imports System.Data.OleDb
Imports Apoio.BancoDados.OleDb
Imports Modulos
Imports Apoio
Imports Apoio.Variaveis

Partial Public Class frmLancamentoCusto
    Inherits System.Windows.Forms.Form

    Private Sub FrmLancamentoCusto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Owner IsNot Nothing Then Icon = Owner.Icon
        ' The internal key fields are shown only when the logged-in login is exactly "admin".
        Txt_Codigo_Principal.Visible = classPrincipal.usuario.login = "admin"
        Txt_Codigo_Veiculo_Principal.Visible = classPrincipal.usuario.login = "admin"
        Txt_Codigo_Fornecedor_Principal.Visible = classPrincipal.usuario.login = "admin"

        CarregaComboTipoCusto()

        ' Load depends on CarregaComboTipoCusto leaving an item selected whose first three
        ' characters are digits. With no selection, or a non-numeric prefix, CDbl throws. For "012
        ' - Oil", the code becomes 12 (leading zeros are dropped) and Mid from position 7 gives
        ' "Oil".
        Txt_Codigo_Servico_MP.Text = CDbl(Microsoft.VisualBasic.Left(CStr(Cmb_Tipo_Custo.SelectedItem), 3))
        Txt_Descricao_Servico_MP.Text = Mid(CStr(Cmb_Tipo_Custo.SelectedItem), 7)

        Dtp_Data_Emissao_Nf.Checked = False
        Dtp_Data_Instalacao_MP.Checked = False
        Dtp_Data_Proxima_Instalacao_MP.Checked = False
        Dtp_Data_Lancamento.Checked = False

        ' A custom format of only spaces makes the picker display blank text, so an unchecked date
        ' shows nothing instead of a default date.
        Dtp_Data_Instalacao_MP.Format = DateTimePickerFormat.Custom
        Dtp_Data_Instalacao_MP.CustomFormat = "          "

        Dtp_Data_Proxima_Instalacao_MP.Format = DateTimePickerFormat.Custom
        Dtp_Data_Proxima_Instalacao_MP.CustomFormat = "          "
    End Sub

    Private Sub FrmLancamentoCusto_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' The owner is brought forward before disposal so the calling window stays in front once
        ' this form goes away.
        If Me.Owner IsNot Nothing Then Me.Owner.BringToFront()
        Me.Dispose()
    End Sub

    Private Sub FrmLancamentoCusto_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.Control Then
            Select Case e.KeyCode
                Case Keys.N : e.SuppressKeyPress = True : Tsp_Barra_Opcao_Tsb_Novo.PerformClick()
                Case Keys.S : e.SuppressKeyPress = True : Tsp_Barra_Opcao_Tsb_Salvar.PerformClick()
                Case Keys.E : e.SuppressKeyPress = True : Tsp_Barra_Opcao_Tsb_Excluir.PerformClick()
                Case Keys.L : e.SuppressKeyPress = True : Tsp_Barra_Opcao_Tsb_Pesquisar.PerformClick()
                Case Keys.F : e.SuppressKeyPress = True : Tsp_Barra_Opcao_Tsb_Fechar.PerformClick()
            End Select
        Else
            Select Case e.KeyCode
                Case Keys.Escape : e.SuppressKeyPress = True : Tsp_Barra_Opcao_Tsb_Fechar.PerformClick()
                ' Enter moves focus to the next tab-stop control. With wrap off, focus stays on
                ' the last control instead of cycling back.
                Case Keys.Enter : e.SuppressKeyPress = True : Me.SelectNextControl(Me.ActiveControl, True, True, True, False)
            End Select
        End If
    End Sub

    Private Sub Tsp_Barra_Opcao_Tsb_Fechar_Click(sender As Object, e As EventArgs) Handles Tsp_Barra_Opcao_Tsb_Fechar.Click
        Me.Close()
    End Sub

    Private Sub Tsp_Barra_Opcao_Tsb_Novo_Click(sender As Object, e As EventArgs) Handles Tsp_Barra_Opcao_Tsb_Novo.Click
        classPrincipal.LimparForm(Me)

        ' The emission and maintenance dates are unchecked here explicitly, after the general clear.
        Dtp_Data_Emissao_Nf.Checked = False
        Dtp_Data_Instalacao_MP.Checked = False
        Dtp_Data_Proxima_Instalacao_MP.Checked = False
        ' Fields are unlocked so a new record can be typed, and the vehicle tab and cost code
        ' become the starting point.
        BloquearCampos(False)
        Tcl_Dados.SelectedTab = Tcl_Dados_Tpg_Veiculo
        Txt_Codigo_Custo.Select()
    End Sub

    Private Sub Tsp_Barra_Opcao_Tsb_Salvar_Click(sender As Object, e As EventArgs) Handles Tsp_Barra_Opcao_Tsb_Salvar.Click
        Salvar()
    End Sub

    Private Sub Tsp_Barra_Opcao_Tsb_Excluir_Click(sender As Object, e As EventArgs) Handles Tsp_Barra_Opcao_Tsb_Excluir.Click
        ' Delete runs only for a loaded record. Blank or non-numeric text becomes 0 and is
        ' ignored, while "15" becomes 15 and calls Excluir.
        If CDbl(IIf(IsNumeric(Txt_Codigo_Principal.Text), Txt_Codigo_Principal.Text, 0)) > 0 Then Excluir()
    End Sub

    Private Sub Tsp_Barra_Opcao_Tsb_Pesquisar_Click(sender As Object, e As EventArgs) Handles Tsp_Barra_Opcao_Tsb_Pesquisar.Click
        PesquisarCusto(Me, "LocalizarCusto", "")
    End Sub

    Private Sub Btn_Limpa_Veiculo_Click(sender As Object, e As EventArgs) Handles Btn_Limpa_Veiculo.Click
        ' The hidden key is cleared together with the displayed vehicle fields, so no stale key
        ' survives behind an empty description.
        Txt_Codigo_Veiculo_Principal.Clear()
        Txt_Codigo_Veiculo.Clear()
        Txt_Descricao_Veiculo.Clear()
        Txt_Indicativo.Clear()
        Txt_Codigo_Veiculo.Select()
    End Sub

End Class
